' Stands in for System.Data.OleDb talking to SQL Server (Provider=SQLOLEDB), which Mono has only as
' NotImplemented: the members the program calls, handed on to System.Data.Odbc and the PostgreSQL
' Unicode driver (stubs/setup installs both and starts the server). TSql.vb translates the T-SQL;
' Dbase.vb reads the Jet dBASE IV folders.
Imports System.Data.Common
Imports System.Data.Odbc

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable
        Friend ReadOnly Odbc As New OdbcConnection()
        Public Property ConnectionString As String

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return Odbc.State
            End Get
        End Property

        ' Data Source is server[\instance][,port]; the database name folds to lower case and master
        ' is PostgreSQL's postgres; Integrated Security logs in as the login stubs/setup creates.
        Public Sub Open()
            Dim b As New DbConnectionStringBuilder() With {.ConnectionString = ConnectionString}
            Dim provider = Key(b, "Provider")
            If provider.StartsWith("Microsoft.Jet", StringComparison.OrdinalIgnoreCase) AndAlso Key(b, "Extended Properties").StartsWith("dBASE", StringComparison.OrdinalIgnoreCase) Then
                Dbase.Open(Odbc, Key(b, "Data Source"))
                Return
            End If
            If provider.StartsWith("Microsoft.Jet", StringComparison.OrdinalIgnoreCase) OrElse
               provider.StartsWith("Microsoft.ACE", StringComparison.OrdinalIgnoreCase) Then
                Throw New NotSupportedException("The OLE DB provider " & provider & " (Jet/Access files) can't be opened here: this stand-in reaches SQL Server databases and dBASE folders only.")
            End If
            Dim server = Key(b, "Data Source", "Server").Split(","c)
            Dim host = server(0).Split("\"c)(0).Trim()
            If host = "" OrElse host = "." OrElse host.Equals("(local)", StringComparison.OrdinalIgnoreCase) Then host = "localhost"
            Dim db = Key(b, "Initial Catalog", "Database").ToLowerInvariant()
            If db = "" OrElse db = "master" Then db = "postgres"
            Dim user = Key(b, "User Id", "User", "Uid"), pwd = Key(b, "Password", "Pwd")
            If user = "" OrElse {"sspi", "true", "yes"}.Contains(Key(b, "Integrated Security").ToLowerInvariant()) Then user = "sspi" : pwd = "sspi"
            Odbc.ConnectionString = "Driver={PostgreSQL Unicode};Server=" & host & ";Port=" & If(server.Length > 1, server(1).Trim(), "5432") &
                ";Database=" & db & ";Uid=" & user & ";Pwd={" & pwd.Replace("}", "}}") & "};UseServerSidePrepare=0"
            Odbc.Open()
            Try
                TSql.Prepare(Odbc)
            Catch
                Odbc.Close()
                Throw
            End Try
        End Sub

        Private Shared Function Key(b As DbConnectionStringBuilder, ParamArray names() As String) As String
            For Each n In names
                If b.ContainsKey(n) Then Return CStr(b(n))
            Next
            Return ""
        End Function

        Public Sub Close()
            Odbc.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Odbc.Dispose()
        End Sub
    End Class

    Public Class OleDbParameter
        Public Property ParameterName As String
        Public Property Value As Object
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly List As New List(Of OleDbParameter)

        ' OLE DB binds parameters by position: the names are not used.
        Public Function AddWithValue(parameterName As String, value As Object) As OleDbParameter
            Dim p As New OleDbParameter With {.ParameterName = parameterName, .Value = value}
            List.Add(p)
            Return p
        End Function
    End Class

    Public Class OleDbCommand
        Implements IDisposable
        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection()

        Public Sub New()
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        ' Each value goes to the driver as a text literal, so that PostgreSQL converts it to the
        ' column's type the way SQL Server converts implicitly.
        Friend Function ToOdbc() As OdbcCommand
            Dim c As New OdbcCommand(TSql.Translate(CommandText), Connection.Odbc)
            For Each p In Parameters.List
                c.Parameters.Add(New OdbcParameter With {.OdbcType = OdbcType.NVarChar, .Value = TSql.Literal(p.Value)})
            Next
            Return c
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(If(TSql.CursorBatch(CommandText, Connection), ToOdbc().ExecuteReader()))
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using c = ToOdbc()
                Return c.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using c = ToOdbc()
                Return c.ExecuteScalar()
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class OleDbDataReader
        Implements IDisposable
        Private ReadOnly r As OdbcDataReader

        Friend Sub New(reader As OdbcDataReader)
            r = reader
        End Sub

        Public Function Read() As Boolean
            Return r.Read()
        End Function

        Public ReadOnly Property HasRows As Boolean
            Get
                Return r.HasRows
            End Get
        End Property

        Default Public ReadOnly Property Item(i As Integer) As Object
            Get
                Return r.GetValue(i)
            End Get
        End Property

        ' Like SQL Server's, column names match in any case.
        Default Public ReadOnly Property Item(name As String) As Object
            Get
                For i = 0 To r.FieldCount - 1
                    If String.Equals(r.GetName(i), name, StringComparison.OrdinalIgnoreCase) Then Return r.GetValue(i)
                Next
                Throw New IndexOutOfRangeException(name)
            End Get
        End Property

        Public Sub Close()
            r.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            r.Dispose()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand

        Public Function Fill(dataTable As DataTable) As Integer
            Using a As New OdbcDataAdapter(SelectCommand.ToOdbc())
                Return a.Fill(dataTable)
            End Using
        End Function
    End Class

End Namespace
