Imports System.Data.OleDb

''' <summary>
''' Wizard of the main database: connects to GeniuszZUAPodatki on the given server, creating it
''' first from the schema script shipped with the program when it does not exist yet.
''' </summary>
Public Class SystemDatabaseCreate

    Private Sub btnUtworz_Click(sender As Object, e As EventArgs) Handles btnUtworz.Click
        If txtSerwer.Text = "" Then
            MsgBox("Podaj nazwę serwera SQL.")
            Exit Sub
        End If

        ' Without a user name the Windows account logs in.
        Dim logowanie As String
        If txtUzytkownik.Text = "" Then
            logowanie = "Integrated Security=SSPI;"
        Else
            logowanie = "User Id=" & txtUzytkownik.Text & ";Password=" & txtHaslo.Text & ";"
        End If
        Dim connStr As String = "Provider=SQLOLEDB;Data Source=" & txtSerwer.Text & ";Initial Catalog=GeniuszZUAPodatki;" & logowanie

        Me.Cursor = Cursors.WaitCursor
        Try
            Dim polaczenie As New OleDbConnection(connStr)
            Try
                polaczenie.Open()
            Catch
                ' No such database yet: it is created on master, then the schema script shipped
                ' with the program runs in it as one command text.
                Dim master As New OleDbConnection("Provider=SQLOLEDB;Data Source=" & txtSerwer.Text & ";Initial Catalog=master;" & logowanie)
                master.Open()
                Dim cmd As New OleDbCommand("CREATE DATABASE GeniuszZUAPodatki", master)
                cmd.ExecuteNonQuery()
                master.Close()
                polaczenie.Open()
                Dim skrypt As String = IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Database", "GeniuszZUAPodatki.sql"))
                cmd = New OleDbCommand(skrypt, polaczenie)
                cmd.ExecuteNonQuery()
            End Try

            My.Settings.BazaGlownaConnectionString = connStr
            My.Settings.Save()
            Form1.conn = polaczenie
            Form1.initial_check()
            Me.Visible = False
        Catch ex As Exception
            MsgBox("Nie udało się utworzyć bazy danych: " & ex.Message)
        End Try
        Me.Cursor = Cursors.Default
    End Sub
End Class
