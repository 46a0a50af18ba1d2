<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ustawienia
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
        Me.btnBazaDanych = New Guna.UI2.WinForms.Guna2Button()
        Me.btnEmail = New Guna.UI2.WinForms.Guna2Button()
        Me.btnBazyKsiegowe = New Guna.UI2.WinForms.Guna2Button()
        Me.btnPlatnik = New Guna.UI2.WinForms.Guna2Button()
        Me.btnFirmy = New Guna.UI2.WinForms.Guna2Button()
        Me.btnLicencja = New Guna.UI2.WinForms.Guna2Button()
        Me.SuspendLayout()
        '
        'btnBazaDanych
        '
        Me.btnBazaDanych.BorderRadius = 6
        Me.btnBazaDanych.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.btnBazaDanych.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnBazaDanych.ForeColor = System.Drawing.Color.White
        Me.btnBazaDanych.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.btnBazaDanych.Image = Global.RenraRex.My.Resources.Resources.database_512_grey
        Me.btnBazaDanych.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnBazaDanych.Location = New System.Drawing.Point(26, 30)
        Me.btnBazaDanych.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnBazaDanych.Name = "btnBazaDanych"
        Me.btnBazaDanych.Size = New System.Drawing.Size(440, 100)
        Me.btnBazaDanych.TabIndex = 0
        Me.btnBazaDanych.Text = "Baza danych programu"
        '
        'btnEmail
        '
        Me.btnEmail.BorderRadius = 6
        Me.btnEmail.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.btnEmail.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnEmail.ForeColor = System.Drawing.Color.White
        Me.btnEmail.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.btnEmail.Image = Global.RenraRex.My.Resources.Resources.mail_configuration_gray_512
        Me.btnEmail.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnEmail.Location = New System.Drawing.Point(26, 150)
        Me.btnEmail.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnEmail.Name = "btnEmail"
        Me.btnEmail.Size = New System.Drawing.Size(440, 100)
        Me.btnEmail.TabIndex = 1
        Me.btnEmail.Text = "E-mail i SMS"
        '
        'btnBazyKsiegowe
        '
        Me.btnBazyKsiegowe.BorderRadius = 6
        Me.btnBazyKsiegowe.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.btnBazyKsiegowe.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnBazyKsiegowe.ForeColor = System.Drawing.Color.White
        Me.btnBazyKsiegowe.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.btnBazyKsiegowe.Image = Global.RenraRex.My.Resources.Resources.server_grey_512
        Me.btnBazyKsiegowe.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnBazyKsiegowe.Location = New System.Drawing.Point(26, 270)
        Me.btnBazyKsiegowe.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnBazyKsiegowe.Name = "btnBazyKsiegowe"
        Me.btnBazyKsiegowe.Size = New System.Drawing.Size(440, 100)
        Me.btnBazyKsiegowe.TabIndex = 2
        Me.btnBazyKsiegowe.Text = "Bazy księgowe"
        '
        'btnPlatnik
        '
        Me.btnPlatnik.BorderRadius = 6
        Me.btnPlatnik.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.btnPlatnik.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnPlatnik.ForeColor = System.Drawing.Color.White
        Me.btnPlatnik.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.btnPlatnik.Image = Global.RenraRex.My.Resources.Resources.administrator_gray_512
        Me.btnPlatnik.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnPlatnik.Location = New System.Drawing.Point(26, 390)
        Me.btnPlatnik.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnPlatnik.Name = "btnPlatnik"
        Me.btnPlatnik.Size = New System.Drawing.Size(440, 100)
        Me.btnPlatnik.TabIndex = 3
        Me.btnPlatnik.Text = "Płatnik"
        '
        'btnFirmy
        '
        Me.btnFirmy.BorderRadius = 6
        Me.btnFirmy.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.btnFirmy.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnFirmy.ForeColor = System.Drawing.Color.White
        Me.btnFirmy.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.btnFirmy.Image = Global.RenraRex.My.Resources.Resources.user_grey_512
        Me.btnFirmy.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnFirmy.Location = New System.Drawing.Point(26, 510)
        Me.btnFirmy.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnFirmy.Name = "btnFirmy"
        Me.btnFirmy.Size = New System.Drawing.Size(440, 100)
        Me.btnFirmy.TabIndex = 4
        Me.btnFirmy.Text = "Firmy"
        '
        'btnLicencja
        '
        Me.btnLicencja.BorderRadius = 6
        Me.btnLicencja.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.btnLicencja.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnLicencja.ForeColor = System.Drawing.Color.White
        Me.btnLicencja.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.btnLicencja.Image = Global.RenraRex.My.Resources.Resources.icons8_licence_512
        Me.btnLicencja.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnLicencja.Location = New System.Drawing.Point(26, 630)
        Me.btnLicencja.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnLicencja.Name = "btnLicencja"
        Me.btnLicencja.Size = New System.Drawing.Size(440, 100)
        Me.btnLicencja.TabIndex = 5
        Me.btnLicencja.Text = "Licencja"
        '
        'Ustawienia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Controls.Add(Me.btnBazaDanych)
        Me.Controls.Add(Me.btnEmail)
        Me.Controls.Add(Me.btnBazyKsiegowe)
        Me.Controls.Add(Me.btnPlatnik)
        Me.Controls.Add(Me.btnFirmy)
        Me.Controls.Add(Me.btnLicencja)
        Me.Name = "Ustawienia"
        Me.Size = New System.Drawing.Size(492, 1608)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnBazaDanych As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnEmail As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnBazyKsiegowe As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnPlatnik As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnFirmy As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnLicencja As Guna.UI2.WinForms.Guna2Button
End Class
