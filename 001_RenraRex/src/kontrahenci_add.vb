Public Class kontrahenci_add
    Private Sub Guna2Button1_Click(sender As Object, e As EventArgs) Handles Guna2Button1.Click
        Me.Hide()
    End Sub

    Private Sub btnZapisz_Click(sender As Object, e As EventArgs) Handles btnZapisz.Click
        Try
            If txtNazwa.Text = "" Or txtNIP.Text = "" Then
                MsgBox("Uzupełnij co najmniej nazwę i NIP kontrahenta")
                Exit Sub
            End If

            Dim idbazy As Integer
            ' Empty or the designer default text means no Płatnik id, saved as 0; other
            ' non-numeric text makes CInt throw into the catch.
            If lblBazaPlatnik.Text = "" Or lblBazaPlatnik.Text = "ID firmy w bazie Płatnik" Then
                idbazy = 0
            Else
                idbazy = CInt(lblBazaPlatnik.Text)
            End If

            'setting - zapisz do bazy ksef
            Dim sqlStmt As String = "insert into firmy (frm_akronim, frm_nip, frm_mail_glowny,
            frm_tel_glowny, frm_KSEF_system, frm_KSEF_token, frm_id_platnik_w_bazie,
            frm_typ_erp, frm_baza_erp_nazwa, frm_bazaplatnik_id, 
            frm_id_erp_bazy_konf, frm_status, frm_datautworz)
            values (
            ?,
            ?,
            ?,
            ?,
            ?,
            ?,
            ?,
            ?,
            ?,
            0,
            0,
            0, getdate() )"
            ' OleDb binds each ? by position, not name, so these parameters must stay in the same
            ' order as the first nine insert columns.
            Dim command As New OleDb.OleDbCommand(sqlStmt, Form1.conn)
            command.Parameters.AddWithValue("@nazwa", txtNazwa.Text)
            command.Parameters.AddWithValue("@nip", txtNIP.Text)
            command.Parameters.AddWithValue("@email", txtEmail.Text)
            command.Parameters.AddWithValue("@telefon", txtTelefon.Text)
            command.Parameters.AddWithValue("@system", txtSystem.Text)
            command.Parameters.AddWithValue("@token", txtToken.Text)
            command.Parameters.AddWithValue("@idbazy", CStr(idbazy))
            command.Parameters.AddWithValue("@typerp", txtTypBazyERP.Text)
            command.Parameters.AddWithValue("@bazaerp", txtBazaERPNazwa.Text)
            command.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Wystąpił błąd. Sprawdź czy poprawnie wypełniłeś wszystkie pola")
        End Try
        ' Also runs after the catch, so a failed insert still closes the panel; only the
        ' required-field check keeps it open.
        Me.Hide()
        Form1.ShowFirmList()
    End Sub
End Class
