Public Class MainMessagesSentList
    ''' <summary>
    ''' Hands control straight to Form1.ShowPowiadomieniaList and changes nothing on this form
    ''' itself.
    ''' </summary>
    Private Sub Guna2Button3_Click(sender As Object, e As EventArgs) Handles Guna2Button3.Click

        Form1.ShowPowiadomieniaList()

    End Sub

    Private Sub dgvListaPowiadomienia_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvListaPowiadomienia.CellContentClick

        Dim grid As DataGridView = CType(sender, DataGridView)
        ' GetTempFileName creates an empty .tmp file, deleted again at once; this name is turned
        ' into .html, e.g. tmp5F3.tmp.html becomes tmp5F3.html.
        Dim tplik As String = System.IO.Path.GetTempFileName
        System.IO.File.Delete(tplik)
        Dim tplikhtml As String = Replace(tplik + ".html", ".tmp", "", 1, -1, vbBinaryCompare)


        ' Only clicks on a button column open the viewer; header clicks have RowIndex -1 and are
        ' ignored, though the temp file name was still made.
        If (TypeOf grid.Columns(e.ColumnIndex) Is DataGridViewButtonColumn AndAlso e.RowIndex >= 0) Then
            Try
                ' Clears any file already at that name; a failure, such as the file not existing,
                ' is swallowed.
                My.Computer.FileSystem.DeleteFile(tplikhtml)
            Catch
            End Try

            ' The writer appends, so the delete above keeps the file to this row's content only.
            Dim writer As System.IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(tplikhtml, True)
            ' Column 10's value is written unchanged as the page's HTML.
            writer.WriteLine(dgvListaPowiadomienia.Rows(e.RowIndex).Cells(10).Value)
            writer.Close()

            WebView21.Source = New Uri(tplikhtml)
            WebView21.Visible = True
            btnWebBrowserClose.Visible = True
            ' The grid is hidden while the viewer shows; btnWebBrowserClose_Click restores it.
            dgvListaPowiadomienia.Visible = False

        End If

    End Sub

    Private Sub btnWebBrowserClose_Click(sender As Object, e As EventArgs) Handles btnWebBrowserClose.Click

        WebView21.Visible = False
        btnWebBrowserClose.Visible = False
        dgvListaPowiadomienia.Visible = True


    End Sub

    Private Sub chkEmail_Click(sender As Object, e As EventArgs) Handles chkEmail.Click
        '1.0.0.7 - odfiltrowywanie powiadomien

        Form1.ShowPowiadomieniaList()

    End Sub

    ''' <summary>
    ''' Each click, checking or unchecking, makes the same call as chkEmail_Click.
    ''' </summary>
    Private Sub chkSMS_Click(sender As Object, e As EventArgs) Handles chkSMS.Click
        '1.0.0.7 - odfiltrowywanie powiadomien

        Form1.ShowPowiadomieniaList()

    End Sub
End Class
