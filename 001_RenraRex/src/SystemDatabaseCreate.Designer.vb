<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SystemDatabaseCreate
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
        Me.lblInfoText = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSerwer = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtUzytkownik = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtHaslo = New System.Windows.Forms.TextBox()
        Me.btnUtworz = New Guna.UI2.WinForms.Guna2Button()
        Me.SuspendLayout()
        '
        'lblInfoText
        '
        Me.lblInfoText.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoText.Location = New System.Drawing.Point(40, 30)
        Me.lblInfoText.Name = "lblInfoText"
        Me.lblInfoText.Size = New System.Drawing.Size(760, 138)
        Me.lblInfoText.TabIndex = 0
        Me.lblInfoText.Text = "Podaj serwer SQL, na którym program założy swoją bazę danych GeniuszZUAPodatki. Bez nazwy użytkownika program zaloguje się kontem Windows."
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(40, 204)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(300, 36)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Serwer SQL"
        '
        'txtSerwer
        '
        Me.txtSerwer.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSerwer.Location = New System.Drawing.Point(350, 200)
        Me.txtSerwer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtSerwer.Name = "txtSerwer"
        Me.txtSerwer.Size = New System.Drawing.Size(422, 39)
        Me.txtSerwer.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(40, 284)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(300, 36)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Użytkownik (opcjonalnie)"
        '
        'txtUzytkownik
        '
        Me.txtUzytkownik.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUzytkownik.Location = New System.Drawing.Point(350, 280)
        Me.txtUzytkownik.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtUzytkownik.Name = "txtUzytkownik"
        Me.txtUzytkownik.Size = New System.Drawing.Size(422, 39)
        Me.txtUzytkownik.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(40, 364)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(300, 36)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Hasło"
        '
        'txtHaslo
        '
        Me.txtHaslo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHaslo.Location = New System.Drawing.Point(350, 360)
        Me.txtHaslo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtHaslo.Name = "txtHaslo"
        Me.txtHaslo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtHaslo.Size = New System.Drawing.Size(422, 39)
        Me.txtHaslo.TabIndex = 6
        '
        'btnUtworz
        '
        Me.btnUtworz.BorderRadius = 6
        Me.btnUtworz.FillColor = System.Drawing.Color.DarkGray
        Me.btnUtworz.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnUtworz.ForeColor = System.Drawing.Color.White
        Me.btnUtworz.Location = New System.Drawing.Point(350, 460)
        Me.btnUtworz.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnUtworz.Name = "btnUtworz"
        Me.btnUtworz.Size = New System.Drawing.Size(422, 131)
        Me.btnUtworz.TabIndex = 7
        Me.btnUtworz.Text = "Utwórz lub połącz bazę"
        '
        'SystemDatabaseCreate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblInfoText)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtSerwer)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtUzytkownik)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtHaslo)
        Me.Controls.Add(Me.btnUtworz)
        Me.Name = "SystemDatabaseCreate"
        Me.Size = New System.Drawing.Size(842, 646)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblInfoText As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtSerwer As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtUzytkownik As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtHaslo As TextBox
    Friend WithEvents btnUtworz As Guna.UI2.WinForms.Guna2Button
End Class
