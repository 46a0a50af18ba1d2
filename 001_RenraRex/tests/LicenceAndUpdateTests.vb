Imports RenraRex

' The licence screen against the licensing stand-in (it always refuses) and the update check against
' the vendor update stand-in of stubs/ (its version file holds 3 unless a test changes it).
Partial Public Class ProgramTests

    Private Shared ReadOnly VendorDir As String = If(Environment.GetEnvironmentVariable("STUBS_DATA"), "/var/lib/renrarex-stubs") & "/vendor/"

    ' Opens the licence screen from the configuration menu, as the user does.
    Private Shared Function LicenceScreen(f As Form1) As Licencjonowanie
        f.btnKonfiguracja.PerformClick()
        f.Ustawienia1.btnLicencja.PerformClick()
        Application.DoEvents()
        Return f.Licencjonowanie1
    End Function

    <Fact>
    Public Sub Licence_DemoAndRegister_AreRefused_AndBellRefusesToSend()
        WithForm1(Sub(f)
                      ' The check at start leaves the licence unticked.
                      Assert.False(f.CheckSystemControl1.chkLicencja.Checked)
                      ' No licences are counted at start, and MAX_NUMBER_OF_FIRMS is still 0 after
                      ' both refusals below.
                      Assert.Equal("Liczba licencji: 0", f.Licencjonowanie1.lblNumberOfLic.Text)
                      Dim l = LicenceScreen(f)
                      Assert.Equal(f.HWID, l.txtHardwareID.Text)
                      l.btnGetDEMO.PerformClick()
                      Assert.StartsWith("Wykorzystałeś maksymalny okres", l.txtLicenseAnswer.Text)
                      ' An empty key gets the prompt text, while a non-empty key gets a reply
                      ' beginning 'error|'.
                      l.txtSerial.Text = ""
                      l.btnRegister.PerformClick()
                      Assert.Equal("Wprowadź klucz programu.", l.txtLicenseAnswer.Text)
                      l.txtSerial.Text = "AAAA-BBBB-CCCC"
                      l.btnRegister.PerformClick()
                      Assert.StartsWith("error|", l.txtLicenseAnswer.Text)
                      Assert.False(f.CheckSystemControl1.chkLicencja.Checked)
                      Assert.Equal(0, f.MAX_NUMBER_OF_FIRMS)

                      ' With the main database and e-mail ticked but the licence not, clicking the
                      ' bell shows one message and leaves it unticked.
                      f.CheckSystemControl1.chkBazaGlowna.Checked = True
                      f.CheckSystemControl1.chkEmail.Checked = True
                      Assert.Equal(1, ClickClosingMessages(f.btnBell))
                      Assert.False(f.btnBell.Checked)
                  End Sub)
    End Sub

    <Fact>
    Public Sub Update_NewerVersionOnServer_ShowsUpdate_AndDownloadsUpdater()
        ' saved is where the downloaded updater should land; it is deleted first, so the byte
        ' comparison below can't pass on a file from an earlier run.
        Dim saved = TLLAPI.Paths.TemporaryUpdateDirectoryPath & "updater.exe"
        IO.File.Delete(saved)
        ' The server now reports 4, and the update button is expected to be visible as soon as the
        ' window opens.
        IO.File.WriteAllText(VendorDir & "version.txt", "4")
        Try
            WithForm1(Sub(f)
                          Assert.True(f.btnUpdate.Visible)
                          Assert.Equal(4, Updater.GetLatestVersionNumber())
                          Assert.Equal("Dostępna jest nowa wersja programu.", LicenceScreen(f).lblNewVersion.Text)
                          Assert.True(Updater.DownloadUpdater())
                      End Sub)
            Assert.Equal(IO.File.ReadAllBytes(VendorDir & "updater.exe"), IO.File.ReadAllBytes(saved))
        Finally
            IO.File.WriteAllText(VendorDir & "version.txt", "3")
        End Try
    End Sub

    <Fact>
    Public Sub Update_ServerUnreachable_SaysCurrent()
        ' Every request goes through a proxy on a closed port.
        Dim proxy = Net.WebRequest.DefaultWebProxy
        ' Port 9 on the local host is closed, so every request fails. GetLatestVersionNumber then
        ' returns -1, the screen reports the current version and the download returns False.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:9")
        Try
            WithForm1(Sub(f)
                          Assert.False(f.btnUpdate.Visible)
                          Assert.Equal(-1, Updater.GetLatestVersionNumber())
                          Assert.Equal("Posiadana wersja programu jest aktualna", LicenceScreen(f).lblNewVersion.Text)
                          Assert.False(Updater.DownloadUpdater())
                          Assert.NotEmpty(Updater.LastExceptionDescription)
                      End Sub)
        Finally
            Net.WebRequest.DefaultWebProxy = proxy
        End Try
    End Sub

    <Fact>
    Public Sub MinimiseToTray_HidesWindow_DoubleClickOnIconRestoresIt()
        WithForm1(Sub(f)
                      f.btnMinimiseToTray.PerformClick()
                      Assert.False(f.Visible)
                      Assert.True(f.NotifyIcon1.Visible)
                      ' The handler is private, so reflection calls it with a left-button event of
                      ' two clicks.
                      GetType(Form1).GetMethod("NotifyIcon1_MouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
                          .Invoke(f, {f.NotifyIcon1, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)})
                      Assert.True(f.Visible)
                      Assert.False(f.NotifyIcon1.Visible)
                  End Sub)
    End Sub
End Class
