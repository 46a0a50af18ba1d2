Imports System.Data.OleDb

Public Class Kontrahenci_edit
    Private Sub Guna2Button1_Click(sender As Object, e As EventArgs) Handles Guna2Button1.Click
        Me.Visible = False
    End Sub

    Private Sub btnZapisz_Click(sender As Object, e As EventArgs) Handles btnZapisz.Click
        Try
            Dim idplatnik As Integer
            ' The label's designer text means no payroll company was picked and is saved as 0. Any
            ' other non-numeric text throws, and the catch below handles it.
            If lblBazaPlatnik.Text = "" Or lblBazaPlatnik.Text = "ID firmy w bazie Płatnik" Then idplatnik = 0 Else idplatnik = CType(lblBazaPlatnik.Text, Integer)
            ' OLE DB matches the ? placeholders by position, not by name, so the AddWithValue
            ' calls below must stay in this order. Each max() subquery picks the highest id when
            ' names repeat and gives null when no name matches.
            Dim sqlStmt As String = "update firmy
        set frm_akronim = ?,
            frm_nip = ?,
            frm_mail_glowny = ?,
            frm_tel_glowny = ?,
            frm_KSEF_system = ?,
            frm_KSEF_token = ?,
            frm_id_platnik_w_bazie = ?,
            frm_typ_erp = ?,
            frm_baza_erp_nazwa = ?,
            frm_bazaplatnik_id = (select max(pl_id) from bazyplatnik where pl_nazwa = ?),
            frm_id_erp_bazy_konf = (select max(sqls_id) from sqlservers where sqls_nazwa = ?)
            where frm_wpisid = ?"

            Dim command As New OleDbCommand(sqlStmt, Form1.conn)
            command.Parameters.AddWithValue("@frm_akronim", txtNazwa.Text)
            command.Parameters.AddWithValue("@frm_nip", txtNIP.Text)
            command.Parameters.AddWithValue("@frm_mail_glowny", txtEmail.Text)
            command.Parameters.AddWithValue("@frm_tel_glowny", txtTelefon.Text)
            command.Parameters.AddWithValue("@frm_KSEF_system", txtSystem.Text)
            command.Parameters.AddWithValue("@frm_KSEF_token", txtToken.Text)
            command.Parameters.AddWithValue("@frm_id_platnik_w_bazie", CStr(idplatnik))
            command.Parameters.AddWithValue("@frm_typ_erp", txtTypBazyERP.Text)
            command.Parameters.AddWithValue("@frm_baza_erp_nazwa", txtBazaERPNazwa.Text)
            command.Parameters.AddWithValue("@pl_nazwa", txtPlatnikBazaNazwa.Text)
            command.Parameters.AddWithValue("@sqls_nazwa", txtNazwaSerweraERP.Text)
            ' This key comes from column 1 of the selected grid row. With no current row this
            ' throws before anything is saved.
            command.Parameters.AddWithValue("@frm_wpisid", Form1.Kontrahenci1.dgvListaFirm.CurrentRow.Cells(1).Value)
            command.ExecuteNonQuery()
            ' The grid row is updated only after the database update succeeds, so the cell indexes
            ' must follow the grid's column order.
            Form1.Kontrahenci1.dgvListaFirm.CurrentRow.Cells(4).Value = txtNazwa.Text
            Form1.Kontrahenci1.dgvListaFirm.CurrentRow.Cells(5).Value = txtNIP.Text
            Form1.Kontrahenci1.dgvListaFirm.CurrentRow.Cells(6).Value = txtTypBazyPlatnik.Text
            Form1.Kontrahenci1.dgvListaFirm.CurrentRow.Cells(7).Value = txtTypBazyERP.Text
            Form1.Kontrahenci1.dgvListaFirm.CurrentRow.Cells(8).Value = txtBazaERPNazwa.Text
            Form1.Kontrahenci1.dgvListaFirm.CurrentRow.Cells(9).Value = txtEmail.Text
            Form1.Kontrahenci1.dgvListaFirm.CurrentRow.Cells(10).Value = txtTelefon.Text
            Form1.Kontrahenci1.dgvListaFirm.CurrentRow.Cells(11).Value = txtSystem.Text
            Form1.Kontrahenci1.dgvListaFirm.CurrentRow.Cells(12).Value = txtToken.Text
            Form1.Kontrahenci1.dgvListaFirm.CurrentRow.Cells(15).Value = txtTypBazyPlatnik.Text
            Form1.Kontrahenci1.dgvListaFirm.CurrentRow.Cells(16).Value = txtPlatnikBazaNazwa.Text
        Catch ex As Exception
            ' The form stays open, so the fields can be corrected and saved again.
            MsgBox("Wystąpił błąd. Sprawdź czy poprawnie wypełniłeś wszystkie pola: " & ex.Message)
            Exit Sub
        End Try

        Me.Hide()
    End Sub

    Private Sub txtBazaPlatnik_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtBazaPlatnik.SelectedIndexChanged
        lblBazaPlatnik.Text = txtBazaPlatnik.SelectedItem.value.ToString
    End Sub

    Private Sub txtPlatnikBazaNazwa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtPlatnikBazaNazwa.SelectedIndexChanged
        Form1.Kontrahenci1.ChangeIDBazyPlatnik()
        Form1.Kontrahenci1.FillComboboxPLATNIK()
    End Sub
End Class
