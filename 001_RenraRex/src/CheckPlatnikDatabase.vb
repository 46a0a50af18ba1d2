' Configures the Płatnik database connection, removes saved connections and stores the "don't use
' Płatnik" setting. The save button checks only the fields its chosen source needs: an Access path
' and password, or an SQL server and database name. It then hands saving, list refresh and the
' system check to Form1 in a fixed order. Removing the selected connection sets its row and its
' linked Firmy rows to status -100 instead of deleting them. All commands run on Form1's shared
' OleDb connection, which must already be open.
Imports System.Data.OleDb

Public Class CheckPlatnikDatabase

    Private Sub Guna2Button5_Click(sender As Object, e As EventArgs) Handles Guna2Button5.Click

        If rbnAccess.Checked Then
            If txtPasswordACCESS.Text = "" Or txtDataSourceACCESS.Text = "" Then
                MsgBox("Wybrałeś bazę ACCESS. Uzupełnij ścieżkę do bazy i hasło bazy")
                Exit Sub
            End If
        Else
            If txtDataSourceSQL.Text = "" Or txtInitialCatalog.Text = "" Then
                MsgBox("Wybrałeś bazę SQL. Uzupełnij co najmniej nazwę serwera i nazwę bazy")
                Exit Sub
            End If
        End If

        Me.Cursor = Cursors.WaitCursor

        ' The save runs first so that the list and grid rebuilt next include the new database, and
        ' initial_check runs last, after chkBazaPlatnik is set.
        Form1.save_Platnik_database()
        Form1.Add_Platnik_list()
        Form1.Show_Platnik_Databases()
        Form1.btnWizardPlatnik.Visible = False
        Form1.CheckSystemControl1.chkBazaPlatnik.Checked = True
        Form1.initial_check()

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Guna2Button1_Click(sender As Object, e As EventArgs) Handles Guna2Button1.Click
        ' The form is hidden rather than closed, so the same instance and the values typed into it
        ' stay available when it is shown again.
        Me.Visible = False
    End Sub

    Private Sub Guna2Button2_Click(sender As Object, e As EventArgs) Handles Guna2Button2.Click

        Try
            Dim sqlPlatnik As String

            sqlPlatnik = "update bazyplatnik
                    set pl_status = -100
                    where pl_id = ?"

            Dim pl As New OleDb.OleDbCommand(sqlPlatnik, Form1.conn)
            ' The first grid column holds pl_id. OleDb binds "?" placeholders by position, so the
            ' name passed here is only a label. If no row is selected, the error from CurrentRow
            ' reaches the Catch and is shown to the user.
            pl.Parameters.AddWithValue("pl_id", dgvListaBazPlatnik.CurrentRow.Cells(0).Value)

            pl.ExecuteNonQuery()

            ' jeżeli mam firmy z tej bazy, to je usuwam
            sqlPlatnik = "update Firmy set frm_status = -100 
                where frm_bazaplatnik_id = ?"
            pl = New OleDb.OleDbCommand(sqlPlatnik, Form1.conn)
            pl.Parameters.AddWithValue("frm_bazaplatnik_id", dgvListaBazPlatnik.CurrentRow.Cells(0).Value)

            pl.ExecuteNonQuery()
            ' The grid is reloaded only after both updates succeed.
            Form1.Show_Platnik_Databases()
        Catch ex As Exception
            MsgBox("Wystąpił błąd: " & ex.Message)
        End Try

    End Sub

    Private Sub chkDoNotUsePlatnik_MouseClick(sender As Object, e As MouseEventArgs) Handles chkDoNotUsePlatnik.MouseClick
        Dim sqlPlatnik As String
        Dim wartosc As Integer

        If chkDoNotUsePlatnik.Checked Then
            wartosc = 1
        Else
            wartosc = 0
        End If


        ' The flag is written as quoted text, '1' when checked and '0' when not.
        sqlPlatnik = "update ustawienia 
                set ust_wartosc = '" & wartosc & "'
                where ust_typ = 501" ' nie uzywam platnika

        Dim pl As New OleDb.OleDbCommand(sqlPlatnik, Form1.conn)

        pl.ExecuteNonQuery()

    End Sub


End Class
