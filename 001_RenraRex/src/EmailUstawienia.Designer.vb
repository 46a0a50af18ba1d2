<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmailUstawienia
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnSMTP = New Guna.UI2.WinForms.Guna2Button()
        Me.btnSzablonZUS = New Guna.UI2.WinForms.Guna2Button()
        Me.btnSzablonPodatki = New Guna.UI2.WinForms.Guna2Button()
        Me.btnSMS = New Guna.UI2.WinForms.Guna2Button()
        Me.btnWstecz = New Guna.UI2.WinForms.Guna2Button()
        Me.SuspendLayout()
        '
        'btnSMTP
        '
        Me.btnSMTP.BorderRadius = 6
        Me.btnSMTP.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.btnSMTP.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnSMTP.ForeColor = System.Drawing.Color.White
        Me.btnSMTP.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.btnSMTP.Image = Global.RenraRex.My.Resources.Resources.email_grey_512
        Me.btnSMTP.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnSMTP.Location = New System.Drawing.Point(26, 30)
        Me.btnSMTP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSMTP.Name = "btnSMTP"
        Me.btnSMTP.Size = New System.Drawing.Size(440, 100)
        Me.btnSMTP.TabIndex = 0
        Me.btnSMTP.Text = "Serwer poczty (SMTP)"
        '
        'btnSzablonZUS
        '
        Me.btnSzablonZUS.BorderRadius = 6
        Me.btnSzablonZUS.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.btnSzablonZUS.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnSzablonZUS.ForeColor = System.Drawing.Color.White
        Me.btnSzablonZUS.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.btnSzablonZUS.Image = Global.RenraRex.My.Resources.Resources.email_sign_grey_512
        Me.btnSzablonZUS.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnSzablonZUS.Location = New System.Drawing.Point(26, 150)
        Me.btnSzablonZUS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSzablonZUS.Name = "btnSzablonZUS"
        Me.btnSzablonZUS.Size = New System.Drawing.Size(440, 100)
        Me.btnSzablonZUS.TabIndex = 1
        Me.btnSzablonZUS.Text = "Szablon e-maila ZUS"
        '
        'btnSzablonPodatki
        '
        Me.btnSzablonPodatki.BorderRadius = 6
        Me.btnSzablonPodatki.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.btnSzablonPodatki.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnSzablonPodatki.ForeColor = System.Drawing.Color.White
        Me.btnSzablonPodatki.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.btnSzablonPodatki.Image = Global.RenraRex.My.Resources.Resources.email_sign_grey_512
        Me.btnSzablonPodatki.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnSzablonPodatki.Location = New System.Drawing.Point(26, 270)
        Me.btnSzablonPodatki.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSzablonPodatki.Name = "btnSzablonPodatki"
        Me.btnSzablonPodatki.Size = New System.Drawing.Size(440, 100)
        Me.btnSzablonPodatki.TabIndex = 2
        Me.btnSzablonPodatki.Text = "Szablon e-maila podatki"
        '
        'btnSMS
        '
        Me.btnSMS.BorderRadius = 6
        Me.btnSMS.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.btnSMS.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnSMS.ForeColor = System.Drawing.Color.White
        Me.btnSMS.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.btnSMS.Image = Global.RenraRex.My.Resources.Resources.sms_grey_512
        Me.btnSMS.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnSMS.Location = New System.Drawing.Point(26, 390)
        Me.btnSMS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSMS.Name = "btnSMS"
        Me.btnSMS.Size = New System.Drawing.Size(440, 100)
        Me.btnSMS.TabIndex = 3
        Me.btnSMS.Text = "Bramka SMS"
        '
        'btnWstecz
        '
        Me.btnWstecz.BorderRadius = 6
        Me.btnWstecz.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.btnWstecz.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnWstecz.ForeColor = System.Drawing.Color.White
        Me.btnWstecz.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.btnWstecz.Image = Global.RenraRex.My.Resources.Resources.back_gray_512
        Me.btnWstecz.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnWstecz.Location = New System.Drawing.Point(26, 510)
        Me.btnWstecz.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnWstecz.Name = "btnWstecz"
        Me.btnWstecz.Size = New System.Drawing.Size(440, 100)
        Me.btnWstecz.TabIndex = 4
        Me.btnWstecz.Text = "Wstecz"
        '
        'EmailUstawienia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Controls.Add(Me.btnSMTP)
        Me.Controls.Add(Me.btnSzablonZUS)
        Me.Controls.Add(Me.btnSzablonPodatki)
        Me.Controls.Add(Me.btnSMS)
        Me.Controls.Add(Me.btnWstecz)
        Me.Name = "EmailUstawienia"
        Me.Size = New System.Drawing.Size(492, 1333)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnSMTP As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnSzablonZUS As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnSzablonPodatki As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnSMS As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnWstecz As Guna.UI2.WinForms.Guna2Button
End Class
