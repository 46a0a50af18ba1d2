''' <summary>
''' Form handlers for the ERP database list: saving delegates to Form1's save, list rebuild and grid
''' refresh, and deleting updates the selected row through Form1's shared connection before
''' refreshing the grid.
''' </summary>
Public Class Buchalter

    Private Sub btnSaveBuchalter_Click(sender As Object, e As EventArgs) Handles btnSaveBuchalter.Click
        Cursor = Cursors.WaitCursor
        Form1.save_buch_database()
        Form1.add_buch_list()
        Form1.show_buch_database()
        Cursor = Cursors.Default
    End Sub

    Private Sub btnDeleteBuchalter_Click(sender As Object, e As EventArgs) Handles btnDeleteBuchalter.Click
        ' Without a selected row there is no id to act on.
        If dgvListaBazBuchalter.CurrentRow Is Nothing Then Exit Sub
        Dim sql As String
        ' Rows are flagged with status -100 rather than removed, and companies pointing at this
        ' configuration lose their ERP fields.
        sql = "update SQLServers
                    set sqls_status = -100
                    where sqls_id = ?;
                    update Firmy
                    set frm_typ_erp = null,
                    frm_status = -100,
                    frm_id_erp_bazy_konf = null,
                    frm_baza_erp_nazwa = null
                    where frm_id_erp_bazy_konf = ?"

        Dim command As OleDb.OleDbCommand = New OleDb.OleDbCommand(sql, Form1.conn)
        ' OleDb binds "?" by position, so the same id is supplied twice in order.
        command.Parameters.AddWithValue("@sqls_id", dgvListaBazBuchalter.CurrentRow.Cells(0).Value.ToString)
        command.Parameters.AddWithValue("@frm_id_erp_bazy_konf", dgvListaBazBuchalter.CurrentRow.Cells(0).Value.ToString)
        command.ExecuteNonQuery()
        Form1.show_buch_database()
    End Sub

    Private Sub btnAnuluj_Click(sender As Object, e As EventArgs) Handles btnAnuluj.Click
        ' Hiding keeps the form instance for reuse.
        Visible = False
    End Sub
End Class
