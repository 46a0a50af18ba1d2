''' <summary>
''' The configuration menu in Panel_drugi. Each button shows its screen docked in Panel_fill, as
''' the wizard buttons of Form1 do; the e-mail and accounting-database buttons open submenus.
''' </summary>
Public Class Ustawienia

    ''' <summary>
    ''' Brings a configuration screen to the front of Panel_fill. Screens that work on the main
    ''' database open only once it is configured.
    ''' </summary>
    Friend Shared Function PokazEkran(ekran As Control, Optional wymagaBazy As Boolean = True) As Boolean
        If wymagaBazy AndAlso Not Form1.CheckSystemControl1.chkBazaGlowna.Checked Then
            MsgBox("Najpierw utwórz bazę danych programu")
            Return False
        End If
        Form1.Panel_fill.Visible = True
        ekran.Dock = DockStyle.Fill
        ekran.BringToFront()
        ekran.Visible = True
        Return True
    End Function

    ''' <summary>
    ''' Shows a submenu in Panel_drugi in place of this menu.
    ''' </summary>
    Friend Shared Sub PokazMenu(menu As Control)
        menu.Visible = True
        menu.BringToFront()
    End Sub

    Private Sub btnBazaDanych_Click(sender As Object, e As EventArgs) Handles btnBazaDanych.Click
        PokazEkran(Form1.SystemDatabaseCreate1, False)
    End Sub

    Private Sub btnEmail_Click(sender As Object, e As EventArgs) Handles btnEmail.Click
        PokazMenu(Form1.EmailUstawienia1)
    End Sub

    Private Sub btnBazyKsiegowe_Click(sender As Object, e As EventArgs) Handles btnBazyKsiegowe.Click
        PokazMenu(Form1.AccountingDatabases1)
    End Sub

    Private Sub btnPlatnik_Click(sender As Object, e As EventArgs) Handles btnPlatnik.Click
        If PokazEkran(Form1.CheckPlatnikDatabase1) Then Form1.Show_Platnik_Databases()
    End Sub

    Private Sub btnFirmy_Click(sender As Object, e As EventArgs) Handles btnFirmy.Click
        If PokazEkran(Form1.Kontrahenci1) Then Form1.ShowFirmList()
    End Sub

    Private Sub btnLicencja_Click(sender As Object, e As EventArgs) Handles btnLicencja.Click
        PokazEkran(Form1.Licencjonowanie1, False)
    End Sub
End Class
