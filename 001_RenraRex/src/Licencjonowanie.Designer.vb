<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Licencjonowanie
    Inherits System.Windows.Forms.UserControl

    'Control overrides dispose to clean up the component list.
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

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Component Designer
    ' It can be modified using the Component Designer.  Do not modify it
    ' using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtSerial = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtLicenseAnswer = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtHardwareID = New System.Windows.Forms.TextBox()
        Me.txtExpiryDate = New System.Windows.Forms.Label()
        Me.txtLicenseOwner = New System.Windows.Forms.Label()
        Me.btnGetDEMO = New Guna.UI2.WinForms.Guna2Button()
        Me.btnRegister = New Guna.UI2.WinForms.Guna2Button()
        Me.Guna2Separator1 = New Guna.UI2.WinForms.Guna2Separator()
        Me.Guna2Separator3 = New Guna.UI2.WinForms.Guna2Separator()
        Me.lblInfoText = New System.Windows.Forms.Label()
        Me.btnAktualizuj = New Guna.UI2.WinForms.Guna2Button()
        Me.lblNewVersion = New System.Windows.Forms.Label()
        Me.lblNumberOfLic = New System.Windows.Forms.Label()
        Me.WebView21 = New Microsoft.Web.WebView2.WinForms.WebView2()
        CType(Me.WebView21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtSerial
        '
        Me.txtSerial.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtSerial.Location = New System.Drawing.Point(280, 239)
        Me.txtSerial.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtSerial.Name = "txtSerial"
        Me.txtSerial.Size = New System.Drawing.Size(252, 25)
        Me.txtSerial.TabIndex = 21
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(162, 237)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(121, 24)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Klucz programu:"
        '
        'txtLicenseAnswer
        '
        Me.txtLicenseAnswer.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtLicenseAnswer.ForeColor = System.Drawing.Color.Black
        Me.txtLicenseAnswer.Location = New System.Drawing.Point(162, 454)
        Me.txtLicenseAnswer.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.txtLicenseAnswer.Name = "txtLicenseAnswer"
        Me.txtLicenseAnswer.Size = New System.Drawing.Size(504, 37)
        Me.txtLicenseAnswer.TabIndex = 28
        Me.txtLicenseAnswer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(162, 177)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 19)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "Hardware ID:"
        '
        'txtHardwareID
        '
        Me.txtHardwareID.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtHardwareID.Location = New System.Drawing.Point(162, 203)
        Me.txtHardwareID.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtHardwareID.Name = "txtHardwareID"
        Me.txtHardwareID.Size = New System.Drawing.Size(370, 25)
        Me.txtHardwareID.TabIndex = 23
        '
        'txtExpiryDate
        '
        Me.txtExpiryDate.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExpiryDate.Location = New System.Drawing.Point(162, 401)
        Me.txtExpiryDate.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.txtExpiryDate.Name = "txtExpiryDate"
        Me.txtExpiryDate.Size = New System.Drawing.Size(368, 22)
        Me.txtExpiryDate.TabIndex = 35
        Me.txtExpiryDate.Text = "Subskrypcja"
        '
        'txtLicenseOwner
        '
        Me.txtLicenseOwner.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLicenseOwner.Location = New System.Drawing.Point(162, 371)
        Me.txtLicenseOwner.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.txtLicenseOwner.Name = "txtLicenseOwner"
        Me.txtLicenseOwner.Size = New System.Drawing.Size(368, 22)
        Me.txtLicenseOwner.TabIndex = 34
        Me.txtLicenseOwner.Text = "Posiadacz"
        '
        'btnGetDEMO
        '
        Me.btnGetDEMO.BorderRadius = 6
        Me.btnGetDEMO.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnGetDEMO.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnGetDEMO.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnGetDEMO.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnGetDEMO.FillColor = System.Drawing.Color.DarkGray
        Me.btnGetDEMO.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnGetDEMO.ForeColor = System.Drawing.Color.White
        Me.btnGetDEMO.Location = New System.Drawing.Point(162, 278)
        Me.btnGetDEMO.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnGetDEMO.Name = "btnGetDEMO"
        Me.btnGetDEMO.Size = New System.Drawing.Size(120, 73)
        Me.btnGetDEMO.TabIndex = 36
        Me.btnGetDEMO.Text = "Zamów DEMO"
        '
        'btnRegister
        '
        Me.btnRegister.BorderRadius = 6
        Me.btnRegister.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnRegister.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnRegister.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnRegister.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnRegister.FillColor = System.Drawing.Color.DarkGray
        Me.btnRegister.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnRegister.ForeColor = System.Drawing.Color.White
        Me.btnRegister.Location = New System.Drawing.Point(286, 278)
        Me.btnRegister.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.Size = New System.Drawing.Size(120, 73)
        Me.btnRegister.TabIndex = 37
        Me.btnRegister.Text = "Zarejestruj produkt"
        '
        'Guna2Separator1
        '
        Me.Guna2Separator1.Location = New System.Drawing.Point(166, 67)
        Me.Guna2Separator1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Guna2Separator1.Name = "Guna2Separator1"
        Me.Guna2Separator1.Size = New System.Drawing.Size(476, 15)
        Me.Guna2Separator1.TabIndex = 78
        '
        'Guna2Separator3
        '
        Me.Guna2Separator3.Location = New System.Drawing.Point(166, 153)
        Me.Guna2Separator3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Guna2Separator3.Name = "Guna2Separator3"
        Me.Guna2Separator3.Size = New System.Drawing.Size(476, 15)
        Me.Guna2Separator3.TabIndex = 77
        '
        'lblInfoText
        '
        Me.lblInfoText.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoText.Location = New System.Drawing.Point(162, 89)
        Me.lblInfoText.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblInfoText.Name = "lblInfoText"
        Me.lblInfoText.Size = New System.Drawing.Size(465, 67)
        Me.lblInfoText.TabIndex = 76
        Me.lblInfoText.Text = "Wpisz klucz programu i wciśnij ""Zarejestruj produkt"". Możesz też zamówić 10-dnio" &
    "we DEMO"
        '
        'btnAktualizuj
        '
        Me.btnAktualizuj.BorderRadius = 6
        Me.btnAktualizuj.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnAktualizuj.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnAktualizuj.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnAktualizuj.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnAktualizuj.FillColor = System.Drawing.Color.DarkGray
        Me.btnAktualizuj.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnAktualizuj.ForeColor = System.Drawing.Color.White
        Me.btnAktualizuj.Location = New System.Drawing.Point(410, 278)
        Me.btnAktualizuj.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnAktualizuj.Name = "btnAktualizuj"
        Me.btnAktualizuj.Size = New System.Drawing.Size(120, 73)
        Me.btnAktualizuj.TabIndex = 79
        Me.btnAktualizuj.Text = "Aktualizuj program"
        '
        'lblNewVersion
        '
        Me.lblNewVersion.Font = New System.Drawing.Font("Segoe UI Black", 10.125!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblNewVersion.Location = New System.Drawing.Point(162, 539)
        Me.lblNewVersion.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblNewVersion.Name = "lblNewVersion"
        Me.lblNewVersion.Size = New System.Drawing.Size(368, 22)
        Me.lblNewVersion.TabIndex = 80
        Me.lblNewVersion.Text = "."
        '
        'lblNumberOfLic
        '
        Me.lblNumberOfLic.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumberOfLic.Location = New System.Drawing.Point(162, 424)
        Me.lblNumberOfLic.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblNumberOfLic.Name = "lblNumberOfLic"
        Me.lblNumberOfLic.Size = New System.Drawing.Size(368, 22)
        Me.lblNumberOfLic.TabIndex = 81
        Me.lblNumberOfLic.Text = "Liczba licencji:"
        '
        'WebView21
        '
        Me.WebView21.AllowExternalDrop = True
        Me.WebView21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.WebView21.CreationProperties = Nothing
        Me.WebView21.DefaultBackgroundColor = System.Drawing.Color.White
        Me.WebView21.Location = New System.Drawing.Point(162, 524)
        Me.WebView21.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.WebView21.Name = "WebView21"
        Me.WebView21.Size = New System.Drawing.Size(504, 193)
        Me.WebView21.TabIndex = 82
        Me.WebView21.ZoomFactor = 1.0R
        '
        'Licencjonowanie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.WebView21)
        Me.Controls.Add(Me.lblNumberOfLic)
        Me.Controls.Add(Me.lblNewVersion)
        Me.Controls.Add(Me.btnAktualizuj)
        Me.Controls.Add(Me.Guna2Separator1)
        Me.Controls.Add(Me.Guna2Separator3)
        Me.Controls.Add(Me.lblInfoText)
        Me.Controls.Add(Me.btnRegister)
        Me.Controls.Add(Me.btnGetDEMO)
        Me.Controls.Add(Me.txtExpiryDate)
        Me.Controls.Add(Me.txtLicenseOwner)
        Me.Controls.Add(Me.txtSerial)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtLicenseAnswer)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtHardwareID)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Name = "Licencjonowanie"
        Me.Size = New System.Drawing.Size(770, 719)
        CType(Me.WebView21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtSerial As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtLicenseAnswer As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtHardwareID As TextBox
    Friend WithEvents txtExpiryDate As Label
    Friend WithEvents txtLicenseOwner As Label
    Friend WithEvents btnGetDEMO As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnRegister As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Guna2Separator1 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents Guna2Separator3 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents lblInfoText As Label
    Friend WithEvents btnAktualizuj As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents lblNewVersion As Label
    Friend WithEvents lblNumberOfLic As Label
    Friend WithEvents WebView21 As Microsoft.Web.WebView2.WinForms.WebView2
End Class
