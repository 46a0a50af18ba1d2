Imports System.Data.OleDb

''' <summary>
''' Editor of the tax e-mail template, the twin of EmailZUSTemplate: the text is kept in the
''' Ustawienia row with ust_typ 2.
''' </summary>
Public Class emailPODATKITemplate

    Private Sub Guna2Button5_Click(sender As Object, e As EventArgs) Handles Guna2Button5.Click
        Dim SQL As String

        SQL = "Update GeniuszZUAPodatki.[dbo].[Ustawienia] 
            set ust_wartosc = ? where ust_typ=2"

        Dim c As New OleDbCommand(SQL, Form1.conn)
        ' OleDb matches parameters by position, not by name.
        c.Parameters.AddWithValue("?", rtbHTMLemailPODATKI.Text)

        c.ExecuteNonQuery()
        Me.Visible = False

    End Sub
End Class
