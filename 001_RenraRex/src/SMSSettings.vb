' Saves the SMS token, sender and template into the Ustawienia settings rows, then ticks the SMS
' option on Form1 and hides itself.
Imports System.Data.OleDb

Public Class SMSSettings
    Private Sub Guna2Button1_Click(sender As Object, e As EventArgs) Handles Guna2Button1.Click
        Me.Visible = False

    End Sub

    Private Sub Guna2Button5_Click(sender As Object, e As EventArgs) Handles Guna2Button5.Click
        ' Only exactly empty fields block saving; whitespace-only text passes.
        If txtNadawca.Text = "" Or txtSzablonSMS.Text = "" Or txtToken.Text = "" Then
            MsgBox("Przed zapisem uzupełnij wszystkie pola.")
            Return
        End If

        Dim update_sql As String = "UPDATE Ustawienia
                    SET ust_wartosc = (case when ust_typ = 301 then ?
                         when ust_typ = 302 then ?
                         when ust_typ = 303 then ?
                    end)
                    where ust_typ in (301, 302, 303)"
        Dim command As OleDbCommand
        command = New OleDbCommand(update_sql, Form1.conn)
        ' OleDb binds ? placeholders by position, not name, so this order maps the token to 301,
        ' the sender to 302 and the template to 303.
        command.Parameters.AddWithValue("@token", txtToken.Text)
        command.Parameters.AddWithValue("@nadawca", txtNadawca.Text)
        command.Parameters.AddWithValue("@szablon", txtSzablonSMS.Text)
        command.ExecuteNonQuery()

        ' This runs only if the update did not throw.
        Form1.CheckSystemControl1.chkSMS.Checked = True

        Me.Visible = False
        Form1.Panel_drugi.Visible = False
    End Sub
End Class
