<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CheckSystemControl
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
        Me.chkBazaGlowna = New System.Windows.Forms.CheckBox()
        Me.chkEmail = New System.Windows.Forms.CheckBox()
        Me.chkSMS = New System.Windows.Forms.CheckBox()
        Me.chkLicencja = New System.Windows.Forms.CheckBox()
        Me.chkSQL = New System.Windows.Forms.CheckBox()
        Me.chkBazaPlatnik = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'chkBazaGlowna
        '
        Me.chkBazaGlowna.AutoSize = True
        Me.chkBazaGlowna.Location = New System.Drawing.Point(8, 4)
        Me.chkBazaGlowna.Name = "chkBazaGlowna"
        Me.chkBazaGlowna.Size = New System.Drawing.Size(260, 29)
        Me.chkBazaGlowna.TabIndex = 0
        Me.chkBazaGlowna.Text = "Baza główna"
        Me.chkBazaGlowna.UseVisualStyleBackColor = True
        '
        'chkEmail
        '
        Me.chkEmail.AutoSize = True
        Me.chkEmail.Location = New System.Drawing.Point(8, 33)
        Me.chkEmail.Name = "chkEmail"
        Me.chkEmail.Size = New System.Drawing.Size(260, 29)
        Me.chkEmail.TabIndex = 1
        Me.chkEmail.Text = "Email"
        Me.chkEmail.UseVisualStyleBackColor = True
        '
        'chkSMS
        '
        Me.chkSMS.AutoSize = True
        Me.chkSMS.Location = New System.Drawing.Point(8, 62)
        Me.chkSMS.Name = "chkSMS"
        Me.chkSMS.Size = New System.Drawing.Size(260, 29)
        Me.chkSMS.TabIndex = 2
        Me.chkSMS.Text = "SMS"
        Me.chkSMS.UseVisualStyleBackColor = True
        '
        'chkLicencja
        '
        Me.chkLicencja.AutoSize = True
        Me.chkLicencja.Location = New System.Drawing.Point(8, 91)
        Me.chkLicencja.Name = "chkLicencja"
        Me.chkLicencja.Size = New System.Drawing.Size(260, 29)
        Me.chkLicencja.TabIndex = 3
        Me.chkLicencja.Text = "Licencja"
        Me.chkLicencja.UseVisualStyleBackColor = True
        '
        'chkSQL
        '
        Me.chkSQL.AutoSize = True
        Me.chkSQL.Location = New System.Drawing.Point(8, 120)
        Me.chkSQL.Name = "chkSQL"
        Me.chkSQL.Size = New System.Drawing.Size(260, 29)
        Me.chkSQL.TabIndex = 4
        Me.chkSQL.Text = "Serwer SQL"
        Me.chkSQL.UseVisualStyleBackColor = True
        '
        'chkBazaPlatnik
        '
        Me.chkBazaPlatnik.AutoSize = True
        Me.chkBazaPlatnik.Location = New System.Drawing.Point(8, 149)
        Me.chkBazaPlatnik.Name = "chkBazaPlatnik"
        Me.chkBazaPlatnik.Size = New System.Drawing.Size(260, 29)
        Me.chkBazaPlatnik.TabIndex = 5
        Me.chkBazaPlatnik.Text = "Baza Płatnika"
        Me.chkBazaPlatnik.UseVisualStyleBackColor = True
        '
        'CheckSystemControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.chkBazaGlowna)
        Me.Controls.Add(Me.chkEmail)
        Me.Controls.Add(Me.chkSMS)
        Me.Controls.Add(Me.chkLicencja)
        Me.Controls.Add(Me.chkSQL)
        Me.Controls.Add(Me.chkBazaPlatnik)
        Me.Name = "CheckSystemControl"
        Me.Size = New System.Drawing.Size(278, 181)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents chkBazaGlowna As CheckBox
    Friend WithEvents chkEmail As CheckBox
    Friend WithEvents chkSMS As CheckBox
    Friend WithEvents chkLicencja As CheckBox
    Friend WithEvents chkSQL As CheckBox
    Friend WithEvents chkBazaPlatnik As CheckBox
End Class
