''' <summary>
''' Runs the licensing form. On load it shows the hardware ID and whether an update is available,
''' and its three buttons start a trial, activate a license, or download and launch an updater.
''' Activation results come back as strings that are compared against exact literals. Each outcome
''' writes a Polish message into txtLicenseAnswer, green on success and red on failure. Success also
''' ticks chkLicencja on Form1's CheckSystemControl1, and the trial and hardware-ID paths call
''' Form1.TLLInitialCheck first.
''' </summary>
Public Class Licencjonowanie
    Private Sub Licencjonowanie_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtHardwareID.Text = tlli.GetActualHardwareID()
        If Updater.IsUpdateAvailable() Then
            lblNewVersion.Text = "Dostępna jest nowa wersja programu."
        Else
            lblNewVersion.Text = "Posiadana wersja programu jest aktualna"
        End If
    End Sub
    Private Sub btnGetDEMO_Click(sender As Object, e As EventArgs) Handles btnGetDEMO.Click
        Me.Cursor = Cursors.WaitCursor
        Dim rv As String
        rv = tlli.ActivateTrial("")
        ' Only the exact string "OK" counts as success. Any result beginning with "error" is
        ' treated as a connection failure, and every other result is reported as an exhausted
        ' trial.
        If rv = "OK" Then
            Form1.TLLInitialCheck()
            txtLicenseAnswer.Text = "Otrzymujesz licencję TRIAL (DEMO) ważną przez 10 dni. Po tym czasie by móc korzystać z programu należy nabyć licencję"
            txtLicenseAnswer.ForeColor = System.Drawing.Color.Green
            Form1.CheckSystemControl1.chkLicencja.Checked = True
        ElseIf Mid(rv, 1, 5) = "error" Then
            txtLicenseAnswer.Text = "Nie można połączyć się z serwerem licencyjnym. Spróbuj ponownie za chwilę. Jeśli problem będzie się powtarzał, skontaktuj się producentem aplikacji"
            txtLicenseAnswer.ForeColor = System.Drawing.Color.Red
        Else
            txtLicenseAnswer.Text = "Wykorzystałeś maksymalny okres używania wersji DEMO. Aby dalej korzystać z programu musisz kupić licencję"
            txtLicenseAnswer.ForeColor = System.Drawing.Color.Red
        End If
        Me.Cursor = Cursors.Default

    End Sub
    Private Sub btnRegister_Click(sender As Object, e As EventArgs) Handles btnRegister.Click
        Try
            Dim rv As String
            ' Activation by hardware ID is tried first; the typed key is read only if that does
            ' not return "OK".
            rv = tlli.ActivateHWID()
            If rv = "OK" Then
                Form1.TLLInitialCheck()
                txtLicenseAnswer.Text = "Licencja została aktywowana."
                txtLicenseAnswer.ForeColor = System.Drawing.Color.Green
                Form1.CheckSystemControl1.chkLicencja.Checked = True
            Else
                ' Unlike the hardware ID path, success here does not call Form1.TLLInitialCheck.
                rv = tlli.ActivateSerial(txtSerial.Text, "", "", "")
                If rv = "OK" Then
                    txtLicenseAnswer.Text = "Licencja została aktywowana."
                    txtLicenseAnswer.ForeColor = System.Drawing.Color.Green
                    Form1.CheckSystemControl1.chkLicencja.Checked = True
                Else
                    ' Messages are matched as whole strings, so the same network error naming
                    ' another host, or any other wording, falls through to the Else and is shown
                    ' unchanged.
                    If rv = "Enter serial number please." Then
                        txtLicenseAnswer.Text = "Wprowadź klucz programu."
                        txtLicenseAnswer.ForeColor = System.Drawing.Color.Red
                    ElseIf rv = "error|Nie można rozpoznać nazwy zdalnej: 'licensing.nordalor.biz.pl'" Then
                        txtLicenseAnswer.Text = "Nie można połączyć się serwerem licencyjnym. Sprawdź czy masz połączenie z Internetem."
                        txtLicenseAnswer.ForeColor = System.Drawing.Color.Red
                    Else
                        ' ForeColor is not set here, so the raw text keeps whatever color the box
                        ' had last.
                        txtLicenseAnswer.Text = rv
                    End If
                End If
            End If
        Catch ex As Exception
            ' Exceptions appear in a message box, not in txtLicenseAnswer.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnAktualizuj_Click(sender As Object, e As EventArgs) Handles btnAktualizuj.Click
        ' Availability is checked again on click, so nothing is downloaded when the version is
        ' current.
        If Updater.IsUpdateAvailable() = True Then
            Updater.DownloadUpdater()
            Updater.StartUpdater(False)
        End If
    End Sub
End Class
