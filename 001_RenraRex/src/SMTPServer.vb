Imports System.Data.OleDb
Imports System.Net.Mail

Public Class SMTPServer
    ''' <summary>
    ''' Closing only hides the form, so the typed values are still there if it is shown again.
    ''' </summary>
    Private Sub Guna2Button1_Click(sender As Object, e As EventArgs) Handles Guna2Button1.Click
        Visible = False
    End Sub

    Private Sub Guna2Button5_Click(sender As Object, e As EventArgs) Handles Guna2Button5.Click
        ' If any of the six fields is empty, nothing is saved.
        If txtSenderEmail.Text = "" Or txtSenderName.Text = "" Or txtSMTPAddress.Text = "" Or txtSMTPPassword.Text = "" Or txtSMTPPort.Text = "" Or txtSMTPUserName.Text = "" Then
            MsgBox("Przed zapisaniem uzupełnij wszystkie pola.")
        Else
            ' These are only minimal format checks. For example, a host of "smtp" has no "." and
            ' is rejected.
            If Not txtSenderEmail.Text.Contains("@") Then
                MsgBox("Sprawdź poprawność adresu email")
            ElseIf Not txtSMTPAddress.Text.Contains(".") Then
                MsgBox("Sprawdź poprawność adresu serwera SMTP")
            Else
                Dim sql As String
                ' One statement writes all six settings rows. Each row picks its value by ust_typ,
                ' so 101 gets the sender email, 105 the host and 106 the port.
                sql = "UPDATE Ustawienia
                    SET ust_wartosc = (case when ust_typ = 101 then ?
                         when ust_typ = 102 then ?
                         when ust_typ = 103 then ?
                         when ust_typ = 104 then ?
                         when ust_typ = 105 then ?
                         when ust_typ = 106 then ?
                    end)
                    where ust_typ in (101, 102, 103, 104, 105, 106)"

                Dim cmd As OleDbCommand = New OleDbCommand(sql, Form1.conn)
                ' OleDb parameters are matched by position, so this order must follow the order of
                ' the ? marks in the CASE above.
                cmd.Parameters.AddWithValue("?", txtSenderEmail.Text)
                cmd.Parameters.AddWithValue("?", txtSenderName.Text)
                cmd.Parameters.AddWithValue("?", txtSMTPUserName.Text)
                cmd.Parameters.AddWithValue("?", txtSMTPPassword.Text)
                cmd.Parameters.AddWithValue("?", txtSMTPAddress.Text)
                cmd.Parameters.AddWithValue("?", txtSMTPPort.Text)
                ' The settings are saved before the test mail is sent, so they stay saved even if
                ' the test fails.
                cmd.ExecuteNonQuery()

                ' Only a successful test refreshes the main form, ticks the email check and hides
                ' the SMTP wizard button.
                If Send_test_email() Then
                    Visible = False
                    Form1.initial_check()
                    Form1.Panel_drugi.Visible = False

                    Form1.CheckSystemControl1.chkEmail.Checked = True

                    Form1.btnWizardSMTP.Visible = False

                End If

            End If
        End If

    End Sub

    'wysylanie maila testowego
    Function Send_test_email() As Boolean
        Try
            Dim SmtpClient As New SmtpClient
            Dim mail As New MailMessage
            SmtpClient.UseDefaultCredentials = False
            SmtpClient.Credentials = New System.Net.NetworkCredential(txtSMTPUserName.Text, txtSMTPPassword.Text)
            ' CInt throws on a port that is not a number, and the Catch below reports it as a send
            ' failure.
            SmtpClient.Port = CInt(txtSMTPPort.Text)
            SmtpClient.EnableSsl = True
            SmtpClient.Host = txtSMTPAddress.Text
            mail = New MailMessage()
            mail.From = New MailAddress(txtSenderEmail.Text, txtSenderName.Text)

            ' The test mail is sent to the sender's own address.
            mail.To.Add(txtSenderEmail.Text)

            mail.Subject = "Email testowy z programu GeniuszZUA Podatki"

            mail.IsBodyHtml = True

            ' A missing podatki.txt throws and ends in the Catch branch.
            mail.Body = System.IO.File.ReadAllText("podatki.txt")
            SmtpClient.Send(mail)
            MsgBox("Wysłałem testowego maila. Sprawdź swoją skrzynkę pocztową.")
            Return True
        Catch ex As Exception
            ' Returning False leaves the form visible for corrections.
            MsgBox("Nie udało się wysłać testowego maila. Popraw ustawienia. Komunikat błędu: " & ex.Message)
            Return False
        End Try

    End Function
End Class
