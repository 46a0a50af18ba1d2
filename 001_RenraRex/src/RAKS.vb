''' <summary>
''' Form whose buttons act on a grid of server entries through routines and the connection held by
''' Form1: saving runs Form1's save, list and display routines in turn, and deleting sets the
''' selected entry's status to -100 and clears the ERP fields of companies linked to it.
''' </summary>
Public Class RAKS
    Private Sub btnSaveRAKS_Click(sender As Object, e As EventArgs) Handles btnSaveRAKS.Click
        Me.Cursor = Cursors.WaitCursor

        Form1.save_RAKS_database()
        Form1.add_RAKS_list()
        Form1.show_RAKS_database()

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnAnuluj_Click(sender As Object, e As EventArgs) Handles btnAnuluj.Click
        ' The form is hidden, not closed, so its instance and grid stay alive.
        Me.Visible = False
    End Sub

    Private Sub btnDeleteRAKS_Click(sender As Object, e As EventArgs) Handles btnDeleteRAKS.Click
        ' With no row selected there is no id to bind, so nothing runs.
        If dgvListaBazRAKS.CurrentRow Is Nothing Then Exit Sub
        Dim delete_query As String = "update SQLServers
                    set sqls_status = -100
                    where sqls_id = ?;
                    update Firmy
                    set frm_typ_erp = null,
                    frm_status = -100,
                    frm_id_erp_bazy_konf = null,
                    frm_baza_erp_nazwa = null
                    where frm_id_erp_bazy_konf = ?"

        Dim delete_command As New System.Data.OleDb.OleDbCommand(delete_query, Form1.conn)
        ' OleDb binds "?" placeholders by position, not name, so these two parameters must stay in
        ' query order; both get the same id.
        delete_command.Parameters.AddWithValue("@sqls_id", dgvListaBazRAKS.CurrentRow.Cells(0).Value)
        delete_command.Parameters.AddWithValue("@frm_id_erp_bazy_konf", dgvListaBazRAKS.CurrentRow.Cells(0).Value)
        delete_command.ExecuteNonQuery()

        ' Reloads the grid so the changed entry shows its new state.
        Form1.show_RAKS_database()
    End Sub
End Class
