' Shows a stored invoice, looked up by the ID in txtKsefID, as HTML in a WebView2 control, and
' prints it by sending Ctrl+P to that view. Callers fill txtKsefID before calling show_invoice,
' which reads the invoice XML and description through the shared Form1 connection. Window state,
' location and size are saved to settings on close and restored on load.
Imports Ksef.Invoices.XmlTransformers
Imports Ksef.Invoices.XmlTransformers.Exceptions

Public Class Wizualizacja

    Private Sub Guna2Button1_Click(sender As Object, e As EventArgs) Handles Guna2Button1.Click
        txtKsefID.Text = ""
        Clipboard.Clear()
        Me.Hide()
    End Sub

    Private Sub Guna2Button2_Click(sender As Object, e As EventArgs) Handles Guna2Button2.Click
        wvInvoice.Focus()
        ' SendKeys goes to the focused control, so the view is focused first.
        SendKeys.Send("^p")
    End Sub

    Private Sub Wizualizacja_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If My.Settings.HasSetDefaults Then
            Me.WindowState = My.Settings.WindowState
            Me.Location = My.Settings.Location
            Me.Size = My.Settings.Size
        End If
    End Sub

    Private Sub Wizualizacja_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        txtKsefID.Text = ""
        Clipboard.Clear()
        My.Settings.WindowState = Me.WindowState
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.Location = Me.Location
            My.Settings.Size = Me.Size
        Else
            My.Settings.Location = Me.RestoreBounds.Location
            My.Settings.Size = Me.RestoreBounds.Size
        End If
        ' Load applies saved values only after this flag has been set by a first close.
        My.Settings.HasSetDefaults = True
        My.Settings.Save()
    End Sub


    Public Async Sub show_invoice()
        Dim query As String = "select inv_xml, inv_description from invoices where inv_ksef_id = ?"
        Dim cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand(query, Form1.conn)
        ' OleDb binds "?" placeholders by position, so the order in which parameters are added
        ' matters.
        cmd.Parameters.AddWithValue("?", txtKsefID.Text)
        Dim Reader As OleDb.OleDbDataReader = cmd.ExecuteReader()
        If Reader.HasRows Then
            ' Only the first matching row is shown.
            Reader.Read()

            Dim xml_inv = Reader(0)
            Dim xml_description = Reader(1)
            Dim KsefId As String = txtKsefID.Text

            Try
                Dim transform = XmlToHtmlTransformer.Transform(CStr(xml_inv), KsefId, CStr(xml_description))

                ' The WebView2 core must be initialized before NavigateToString can be used.
                Await wvInvoice.EnsureCoreWebView2Async()

                wvInvoice.NavigateToString(transform)

            Catch ex As InvalidInvoiceXmlException
                MsgBox("Wskazany XML jest nieprawidłowy")
            Catch ex As InvoiceVersionNotSupportedException
                MsgBox("Wersja XML faktury nie jest wspierana")
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End If
        Reader.Close()
        cmd.Dispose()

    End Sub
End Class
