' Part of the System.Data.OleDb stand-in (OleDb.vb): stands in for the Jet dBASE IV driver
' (Provider=Microsoft.Jet.OLEDB.4.0; Extended Properties=dBASE IV; Data Source=<folder>), through
' which the program reads Buchalter's folders. Each .dbf file of the folder (dBASE III/IV: header,
' field descriptors, C, N, F, D and L fields) becomes a temporary table of the same name on the local
' PostgreSQL server, in the session's own scratch schema, where the given query then runs.
Imports System.Data.Odbc
Imports System.IO
Imports System.Text

Namespace Global.System.Data.OleDb

    Friend Module Dbase

        Sub Open(odbc As OdbcConnection, folder As String)
            Dim files = Directory.GetFiles(Resolve(folder)).Where(Function(f) f.EndsWith(".dbf", StringComparison.OrdinalIgnoreCase)).ToList()
            odbc.ConnectionString = "Driver={PostgreSQL Unicode};Server=localhost;Port=5432;Database=postgres;Uid=sspi;Pwd=sspi;UseServerSidePrepare=0;BoolsAsChar=0"
            odbc.Open()
            Try
                TSql.Prepare(odbc)
                files.ForEach(Sub(f) Load(odbc, f))
            Catch
                odbc.Close()
                Throw
            End Try
        End Sub

        ' The folder as Windows names it: \ or / between the parts, each part in any case.
        Private Function Resolve(folder As String) As String
            Dim found = If(folder.StartsWith("/") OrElse folder.StartsWith("\"), "/", ".")
            For Each part In folder.Trim().Split({"\"c, "/"c}, StringSplitOptions.RemoveEmptyEntries)
                Dim entries = If(Directory.Exists(found), Directory.GetFileSystemEntries(found), {})
                found = If(entries.FirstOrDefault(Function(e) Path.GetFileName(e).Equals(part, StringComparison.OrdinalIgnoreCase)), Path.Combine(found, part))
            Next
            Return found
        End Function

        ' Text is in the DOS code page Jet reads dBASE files with (852 on Polish systems) unless the
        ' language driver byte names a Windows one. Deleted records are left out, and so are fields of
        ' other types (memo and the like).
        Private Sub Load(odbc As OdbcConnection, file As String)
            Dim b = IO.File.ReadAllBytes(file)
            Dim count = BitConverter.ToInt32(b, 4), headerLength = BitConverter.ToUInt16(b, 8), recordLength = BitConverter.ToUInt16(b, 10)
            Dim text = Encoding.GetEncoding(If(b(29) = &H57 OrElse b(29) = &HC8, 1250, If(b(29) = 3, 1252, 852)))
            Dim fields As New List(Of (Name As String, Type As Char, Offset As Integer, Length As Integer))
            Dim offset = 1
            For p = 32 To headerLength - 32 Step 32
                If b(p) = &HD Then Exit For
                Dim type = Char.ToUpperInvariant(ChrW(b(p + 11)))
                If "CNFDL".Contains(type) Then fields.Add((Encoding.ASCII.GetString(b, p, 11).Split(ChrW(0))(0).Trim().ToLowerInvariant(), type, offset, b(p + 16)))
                offset += b(p + 16)
            Next
            Dim table = """" & Path.GetFileNameWithoutExtension(file).ToLowerInvariant() & """"
            Dim columns = fields.Select(Function(f) """" & f.Name & """ " & If(f.Type = "C"c, "text", If(f.Type = "D"c, "date", If(f.Type = "L"c, "boolean", "numeric"))))
            Using create As New OdbcCommand("DROP TABLE IF EXISTS pg_temp." & table & "; CREATE TEMP TABLE " & table & " (" & String.Join(", ", columns) & ")", odbc)
                create.ExecuteNonQuery()
            End Using
            Using tx = odbc.BeginTransaction(), insert As New OdbcCommand("INSERT INTO pg_temp." & table & " VALUES (" & String.Join(", ", fields.Select(Function(f) "?")) & ")", odbc, tx)
                For r = 0 To count - 1
                    Dim record = headerLength + r * recordLength
                    If record + recordLength > b.Length OrElse b(record) = AscW("*"c) Then Continue For
                    insert.Parameters.Clear()
                    For Each f In fields
                        Dim s = text.GetString(b, record + f.Offset, f.Length).TrimEnd(" "c, ChrW(0))
                        Dim v As Object = If(f.Type = "C"c, s, If(s.Trim() = "", Nothing, s.Trim()))
                        If f.Type = "L"c AndAlso v IsNot Nothing Then v = If("TtYy".Contains(s), "true", If("FfNn".Contains(s), "false", Nothing))
                        insert.Parameters.Add(New OdbcParameter With {.OdbcType = OdbcType.NVarChar, .Value = If(v, DBNull.Value)})
                    Next
                    insert.ExecuteNonQuery()
                Next
                tx.Commit()
            End Using
        End Sub
    End Module

End Namespace
