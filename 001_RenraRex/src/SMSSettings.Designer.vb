<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SMSSettings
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
        Guna2HtmlLabel2 = New Guna.UI2.WinForms.Guna2HtmlLabel()
        Guna2HtmlLabel1 = New Guna.UI2.WinForms.Guna2HtmlLabel()
        Guna2Separator1 = New Guna.UI2.WinForms.Guna2Separator()
        Guna2Separator3 = New Guna.UI2.WinForms.Guna2Separator()
        lblInfoText = New Label()
        Guna2Button1 = New Guna.UI2.WinForms.Guna2Button()
        Guna2Button5 = New Guna.UI2.WinForms.Guna2Button()
        txtToken = New TextBox()
        Label14 = New Label()
        Label15 = New Label()
        txtSzablonSMS = New TextBox()
        txtNadawca = New TextBox()
        Label16 = New Label()
        SuspendLayout()
        ' 
        ' Guna2HtmlLabel2
        ' 
        Guna2HtmlLabel2.BackColor = Color.Transparent
        Guna2HtmlLabel2.Location = New Point(298, 423)
        Guna2HtmlLabel2.Name = "Guna2HtmlLabel2"
        Guna2HtmlLabel2.Size = New Size(214, 27)
        Guna2HtmlLabel2.TabIndex = 77
        Guna2HtmlLabel2.Text = "<a href=""https://ssl.smsapi.pl/sms_settings/sendernames"">Konfiguracja nadawcy</a>"
        ' 
        ' Guna2HtmlLabel1
        ' 
        Guna2HtmlLabel1.BackColor = Color.Transparent
        Guna2HtmlLabel1.Location = New Point(298, 390)
        Guna2HtmlLabel1.Name = "Guna2HtmlLabel1"
        Guna2HtmlLabel1.Size = New Size(194, 27)
        Guna2HtmlLabel1.TabIndex = 76
        Guna2HtmlLabel1.Text = "<a href=""https://ssl.smsapi.pl/react/oauth/manage"">Konfiguracja tokena</a>"
        ' 
        ' Guna2Separator1
        ' 
        Guna2Separator1.Location = New Point(298, 277)
        Guna2Separator1.Name = "Guna2Separator1"
        Guna2Separator1.Size = New Size(952, 29)
        Guna2Separator1.TabIndex = 75
        ' 
        ' Guna2Separator3
        ' 
        Guna2Separator3.Location = New Point(298, 443)
        Guna2Separator3.Name = "Guna2Separator3"
        Guna2Separator3.Size = New Size(952, 29)
        Guna2Separator3.TabIndex = 74
        ' 
        ' lblInfoText
        ' 
        lblInfoText.Font = New Font("Segoe UI", 11F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblInfoText.Location = New Point(291, 320)
        lblInfoText.Name = "lblInfoText"
        lblInfoText.Size = New Size(959, 67)
        lblInfoText.TabIndex = 73
        lblInfoText.Text = "Wpisz dane bramki. Konfigurację wykonasz na stronach SMSAPI"
        ' 
        ' Guna2Button1
        ' 
        Guna2Button1.BorderRadius = 6
        Guna2Button1.DisabledState.BorderColor = Color.DarkGray
        Guna2Button1.DisabledState.CustomBorderColor = Color.DarkGray
        Guna2Button1.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        Guna2Button1.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        Guna2Button1.FillColor = Color.DarkGray
        Guna2Button1.Font = New Font("Segoe UI", 10F, FontStyle.Bold)
        Guna2Button1.ForeColor = Color.White
        Guna2Button1.Location = New Point(794, 786)
        Guna2Button1.Margin = New Padding(3, 4, 3, 4)
        Guna2Button1.Name = "Guna2Button1"
        Guna2Button1.Size = New Size(422, 131)
        Guna2Button1.TabIndex = 72
        Guna2Button1.Text = "Anuluj"
        ' 
        ' Guna2Button5
        ' 
        Guna2Button5.BorderRadius = 6
        Guna2Button5.DisabledState.BorderColor = Color.DarkGray
        Guna2Button5.DisabledState.CustomBorderColor = Color.DarkGray
        Guna2Button5.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        Guna2Button5.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        Guna2Button5.FillColor = Color.DarkGray
        Guna2Button5.Font = New Font("Segoe UI", 10F, FontStyle.Bold)
        Guna2Button5.ForeColor = Color.White
        Guna2Button5.Location = New Point(298, 786)
        Guna2Button5.Margin = New Padding(3, 4, 3, 4)
        Guna2Button5.Name = "Guna2Button5"
        Guna2Button5.Size = New Size(422, 131)
        Guna2Button5.TabIndex = 71
        Guna2Button5.Text = "Zapisz dane bramki SMS"
        ' 
        ' txtToken
        ' 
        txtToken.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtToken.Location = New Point(298, 544)
        txtToken.Margin = New Padding(3, 4, 3, 4)
        txtToken.Name = "txtToken"
        txtToken.PasswordChar = "*"c
        txtToken.Size = New Size(622, 39)
        txtToken.TabIndex = 65
        ' 
        ' Label14
        ' 
        Label14.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label14.Location = New Point(298, 492)
        Label14.Name = "Label14"
        Label14.Size = New Size(300, 36)
        Label14.TabIndex = 66
        Label14.Text = "Token:"
        ' 
        ' Label15
        ' 
        Label15.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label15.Location = New Point(926, 492)
        Label15.Name = "Label15"
        Label15.Size = New Size(290, 36)
        Label15.TabIndex = 70
        Label15.Text = "Nadawca:"
        ' 
        ' txtSzablonSMS
        ' 
        txtSzablonSMS.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtSzablonSMS.Location = New Point(298, 650)
        txtSzablonSMS.Margin = New Padding(3, 4, 3, 4)
        txtSzablonSMS.Multiline = True
        txtSzablonSMS.Name = "txtSzablonSMS"
        txtSzablonSMS.Size = New Size(918, 87)
        txtSzablonSMS.TabIndex = 67
        ' 
        ' txtNadawca
        ' 
        txtNadawca.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtNadawca.Location = New Point(926, 544)
        txtNadawca.Margin = New Padding(3, 4, 3, 4)
        txtNadawca.Name = "txtNadawca"
        txtNadawca.Size = New Size(290, 39)
        txtNadawca.TabIndex = 69
        ' 
        ' Label16
        ' 
        Label16.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label16.Location = New Point(298, 599)
        Label16.Name = "Label16"
        Label16.Size = New Size(453, 36)
        Label16.TabIndex = 68
        Label16.Text = "Szablon powiadomienia:"
        ' 
        ' SMSSettings
        ' 
        AutoScaleDimensions = New SizeF(12F, 25F)
        AutoScaleMode = AutoScaleMode.Font
        Controls.Add(Guna2HtmlLabel2)
        Controls.Add(Guna2HtmlLabel1)
        Controls.Add(Guna2Separator1)
        Controls.Add(Guna2Separator3)
        Controls.Add(lblInfoText)
        Controls.Add(Guna2Button1)
        Controls.Add(Guna2Button5)
        Controls.Add(txtToken)
        Controls.Add(Label14)
        Controls.Add(Label15)
        Controls.Add(txtSzablonSMS)
        Controls.Add(txtNadawca)
        Controls.Add(Label16)
        Name = "SMSSettings"
        Size = New Size(1540, 1162)
        ResumeLayout(False)
        PerformLayout()
    End Sub
    Friend WithEvents Guna2HtmlLabel2 As Guna.UI2.WinForms.Guna2HtmlLabel
    Friend WithEvents Guna2HtmlLabel1 As Guna.UI2.WinForms.Guna2HtmlLabel
    Friend WithEvents Guna2Separator1 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents Guna2Separator3 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents lblInfoText As Label
    Friend WithEvents Guna2Button1 As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Guna2Button5 As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents txtToken As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents txtSzablonSMS As TextBox
    Friend WithEvents txtNadawca As TextBox
    Friend WithEvents Label16 As Label
End Class
