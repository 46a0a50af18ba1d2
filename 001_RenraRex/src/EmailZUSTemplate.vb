' Saves the HTML text from the rich text box into the type-1 setting row, then hides the form.
Imports System.Data.OleDb

Public Class EmailZUSTemplate

    Private Sub Guna2Button5_Click(sender As Object, e As EventArgs) Handles Guna2Button5.Click
        Dim SQL As String

        SQL = "Update GeniuszZUAPodatki.[dbo].[Ustawienia] 
            set ust_wartosc = ? where ust_typ=1"

        Dim c As New OleDbCommand(SQL, Form1.conn)
        ' OleDb binds parameters by position, so this value fills the single "?" placeholder.
        c.Parameters.AddWithValue("?", rtbHTMLemailZUS.Text)

        c.ExecuteNonQuery()
        Me.Visible = False

    End Sub
End Class
