Imports RenraRex

' The main database on the OLE DB stand-in (stubs/OleDb, PostgreSQL; run bash stubs/setup first).
Partial Public Class ProgramTests

    ' The program's System.Data.OleDb classes (the stand-in's, which share their names with
    ' System.Data's), reached late-bound.
    Private Shared Function Ole(name As String, ParamArray args() As Object) As Object
        ' The result is typed Object, so Open, ExecuteNonQuery and the other members are resolved
        ' late-bound at run time. A name the assembly lacks makes GetType return Nothing, and
        ' CreateInstance then throws.
        Return Activator.CreateInstance(GetType(Form1).Assembly.GetType("System.Data.OleDb." & name), args)
    End Function

    Private Shared Sub OnMaster(sql As String)
        ' CREATE and DROP DATABASE run on master, through a connection of their own that is closed
        ' after the statement.
        Dim master = Ole("OleDbConnection", "Provider=SQLOLEDB;Data Source=localhost;Initial Catalog=master;Integrated Security=SSPI")
        master.Open()
        Ole("OleDbCommand", sql, master).ExecuteNonQuery()
        master.Close()
    End Sub

    ' Starts unconfigured and opens the wizard from its start button.
    Private Shared Sub WithDatabaseWizard(test As Action(Of Form1))
        ' Closing the shared connection and clearing the stored connection string makes the new
        ' form start unconfigured. With no connection yet, ?. skips the close.
        Form1.conn?.Close()
        Global.RenraRex.My.MySettings.Default.BazaGlownaConnectionString = ""
        WithForm1(Sub(f)
                      f.btnWizardDatabase.PerformClick()
                      test(f)
                  End Sub)
    End Sub

    ' A command on the main database with positional values.
    Friend Shared Function MainCommand(sql As String, values() As Object) As Object
        ' OleDb binds by position, so the values are added in the order of the ? marks.
        Dim c = Ole("OleDbCommand", sql, Form1.conn)
        For Each v In values
            c.Parameters.AddWithValue("?", v)
        Next
        Return c
    End Function

    ' Runs one statement on the main database with positional values; returns the first cell.
    Friend Shared Function MainSql(sql As String, ParamArray values() As Object) As Object
        ' ExecuteScalar returns the first cell of the first row, or Nothing when no row comes
        ' back. Deletes and inserts are run through here too.
        Return MainCommand(sql, values).ExecuteScalar()
    End Function

    ' The first cell of each row of a query.
    Friend Shared Function MainRows(sql As String, ParamArray values() As Object) As String()
        ' Every first cell goes through ToString, so a NULL cell gives an empty string.
        Dim r = MainCommand(sql, values).ExecuteReader(), rows As New List(Of String)
        While r.Read()
            rows.Add(r(0).ToString())
        End While
        ' The reader is closed before returning, because the form goes on using the same
        ' connection.
        r.Close()
        Return rows.ToArray()
    End Function

    ''' <summary>
    ''' For tests that need the main database: creates it through the wizard when it is missing and
    ''' stores its connection, so the next Form1 opens it at start.
    ''' </summary>
    Friend Shared Sub UseMainDatabase()
        ' An open connection means an earlier test already configured the main database, so the
        ' wizard is skipped.
        If Form1.conn IsNot Nothing AndAlso Form1.conn.State = ConnectionState.Open Then Exit Sub
        WithDatabaseWizard(Sub(f)
                               f.SystemDatabaseCreate1.txtSerwer.Text = "localhost"
                               Assert.Equal(0, ClickClosingMessages(f.SystemDatabaseCreate1.btnUtworz))
                           End Sub)
    End Sub

    <Fact>
    Public Sub SystemDatabaseCreate_CreatesDatabase_ThenInitialCheckFindsItsSettings()
        Form1.conn?.Close()
        ' Dropping the main database makes the wizard create it from nothing.
        OnMaster("DROP DATABASE IF EXISTS GeniuszZUAPodatki")
        WithDatabaseWizard(Sub(f)
                      f.SystemDatabaseCreate1.txtSerwer.Text = "localhost"
                      Assert.Equal(0, ClickClosingMessages(f.SystemDatabaseCreate1.btnUtworz))
                      Assert.True(f.CheckSystemControl1.chkBazaGlowna.Checked)
                  End Sub)
        ' Closing the connection makes the next form open the stored database by itself at start.
        Form1.conn.Close()
        ' A fresh window reopens the stored database at start.
        WithForm1(Sub(f)
                      Assert.True(f.CheckSystemControl1.chkBazaGlowna.Checked)
                      Assert.False(f.CheckSystemControl1.chkEmail.Checked)
                      Assert.False(f.CheckSystemControl1.chkBazaPlatnik.Checked)
                      Dim r = Ole("OleDbCommand", "select ust_id, ust_typ, ust_wartosc from Ustawienia where ust_typ in (1, 2, 201, 401, 501) order by 1", Form1.conn).ExecuteReader()
                      Dim rows As New List(Of String)
                      While r.Read()
                          ' Only types above 2 show their value; the texts of the template rows 1
                          ' and 2 are left out of the comparison.
                          rows.Add(r(0) & "/" & r(1) & If(r(1) > 2, "=" & r(2), ""))
                      End While
                      r.Close()
                      Assert.Equal({"2/1", "3/2", "201/201=_", "401/401=120", "501/501=0"}, rows.ToArray())
                  End Sub)
    End Sub

    <Fact>
    Public Sub SystemDatabaseCreate_UnknownServer_ShowsErrorAndStoresNothing()
        WithDatabaseWizard(Sub(f)
                      f.SystemDatabaseCreate1.txtSerwer.Text = "no-such-server.invalid"
                      ' One message is closed, the connection error. The box stays unticked and no
                      ' connection string is stored.
                      Assert.Equal(1, ClickClosingMessages(f.SystemDatabaseCreate1.btnUtworz))
                      Assert.False(f.CheckSystemControl1.chkBazaGlowna.Checked)
                      Assert.Equal("", Global.RenraRex.My.MySettings.Default.BazaGlownaConnectionString)
                  End Sub)
    End Sub

    <Fact>
    Public Sub TSqlForms_OnTheStandIn_ReturnTheRightRows()
        OnMaster("DROP DATABASE IF EXISTS TSqlForms")
        OnMaster("CREATE DATABASE TSqlForms")
        Dim c = Ole("OleDbConnection", "Provider=SQLOLEDB;Data Source=localhost;Initial Catalog=TSqlForms;Integrated Security=SSPI")
        c.Open()
        ' Two rows are inserted with positional values, and only the first has b = 1.
        Dim ddl = Ole("OleDbCommand", "CREATE TABLE [dbo].[T] (id int IDENTITY(1,1) PRIMARY KEY, nazwa nvarchar(max), d datetime, b bit, kwota money);
            INSERT INTO T (nazwa, d, b, kwota) VALUES (?, ?, 1, 10.5); INSERT INTO T (nazwa, d, b, kwota) VALUES (?, ?, 0, 2)", c)
        For Each v In New Object() {"Alfa", New Date(2024, 1, 31), "Beta", New Date(2024, 11, 5)}
            ddl.Parameters.AddWithValue("?", v)
        Next
        ddl.ExecuteNonQuery()
        ' The query gathers T-SQL forms that the program's own queries depend on. It uses quoted
        ' aliases, + concatenation, CONVERT style 23 (yyyy-MM-dd) and DATEADD by a month. It also
        ' uses RIGHT zero-padding, format, year * 100 + month, a TOP (1) subquery and money.
        Dim r = Ole("OleDbCommand", "select TOP 1 [nazwa] 'Nazwa firmy', 'x' + nazwa as 'Z plusem', CONVERT(varchar, DATEADD(MONTH, 1, d), 23) termin,
            RIGHT('00' + CONVERT(NVARCHAR(2), DATEPART(MONTH, d)), 2) as mc, format(d, 'yyyy'), year(d) * 100 + month(d),
            (select TOP (1) id from T order by id desc), kwota from [TSqlForms].[dbo].[T]
            where b = 1 and d < getdate() and d < getutcdate() order by id", c).ExecuteReader()
        Assert.True(r.Read())
        ' DATEADD clamps the last day of a month to the last day of a shorter next month. '00' +
        ' '1' gives '001', and RIGHT keeps "01". The subquery returns the highest id, 2. Money
        ' prints with four decimals.
        Assert.Equal({"Alfa", "xAlfa", "2024-02-29", "01", "2024", "202401", "2", "10.5000"}, Enumerable.Range(0, 8).Select(Function(i) r(i).ToString()).ToArray())
        ' A quoted alias with a space can be read by name as well.
        Assert.Equal("xAlfa", r("Z plusem"))
        Assert.False(r.Read())
        r.Close()
        c.Close()
        OnMaster("DROP DATABASE TSqlForms")
    End Sub
End Class
