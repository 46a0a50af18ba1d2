''' <summary>
''' The accounting-databases submenu of the configuration menu: ERP SQL servers, Buchalter and
''' RAKS. Each screen's list is filled when it opens.
''' </summary>
Public Class AccountingDatabases

    Private Sub btnSQL_Click(sender As Object, e As EventArgs) Handles btnSQL.Click
        If Ustawienia.PokazEkran(Form1.DbOptima1) Then Form1.Show_SQL_database()
    End Sub

    Private Sub btnBuchalter_Click(sender As Object, e As EventArgs) Handles btnBuchalter.Click
        If Ustawienia.PokazEkran(Form1.Buchalter1) Then Form1.show_buch_database()
    End Sub

    Private Sub btnRAKS_Click(sender As Object, e As EventArgs) Handles btnRAKS.Click
        If Ustawienia.PokazEkran(Form1.Raks1) Then Form1.show_RAKS_database()
    End Sub

    Private Sub btnWstecz_Click(sender As Object, e As EventArgs) Handles btnWstecz.Click
        Visible = False
        Ustawienia.PokazMenu(Form1.Ustawienia1)
    End Sub
End Class
