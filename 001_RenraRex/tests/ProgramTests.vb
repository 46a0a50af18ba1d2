Imports RenraRex

' The window tests share the program's forms and settings: they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class ProgramTests

    ''' <summary>
    ''' Runs a test on a UI thread of its own with that thread's Form1 from My.Forms, shown as the
    ''' program shows it (Form1_Load runs).
    ''' </summary>
    Private Shared Sub WithForm1(test As Action(Of Form1))
        Dim failure As Exception = Nothing
        Dim ui As New Threading.Thread(
            Sub()
                Try
                    Dim f = Global.RenraRex.My.MyProject.Forms.Form1
                    ClosingMessages(AddressOf f.Show)
                    Application.DoEvents()
                    test(f)
                    f.Dispose()
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub)
        ui.SetApartmentState(Threading.ApartmentState.STA)
        ui.Start()
        ui.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.ToString())
    End Sub

    ''' <summary>
    ''' Runs an action and closes the message boxes it opens; returns how many were closed.
    ''' </summary>
    Private Shared Function ClosingMessages(action As Action) As Integer
        Dim closed = 0
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   For Each box In Application.OpenForms.OfType(Of Form)().Where(Function(w) w.Modal).ToList()
                                       box.Close()
                                       closed += 1
                                   Next
                               End Sub
        timer.Start()
        action()
        timer.Dispose()
        Return closed
    End Function

    Private Shared Function ClickClosingMessages(button As Button) As Integer
        Return ClosingMessages(AddressOf button.PerformClick)
    End Function

    <Fact>
    Public Sub Form1_FromMyForms_Shows()
        WithForm1(Sub(f)
                      Assert.True(f.Visible)
                      Assert.StartsWith("ver: ", f.lblVer.Text)
                  End Sub)
    End Sub

    <Fact>
    Public Sub Konfiguracja_ShowsMenu_AndMenuButtonBringsItsScreenToFront()
        WithForm1(Sub(f)
                      f.btnKonfiguracja.PerformClick()
                      Assert.True(f.Panel_drugi.Visible)
                      Assert.True(f.Ustawienia1.Visible)
                      Assert.Equal(0, f.Panel_drugi.Controls.GetChildIndex(f.Ustawienia1))

                      f.Ustawienia1.btnBazaDanych.PerformClick()
                      Assert.True(f.SystemDatabaseCreate1.Visible)
                      Assert.Equal(0, f.Panel_fill.Controls.GetChildIndex(f.SystemDatabaseCreate1))
                  End Sub)
    End Sub

    <Fact>
    Public Sub Bell_BeforeConfiguration_StaysUnticked()
        WithForm1(Sub(f)
                      f.CheckSystemControl1.chkBazaGlowna.Checked = False
                      Assert.Equal(1, ClickClosingMessages(f.btnBell))
                      Assert.False(f.btnBell.Checked)
                  End Sub)
    End Sub
End Class
