<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class emailPODATKITemplate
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
        Me.rtbHTMLemailPODATKI = New System.Windows.Forms.RichTextBox()
        Me.Guna2Button5 = New Guna.UI2.WinForms.Guna2Button()
        Me.WebViewPODATKI = New Microsoft.Web.WebView2.WinForms.WebView2()
        CType(Me.WebViewPODATKI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rtbHTMLemailPODATKI
        '
        Me.rtbHTMLemailPODATKI.Location = New System.Drawing.Point(60, 25)
        Me.rtbHTMLemailPODATKI.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rtbHTMLemailPODATKI.Name = "rtbHTMLemailPODATKI"
        Me.rtbHTMLemailPODATKI.Size = New System.Drawing.Size(1524, 445)
        Me.rtbHTMLemailPODATKI.TabIndex = 5
        Me.rtbHTMLemailPODATKI.Text = ""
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
        Me.Guna2Button5.Location = New System.Drawing.Point(1600, 25)
        Me.Guna2Button5.Name = "Guna2Button5"
        Me.Guna2Button5.Size = New System.Drawing.Size(215, 445)
        Me.Guna2Button5.TabIndex = 33
        Me.Guna2Button5.Text = "Zapisz szablon"
        '
        'WebViewPODATKI
        '
        Me.WebViewPODATKI.AllowExternalDrop = True
        Me.WebViewPODATKI.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.WebViewPODATKI.CreationProperties = Nothing
        Me.WebViewPODATKI.DefaultBackgroundColor = System.Drawing.Color.White
        Me.WebViewPODATKI.Location = New System.Drawing.Point(63, 494)
        Me.WebViewPODATKI.Name = "WebViewPODATKI"
        Me.WebViewPODATKI.Size = New System.Drawing.Size(1751, 785)
        Me.WebViewPODATKI.TabIndex = 34
        Me.WebViewPODATKI.ZoomFactor = 1.0R
        '
        'emailPODATKITemplate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.WebViewPODATKI)
        Me.Controls.Add(Me.Guna2Button5)
        Me.Controls.Add(Me.rtbHTMLemailPODATKI)
        Me.Name = "emailPODATKITemplate"
        Me.Size = New System.Drawing.Size(1841, 1305)
        CType(Me.WebViewPODATKI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents rtbHTMLemailPODATKI As RichTextBox
    Friend WithEvents Guna2Button5 As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents WebViewPODATKI As Microsoft.Web.WebView2.WinForms.WebView2
End Class
