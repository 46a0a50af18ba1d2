Imports System.Data.OleDb

''' <summary>
''' The e-mail submenu of the configuration menu: SMTP server, the two e-mail templates and the
''' SMS gateway.
''' </summary>
Public Class EmailUstawienia

    ''' <summary>
    ''' Loads the stored template (Ustawienia row of the given ust_typ) into the editor and the
    ''' preview of its screen.
    ''' </summary>
    Private Sub PokazSzablon(typ As Integer, rtb As RichTextBox, podglad As Microsoft.Web.WebView2.WinForms.WebView2)
        Try
            Dim c As New OleDbCommand("select ust_wartosc from Ustawienia where ust_typ = ?", Form1.conn)
            c.Parameters.AddWithValue("?", typ)
            Dim reader As OleDbDataReader = c.ExecuteReader()
            rtb.Text = If(reader.Read(), reader(0).ToString, "")
            reader.Close()
            podglad.NavigateToString(rtb.Text)
        Catch ex As Exception
            MsgBox("Wystąpił błąd: " & ex.Message)
        End Try
    End Sub

    Private Sub btnSMTP_Click(sender As Object, e As EventArgs) Handles btnSMTP.Click
        Ustawienia.PokazEkran(Form1.SmtpServer1)
    End Sub

    Private Sub btnSzablonZUS_Click(sender As Object, e As EventArgs) Handles btnSzablonZUS.Click
        If Ustawienia.PokazEkran(Form1.EmailZUSTemplate1) Then
            PokazSzablon(1, Form1.EmailZUSTemplate1.rtbHTMLemailZUS, Form1.EmailZUSTemplate1.WebViewZUS)
        End If
    End Sub

    Private Sub btnSzablonPodatki_Click(sender As Object, e As EventArgs) Handles btnSzablonPodatki.Click
        If Ustawienia.PokazEkran(Form1.EmailPODATKITemplate1) Then
            PokazSzablon(2, Form1.EmailPODATKITemplate1.rtbHTMLemailPODATKI, Form1.EmailPODATKITemplate1.WebViewPODATKI)
        End If
    End Sub

    Private Sub btnSMS_Click(sender As Object, e As EventArgs) Handles btnSMS.Click
        Ustawienia.PokazEkran(Form1.SmsSettings1)
    End Sub

    Private Sub btnWstecz_Click(sender As Object, e As EventArgs) Handles btnWstecz.Click
        Visible = False
        Ustawienia.PokazMenu(Form1.Ustawienia1)
    End Sub
End Class
