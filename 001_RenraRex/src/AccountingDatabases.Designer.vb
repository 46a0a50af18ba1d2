<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccountingDatabases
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
        Me.btnSQL = New Guna.UI2.WinForms.Guna2Button()
        Me.btnBuchalter = New Guna.UI2.WinForms.Guna2Button()
        Me.btnRAKS = New Guna.UI2.WinForms.Guna2Button()
        Me.btnWstecz = New Guna.UI2.WinForms.Guna2Button()
        Me.SuspendLayout()
        '
        'btnSQL
        '
        Me.btnSQL.BorderRadius = 6
        Me.btnSQL.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.btnSQL.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnSQL.ForeColor = System.Drawing.Color.White
        Me.btnSQL.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.btnSQL.Image = Global.RenraRex.My.Resources.Resources.server_grey_512
        Me.btnSQL.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnSQL.Location = New System.Drawing.Point(26, 30)
        Me.btnSQL.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSQL.Name = "btnSQL"
        Me.btnSQL.Size = New System.Drawing.Size(440, 100)
        Me.btnSQL.TabIndex = 0
        Me.btnSQL.Text = "Serwery SQL (Optima, Insert GT, Enova)"
        '
        'btnBuchalter
        '
        Me.btnBuchalter.BorderRadius = 6
        Me.btnBuchalter.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.btnBuchalter.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnBuchalter.ForeColor = System.Drawing.Color.White
        Me.btnBuchalter.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.btnBuchalter.Image = Global.RenraRex.My.Resources.Resources.database_512_grey
        Me.btnBuchalter.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnBuchalter.Location = New System.Drawing.Point(26, 150)
        Me.btnBuchalter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnBuchalter.Name = "btnBuchalter"
        Me.btnBuchalter.Size = New System.Drawing.Size(440, 100)
        Me.btnBuchalter.TabIndex = 1
        Me.btnBuchalter.Text = "Buchalter"
        '
        'btnRAKS
        '
        Me.btnRAKS.BorderRadius = 6
        Me.btnRAKS.FillColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.btnRAKS.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnRAKS.ForeColor = System.Drawing.Color.White
        Me.btnRAKS.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.btnRAKS.Image = Global.RenraRex.My.Resources.Resources.database_512_grey
        Me.btnRAKS.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnRAKS.Location = New System.Drawing.Point(26, 270)
        Me.btnRAKS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnRAKS.Name = "btnRAKS"
        Me.btnRAKS.Size = New System.Drawing.Size(440, 100)
        Me.btnRAKS.TabIndex = 2
        Me.btnRAKS.Text = "RAKS"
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
        Me.btnWstecz.Location = New System.Drawing.Point(26, 390)
        Me.btnWstecz.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnWstecz.Name = "btnWstecz"
        Me.btnWstecz.Size = New System.Drawing.Size(440, 100)
        Me.btnWstecz.TabIndex = 3
        Me.btnWstecz.Text = "Wstecz"
        '
        'AccountingDatabases
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Controls.Add(Me.btnSQL)
        Me.Controls.Add(Me.btnBuchalter)
        Me.Controls.Add(Me.btnRAKS)
        Me.Controls.Add(Me.btnWstecz)
        Me.Name = "AccountingDatabases"
        Me.Size = New System.Drawing.Size(492, 1333)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnSQL As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnBuchalter As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnRAKS As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnWstecz As Guna.UI2.WinForms.Guna2Button
End Class
