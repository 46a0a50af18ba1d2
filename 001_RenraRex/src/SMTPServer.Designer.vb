<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SMTPServer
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
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtSMTPPort = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtSMTPAddress = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtSMTPPassword = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtSMTPUserName = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtSenderName = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtSenderEmail = New System.Windows.Forms.TextBox()
        Me.Guna2Button1 = New Guna.UI2.WinForms.Guna2Button()
        Me.Guna2Button5 = New Guna.UI2.WinForms.Guna2Button()
        Me.Guna2Separator1 = New Guna.UI2.WinForms.Guna2Separator()
        Me.lblInfoText = New System.Windows.Forms.Label()
        Me.Guna2Separator2 = New Guna.UI2.WinForms.Guna2Separator()
        Me.SuspendLayout()
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(661, 616)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(213, 32)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "Port serwera SMTP"
        '
        'txtSMTPPort
        '
        Me.txtSMTPPort.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSMTPPort.Location = New System.Drawing.Point(656, 653)
        Me.txtSMTPPort.Name = "txtSMTPPort"
        Me.txtSMTPPort.Size = New System.Drawing.Size(418, 39)
        Me.txtSMTPPort.TabIndex = 22
        Me.txtSMTPPort.Text = "587"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(661, 535)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(219, 32)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "Adres serwer SMTP"
        '
        'txtSMTPAddress
        '
        Me.txtSMTPAddress.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSMTPAddress.Location = New System.Drawing.Point(656, 572)
        Me.txtSMTPAddress.Name = "txtSMTPAddress"
        Me.txtSMTPAddress.Size = New System.Drawing.Size(418, 39)
        Me.txtSMTPAddress.TabIndex = 20
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(661, 454)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(214, 32)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Hasło użytkownika"
        '
        'txtSMTPPassword
        '
        Me.txtSMTPPassword.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSMTPPassword.Location = New System.Drawing.Point(656, 491)
        Me.txtSMTPPassword.Name = "txtSMTPPassword"
        Me.txtSMTPPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSMTPPassword.Size = New System.Drawing.Size(418, 39)
        Me.txtSMTPPassword.TabIndex = 18
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(209, 618)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(224, 32)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Nazwa użytkownika"
        '
        'txtSMTPUserName
        '
        Me.txtSMTPUserName.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSMTPUserName.Location = New System.Drawing.Point(204, 656)
        Me.txtSMTPUserName.Name = "txtSMTPUserName"
        Me.txtSMTPUserName.Size = New System.Drawing.Size(418, 39)
        Me.txtSMTPUserName.TabIndex = 16
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(209, 535)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(232, 32)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Nazwa wysyłającego"
        '
        'txtSenderName
        '
        Me.txtSenderName.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSenderName.Location = New System.Drawing.Point(204, 573)
        Me.txtSenderName.Name = "txtSenderName"
        Me.txtSenderName.Size = New System.Drawing.Size(418, 39)
        Me.txtSenderName.TabIndex = 14
        Me.txtSenderName.Text = "GeniuszZUA Podatki"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(209, 452)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(287, 32)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Adres email wysyłającego"
        '
        'txtSenderEmail
        '
        Me.txtSenderEmail.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSenderEmail.Location = New System.Drawing.Point(204, 490)
        Me.txtSenderEmail.Name = "txtSenderEmail"
        Me.txtSenderEmail.Size = New System.Drawing.Size(418, 39)
        Me.txtSenderEmail.TabIndex = 12
        '
        'Guna2Button1
        '
        Me.Guna2Button1.BorderRadius = 6
        Me.Guna2Button1.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2Button1.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2Button1.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2Button1.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2Button1.FillColor = System.Drawing.Color.DarkGray
        Me.Guna2Button1.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Guna2Button1.ForeColor = System.Drawing.Color.White
        Me.Guna2Button1.Location = New System.Drawing.Point(652, 802)
        Me.Guna2Button1.Name = "Guna2Button1"
        Me.Guna2Button1.Size = New System.Drawing.Size(422, 131)
        Me.Guna2Button1.TabIndex = 33
        Me.Guna2Button1.Text = "Anuluj"
        '
        'Guna2Button5
        '
        Me.Guna2Button5.BorderRadius = 6
        Me.Guna2Button5.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2Button5.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2Button5.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2Button5.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2Button5.FillColor = System.Drawing.Color.DarkGray
        Me.Guna2Button5.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Guna2Button5.ForeColor = System.Drawing.Color.White
        Me.Guna2Button5.Location = New System.Drawing.Point(189, 802)
        Me.Guna2Button5.Name = "Guna2Button5"
        Me.Guna2Button5.Size = New System.Drawing.Size(422, 131)
        Me.Guna2Button5.TabIndex = 32
        Me.Guna2Button5.Text = "Zapisz dane serwera poczty"
        '
        'Guna2Separator1
        '
        Me.Guna2Separator1.Location = New System.Drawing.Point(215, 370)
        Me.Guna2Separator1.Name = "Guna2Separator1"
        Me.Guna2Separator1.Size = New System.Drawing.Size(874, 31)
        Me.Guna2Separator1.TabIndex = 35
        '
        'lblInfoText
        '
        Me.lblInfoText.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoText.Location = New System.Drawing.Point(214, 243)
        Me.lblInfoText.Name = "lblInfoText"
        Me.lblInfoText.Size = New System.Drawing.Size(860, 124)
        Me.lblInfoText.TabIndex = 34
        Me.lblInfoText.Text = "Wpisz dane serwera poczty. Jeśli ich nie znasz - zapytaj swojego dostawcę poczty l" &
    "ub poproś Informatyka o pomoc"
        '
        'Guna2Separator2
        '
        Me.Guna2Separator2.Location = New System.Drawing.Point(200, 200)
        Me.Guna2Separator2.Name = "Guna2Separator2"
        Me.Guna2Separator2.Size = New System.Drawing.Size(874, 31)
        Me.Guna2Separator2.TabIndex = 36
        '
        'SMTPServer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Guna2Separator2)
        Me.Controls.Add(Me.Guna2Separator1)
        Me.Controls.Add(Me.lblInfoText)
        Me.Controls.Add(Me.Guna2Button1)
        Me.Controls.Add(Me.Guna2Button5)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtSMTPPort)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtSMTPAddress)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtSMTPPassword)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtSMTPUserName)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtSenderName)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtSenderEmail)
        Me.Name = "SMTPServer"
        Me.Size = New System.Drawing.Size(1701, 1185)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label12 As Label
    Friend WithEvents txtSMTPPort As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents txtSMTPAddress As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txtSMTPPassword As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtSMTPUserName As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtSenderName As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtSenderEmail As TextBox
    Friend WithEvents Guna2Button1 As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Guna2Button5 As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Guna2Separator1 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents lblInfoText As Label
    Friend WithEvents Guna2Separator2 As Guna.UI2.WinForms.Guna2Separator
End Class
