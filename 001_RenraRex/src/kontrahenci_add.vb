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
            Dim strKSEF As String = "insert into firmy (frm_akronim, frm_nip, frm_mail_glowny,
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
            Dim strKSEFCommand As New OleDb.OleDbCommand(strKSEF, Form1.conn)
            strKSEFCommand.Parameters.AddWithValue("@nazwa", txtNazwa.Text)
            strKSEFCommand.Parameters.AddWithValue("@nip", txtNIP.Text)
            strKSEFCommand.Parameters.AddWithValue("@email", txtEmail.Text)
            strKSEFCommand.Parameters.AddWithValue("@telefon", txtTelefon.Text)
            strKSEFCommand.Parameters.AddWithValue("@system", txtSystem.Text)
            strKSEFCommand.Parameters.AddWithValue("@token", txtToken.Text)
            strKSEFCommand.Parameters.AddWithValue("@idbazy", CStr(idbazy))
            strKSEFCommand.Parameters.AddWithValue("@typerp", txtTypBazyERP.Text)
            strKSEFCommand.Parameters.AddWithValue("@bazaerp", txtBazaERPNazwa.Text)
            Dim dbStrKSEF As Integer = strKSEFCommand.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Wystąpił błąd. Sprawdź czy poprawnie wypełniłeś wszystkie pola")
        End Try
        ' Also runs after the catch, so a failed insert still closes the panel; only the
        ' required-field check keeps it open.
        Me.Hide()
        Form1.ShowFirmList()
    End Sub
End Class
