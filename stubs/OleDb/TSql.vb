' Part of the System.Data.OleDb stand-in (OleDb.vb): turns the T-SQL forms the program's SQL and its
' schema script use into PostgreSQL, runs its cursor batches (CursorBatch), and prepares each database
' it opens (schema dbo, the SQL Server functions called, a text + text operator).
Imports System.Data.Common
Imports System.Data.Odbc
Imports System.Globalization
Imports System.Text.RegularExpressions

Namespace Global.System.Data.OleDb

    Friend Module TSql
        Private ReadOnly Tokens As New Regex("'(?:[^']|'')*'|""[^""]*""|\[[^\]]*\]|--[^\n]*|/\*[\s\S]*?\*/|[A-Za-z_@#][\w@#$]*|\d+(?:\.\d+)?|\s+|.")
        ' After these words a string is a value; after any other word, a number or ")" it names a column.
        Private ReadOnly ValueWords As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
            "select", "when", "then", "else", "like", "ilike", "and", "or", "not", "between", "in", "values", "set", "where",
            "on", "by", "is", "return", "distinct", "default", "case", "having", "interval", "date", "timestamp"}
        Private Const Ic As StringComparison = StringComparison.OrdinalIgnoreCase

        Function Translate(sql As String) As String
            Dim t = Tokens.Matches(sql).Cast(Of Match).Select(Function(m) m.Value).ToList()
            Dim i As Integer
            For i = 0 To t.Count - 1
                If t(i).StartsWith("--") OrElse t(i).StartsWith("/*") Then
                    t(i) = " "
                ElseIf t(i).StartsWith("[") Then
                    Dim n = t(i).Substring(1, t(i).Length - 2)
                    t(i) = If(Regex.IsMatch(n, "^[A-Za-z_]\w*$"), n, """" & n & """")
                ElseIf t(i).Equals("like", Ic) Then
                    t(i) = "ILIKE" ' SQL Server's default collation compares text in any case
                ElseIf t(i).StartsWith("#") Then
                    t(i) = "pg_temp." & t(i).Substring(1)
                End If
            Next
            For i = 0 To t.Count - 1
                Dim p = Prev(t, i)
                If p < 0 Then Continue For
                If t(i).StartsWith("'") AndAlso t(p).Equals("as", Ic) Then
                    t(i) = AliasName(t, i, t(i).Substring(1, t(i).Length - 2).Replace("''", "'"))
                ElseIf t(i).StartsWith("'") AndAlso (t(p) = ")" OrElse t(p).StartsWith("""") OrElse Char.IsDigit(t(p)(0)) OrElse
                        (IsWord(t(p)) AndAlso Not ValueWords.Contains(t(p)))) Then
                    t(i) = "AS " & AliasName(t, i, t(i).Substring(1, t(i).Length - 2).Replace("''", "'"))
                ElseIf IsWord(t(i)) AndAlso t(p).Equals("as", Ic) AndAlso Not ValueWords.Contains(t(i)) Then
                    t(i) = AliasName(t, i, t(i))
                End If
            Next
            i = 0
            While i < t.Count
                Dim n = Nxt(t, i)
                If t(i).Equals("top", Ic) Then
                    ' TOP n / TOP (n) becomes LIMIT n at the end of its select
                    Dim last = If(t(n) = "(", Nxt(t, Nxt(t, n)), n)
                    Dim count = t(If(t(n) = "(", Nxt(t, n), n))
                    For k = i To last : t(k) = "" : Next
                    Dim j = last + 1, depth = 0
                    While j < t.Count AndAlso Not (depth = 0 AndAlso (t(j) = ")" OrElse t(j) = ";"))
                        depth += If(t(j) = "(", 1, If(t(j) = ")", -1, 0))
                        j += 1
                    End While
                    t.Insert(j, " LIMIT " & count & " ")
                ElseIf IsWord(t(i)) AndAlso n < t.Count AndAlso t(n) = "(" AndAlso {"convert", "datepart", "dateadd"}.Contains(t(i).ToLowerInvariant()) Then
                    Dim args As New List(Of String) From {""}, depth = 0, j = n + 1
                    While depth > 0 OrElse t(j) <> ")"
                        depth += If(t(j) = "(", 1, If(t(j) = ")", -1, 0))
                        If depth = 0 AndAlso t(j) = "," Then args.Add("") Else args(args.Count - 1) &= t(j)
                        j += 1
                    End While
                    For k = n To j : t(k) = "" : Next
                    Dim a = args.Select(Function(x) Translate(x).Trim()).ToList()
                    Select Case t(i).ToLowerInvariant()
                        Case "convert"
                            If a.Count = 2 Then
                                t(i) = "CAST(" & a(1) & " AS " & SqlType(a(0)) & ")"
                            ElseIf a(2) = "23" Then
                                t(i) = "to_char(" & a(1) & ", 'YYYY-MM-DD')"
                            Else
                                Throw New NotSupportedException("CONVERT style " & a(2) & " is not translated by the OLE DB stand-in.")
                            End If
                        Case "datepart" : t(i) = "CAST(date_part('" & a(0).ToLowerInvariant() & "', " & a(1) & ") AS int)"
                        Case "dateadd" : t(i) = "(" & a(2) & " + (" & a(1) & ") * INTERVAL '1 " & a(0).ToLowerInvariant() & "')"
                    End Select
                End If
                i += 1
            End While
            If t.Exists(Function(x) x.Equals("table", Ic)) Then
                ' DDL types
                For i = 0 To t.Count - 1
                    Dim n = Nxt(t, i)
                    If t(i).Equals("identity", Ic) Then
                        If n < t.Count AndAlso t(n) = "(" Then
                            For k = n To t.IndexOf(")", n) : t(k) = "" : Next
                        End If
                        t(i) = "GENERATED BY DEFAULT AS IDENTITY"
                    ElseIf IsWord(t(i)) AndAlso n + 2 < t.Count AndAlso t(n) = "(" AndAlso t(Nxt(t, n)).Equals("max", Ic) Then
                        t(i) = SqlType(t(i) & "(max)")
                        For k = n To t.IndexOf(")", n) : t(k) = "" : Next
                    ElseIf IsWord(t(i)) AndAlso (i = 0 OrElse t(i - 1) <> ".") Then
                        t(i) = SqlType(t(i))
                    End If
                Next
            End If
            Return String.Concat(t)
        End Function

        ' Stands in for SQL Server running a batch that walks cursors and runs dynamic SQL built from each
        ' row (DECLARE c CURSOR FOR <query> ... FETCH NEXT FROM c INTO @row ... SET @cmd = <string
        ' expression> EXEC sp_executesql @cmd ... DEALLOCATE c), which PostgreSQL can't run: the statements
        ' before the first cursor run as they are; for each cursor row the command is built from its
        ' expression, and each parenthesised query in it over that row's database ([db].[schema].[table])
        ' runs in that database and stands in as its value (EXISTS as true or false, comparing
        ' INFORMATION_SCHEMA.TABLES names in any case as SQL Server's default collation does); the
        ' batch's last statement gives the rows. Returns Nothing for SQL without a cursor.
        Function CursorBatch(sql As String, c As OleDbConnection) As OdbcDataReader
            Dim blocks = Regex.Matches(sql, "DECLARE\s+(\w+)\s+CURSOR\s+FOR\s+([\s\S]*?)\s+OPEN\s+\1\b[\s\S]*?\bINTO\s+(@\w+)[\s\S]*?\bSET\s+(@\w+)\s*=\s*" &
                "((?:'(?:[^']|'')*'|@\w+|\+|\s)+)EXEC\s+sp_executesql\s+\4\b[\s\S]*?DEALLOCATE\s+\1\b", RegexOptions.IgnoreCase)
            If blocks.Count = 0 Then Return Nothing
            Dim head = Regex.Replace(sql.Substring(0, blocks(0).Index), "DECLARE\s+@\w+\s+\w+(\s*\([^)]*\))?", "", RegexOptions.IgnoreCase)
            Dim run = Function(text As String, con As OleDbConnection, values As IEnumerable(Of Object)) As OleDbCommand
                          Dim command As New OleDbCommand(text, con)
                          For Each v In values
                              command.Parameters.AddWithValue("?", v)
                          Next
                          Return command
                      End Function
            run(head, c, {}).ExecuteNonQuery()
            For Each b As Match In blocks
                Dim rows As New List(Of String)
                Using r = run(b.Groups(2).Value, c, {}).ExecuteReader()
                    While r.Read()
                        rows.Add(Convert.ToString(r(0)))
                    End While
                End Using
                For Each row In rows
                    Dim text = String.Concat(Regex.Matches(b.Groups(5).Value, "'((?:[^']|'')*)'|@\w+").Cast(Of Match).Select(
                        Function(m) If(m.Groups(1).Success, m.Groups(1).Value.Replace("''", "'"),
                                       If(m.Value.Equals(b.Groups(3).Value, Ic), row, m.Value))))
                    Dim rowDatabase As New DbConnectionStringBuilder() With {.ConnectionString = c.ConnectionString}
                    rowDatabase("Initial Catalog") = row
                    Dim values As New List(Of Object), prefix = "[" & row & "]."
                    text = Regex.Replace(text, "(EXISTS\s*)?\(((?>[^()]+|\((?<d>)|\)(?<-d>))*(?(d)(?!)))\)", Function(m As Match)
                        If Not m.Value.Contains(prefix) Then Return m.Value
                        Using other As New OleDbConnection(rowDatabase.ConnectionString)
                            other.Open()
                            Dim query = m.Groups(2).Value.Replace(prefix, "")
                            If Not m.Groups(1).Success Then
                                values.Add(run("SELECT (" & query & ")", other, {}).ExecuteScalar())
                                Return "?"
                            End If
                            query = Regex.Replace(query, "\[?INFORMATION_SCHEMA\]?\.\[?TABLES\]?", "(SELECT table_schema::text COLLATE dbo.ci AS TABLE_SCHEMA, table_name::text COLLATE dbo.ci AS TABLE_NAME FROM information_schema.tables) t", RegexOptions.IgnoreCase)
                            Return If(CInt(run("SELECT CASE WHEN EXISTS (" & query & ") THEN 1 ELSE 0 END", other, {}).ExecuteScalar()) = 1, "1=1", "1=0")
                        End Using
                    End Function)
                    run(text, c, values).ExecuteNonQuery()
                Next
            Next
            Dim last = blocks(blocks.Count - 1)
            Return run(sql.Substring(last.Index + last.Length), c, {}).ToOdbc().ExecuteReader()
        End Function

        Private Function SqlType(s As String) As String
            Select Case Regex.Replace(s.ToLowerInvariant(), "\s", "")
                Case "nvarchar(max)" : Return "text"
                Case "nvarchar" : Return "varchar"
                Case "datetime" : Return "timestamp"
                Case "bit" : Return "smallint"
                Case "money" : Return "numeric(19,4)"
            End Select
            Return Regex.Replace(s, "^nvarchar", "varchar", RegexOptions.IgnoreCase)
        End Function

        ' A name used again in the statement stays unquoted, as it is matched in any case there.
        Private Function AliasName(t As List(Of String), i As Integer, name As String) As String
            Dim used = Enumerable.Range(0, t.Count).Any(Function(k) k <> i AndAlso t(k).Equals(name, Ic))
            Return If(used AndAlso Regex.IsMatch(name, "^[A-Za-z_]\w*$"), name, """" & name.Replace("""", """""") & """")
        End Function

        Private Function IsWord(s As String) As Boolean
            Return s <> "" AndAlso (Char.IsLetter(s(0)) OrElse s(0) = "_"c)
        End Function

        Private Function Prev(t As List(Of String), i As Integer) As Integer
            Dim k = i - 1
            While k >= 0 AndAlso t(k).Trim() = "" : k -= 1 : End While
            Return k
        End Function

        Private Function Nxt(t As List(Of String), i As Integer) As Integer
            Dim k = i + 1
            While k < t.Count AndAlso t(k).Trim() = "" : k += 1 : End While
            Return k
        End Function

        ' A parameter value as SQL Server would convert it to text.
        Function Literal(v As Object) As Object
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
            If TypeOf v Is Date Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture)
            If TypeOf v Is Boolean Then Return If(CBool(v), "1", "0")
            If TypeOf v Is IFormattable Then Return CType(v, IFormattable).ToString(Nothing, CultureInfo.InvariantCulture)
            Return v.ToString()
        End Function

        ' Created once per database, under a lock, as connections may open it at the same time; the
        ' check under the lock reads the catalog itself, as the catalog cache may not have seen it yet.
        Private Const Unprepared = "to_regprocedure('dbo.len(text)') IS NULL"
        Private Const Preparation = "DO $p$ BEGIN
            PERFORM pg_advisory_xact_lock(1433);
            IF NOT EXISTS (SELECT FROM pg_proc p JOIN pg_namespace n ON n.oid = p.pronamespace WHERE nspname = 'dbo' AND proname = 'len') THEN
                CREATE SCHEMA IF NOT EXISTS dbo;
                CREATE SCHEMA IF NOT EXISTS sys;
                CREATE COLLATION IF NOT EXISTS dbo.ci (provider = icu, locale = 'und-u-ks-level2', deterministic = false);
                CREATE OR REPLACE VIEW sys.databases AS SELECT (CASE datname WHEN 'postgres' THEN 'master' ELSE datname END)::text COLLATE dbo.ci AS name,
                    oid::int AS database_id FROM pg_database WHERE NOT datistemplate;
                CREATE OR REPLACE FUNCTION dbo.getdate() RETURNS timestamp STABLE LANGUAGE sql AS 'SELECT localtimestamp';
                CREATE OR REPLACE FUNCTION dbo.getutcdate() RETURNS timestamp STABLE LANGUAGE sql AS $f$SELECT now() AT TIME ZONE 'UTC'$f$;
                CREATE OR REPLACE FUNCTION dbo.year(timestamp) RETURNS int IMMUTABLE LANGUAGE sql AS 'SELECT extract(year FROM $1)::int';
                CREATE OR REPLACE FUNCTION dbo.month(timestamp) RETURNS int IMMUTABLE LANGUAGE sql AS 'SELECT extract(month FROM $1)::int';
                CREATE OR REPLACE FUNCTION dbo.format(timestamp, text) RETURNS text STABLE LANGUAGE sql
                    AS $f$SELECT to_char($1, replace(replace($2, 'yyyy', 'YYYY'), 'dd', 'DD'))$f$;
                CREATE OR REPLACE FUNCTION dbo.len(text) RETURNS int IMMUTABLE LANGUAGE sql AS 'SELECT length(rtrim($1))';
                IF NOT EXISTS (SELECT FROM pg_operator o JOIN pg_namespace n ON n.oid = o.oprnamespace WHERE nspname = 'dbo' AND oprname = '+') THEN
                    CREATE OPERATOR dbo.+ (LEFTARG = text, RIGHTARG = text, FUNCTION = textcat);
                END IF;
            END IF;
        END $p$"

        Sub Prepare(c As OdbcConnection)
            Using check As New OdbcCommand("SELECT CASE WHEN " & Unprepared & " THEN 1 ELSE 0 END", c)
                If CInt(check.ExecuteScalar()) = 1 Then
                    Using prep As New OdbcCommand(Preparation, c)
                        prep.ExecuteNonQuery()
                    End Using
                End If
            End Using
            Using path As New OdbcCommand("SET search_path TO dbo, public", c)
                path.ExecuteNonQuery()
            End Using
        End Sub
    End Module

End Namespace
