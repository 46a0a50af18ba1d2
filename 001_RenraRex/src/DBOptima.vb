''' <summary>
''' Keeps the SQL server list through the main form's shared connection and routines. One button
''' runs its save, list and show routines in sequence. Another sets the selected server and each
''' company linked to it to status -100, clearing those companies' ERP fields. The last button only
''' hides the form.
''' </summary>
Public Class DBOptima
    Private Sub Guna2Button5_Click(sender As Object, e As EventArgs) Handles Guna2Button5.Click
        Me.Cursor = Cursors.WaitCursor

        Form1.save_SQL_database()
        Form1.Add_SQL_List()
        Form1.Show_SQL_database()

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Guna2Button2_Click(sender As Object, e As EventArgs) Handles Guna2Button2.Click
        ' Without a selected row there is no id to act on, so nothing runs.
        If dgvListaBazKonfSQL.CurrentRow Is Nothing Then Exit Sub
        Dim sql As String
        sql = "update SQLServers
                    set sqls_status = -100
                    where sqls_id = ?;
                    update Firmy
                    set frm_typ_erp = null,
                    frm_status = -100,
                    frm_id_erp_bazy_konf = null,
                    frm_baza_erp_nazwa = null
                    where frm_id_erp_bazy_konf = ?"

        Dim command As New OleDb.OleDbCommand(sql, Form1.conn)
        ' OleDb binds "?" placeholders by position, not name, so these two values must stay in
        ' this order; both take the selected row's first cell.
        command.Parameters.AddWithValue("@sqls_id", dgvListaBazKonfSQL.CurrentRow.Cells(0).Value.ToString)
        command.Parameters.AddWithValue("@frm_id_erp_bazy_konf", dgvListaBazKonfSQL.CurrentRow.Cells(0).Value.ToString)
        command.ExecuteNonQuery()
        Form1.Show_SQL_database()
    End Sub

    Private Sub Guna2Button1_Click(sender As Object, e As EventArgs) Handles Guna2Button1.Click
        ' Hiding rather than closing keeps this form instance alive for reuse.
        Me.Visible = False
    End Sub
End Class
