<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainMessagesSentList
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
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgvListaPowiadomienia = New Guna.UI2.WinForms.Guna2DataGridView()
        Me.Guna2Button3 = New Guna.UI2.WinForms.Guna2Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkSMS = New Guna.UI2.WinForms.Guna2CustomCheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkEmail = New Guna.UI2.WinForms.Guna2CustomCheckBox()
        Me.WebView21 = New Microsoft.Web.WebView2.WinForms.WebView2()
        Me.btnWebBrowserClose = New Guna.UI2.WinForms.Guna2Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtKontrahent = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtTytul = New Guna.UI2.WinForms.Guna2TextBox()
        Me.Guna2VSeparator2 = New Guna.UI2.WinForms.Guna2VSeparator()
        CType(Me.dgvListaPowiadomienia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WebView21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvListaPowiadomienia
        '
        Me.dgvListaPowiadomienia.AllowDrop = True
        Me.dgvListaPowiadomienia.AllowUserToAddRows = False
        Me.dgvListaPowiadomienia.AllowUserToDeleteRows = False
        Me.dgvListaPowiadomienia.AllowUserToResizeRows = False
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Control
        Me.dgvListaPowiadomienia.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle8
        Me.dgvListaPowiadomienia.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvListaPowiadomienia.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.None
        Me.dgvListaPowiadomienia.BackgroundColor = System.Drawing.SystemColors.ControlLight
        Me.dgvListaPowiadomienia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.ActiveBorder
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.ControlDark
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvListaPowiadomienia.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvListaPowiadomienia.ColumnHeadersHeight = 30
        Me.dgvListaPowiadomienia.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvListaPowiadomienia.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgvListaPowiadomienia.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvListaPowiadomienia.GridColor = System.Drawing.SystemColors.ButtonFace
        Me.dgvListaPowiadomienia.Location = New System.Drawing.Point(62, 115)
        Me.dgvListaPowiadomienia.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.dgvListaPowiadomienia.Name = "dgvListaPowiadomienia"
        Me.dgvListaPowiadomienia.ReadOnly = True
        Me.dgvListaPowiadomienia.RowHeadersVisible = False
        Me.dgvListaPowiadomienia.RowHeadersWidth = 82
        Me.dgvListaPowiadomienia.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.SystemColors.ControlLight
        Me.dgvListaPowiadomienia.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvListaPowiadomienia.RowTemplate.Height = 32
        Me.dgvListaPowiadomienia.Size = New System.Drawing.Size(1226, 529)
        Me.dgvListaPowiadomienia.TabIndex = 42
        Me.dgvListaPowiadomienia.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        Me.dgvListaPowiadomienia.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        Me.dgvListaPowiadomienia.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        Me.dgvListaPowiadomienia.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        Me.dgvListaPowiadomienia.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        Me.dgvListaPowiadomienia.ThemeStyle.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgvListaPowiadomienia.ThemeStyle.GridColor = System.Drawing.SystemColors.ButtonFace
        Me.dgvListaPowiadomienia.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvListaPowiadomienia.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvListaPowiadomienia.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dgvListaPowiadomienia.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dgvListaPowiadomienia.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.dgvListaPowiadomienia.ThemeStyle.HeaderStyle.Height = 30
        Me.dgvListaPowiadomienia.ThemeStyle.ReadOnly = True
        Me.dgvListaPowiadomienia.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dgvListaPowiadomienia.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dgvListaPowiadomienia.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dgvListaPowiadomienia.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.dgvListaPowiadomienia.ThemeStyle.RowsStyle.Height = 32
        Me.dgvListaPowiadomienia.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvListaPowiadomienia.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        '
        'Guna2Button3
        '
        Me.Guna2Button3.BorderRadius = 6
        Me.Guna2Button3.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2Button3.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2Button3.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2Button3.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2Button3.FillColor = System.Drawing.Color.DarkGray
        Me.Guna2Button3.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Guna2Button3.ForeColor = System.Drawing.Color.White
        Me.Guna2Button3.Location = New System.Drawing.Point(435, 30)
        Me.Guna2Button3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Guna2Button3.Name = "Guna2Button3"
        Me.Guna2Button3.Size = New System.Drawing.Size(140, 57)
        Me.Guna2Button3.TabIndex = 60
        Me.Guna2Button3.Text = "Filtruj"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(92, 58)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 19)
        Me.Label4.TabIndex = 59
        Me.Label4.Text = "SMS"
        '
        'chkSMS
        '
        Me.chkSMS.Checked = True
        Me.chkSMS.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkSMS.CheckedState.BorderRadius = 6
        Me.chkSMS.CheckedState.BorderThickness = 0
        Me.chkSMS.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkSMS.Location = New System.Drawing.Point(62, 58)
        Me.chkSMS.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.chkSMS.Name = "chkSMS"
        Me.chkSMS.Size = New System.Drawing.Size(22, 23)
        Me.chkSMS.TabIndex = 58
        Me.chkSMS.Tag = "2"
        Me.chkSMS.Text = "test"
        Me.chkSMS.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.chkSMS.UncheckedState.BorderRadius = 6
        Me.chkSMS.UncheckedState.BorderThickness = 0
        Me.chkSMS.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(92, 26)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 19)
        Me.Label3.TabIndex = 57
        Me.Label3.Text = "Email"
        '
        'chkEmail
        '
        Me.chkEmail.Checked = True
        Me.chkEmail.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkEmail.CheckedState.BorderRadius = 6
        Me.chkEmail.CheckedState.BorderThickness = 0
        Me.chkEmail.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkEmail.Location = New System.Drawing.Point(62, 26)
        Me.chkEmail.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.chkEmail.Name = "chkEmail"
        Me.chkEmail.Size = New System.Drawing.Size(22, 23)
        Me.chkEmail.TabIndex = 56
        Me.chkEmail.Tag = "1"
        Me.chkEmail.Text = "test"
        Me.chkEmail.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.chkEmail.UncheckedState.BorderRadius = 6
        Me.chkEmail.UncheckedState.BorderThickness = 0
        Me.chkEmail.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'WebView21
        '
        Me.WebView21.AllowExternalDrop = True
        Me.WebView21.CreationProperties = Nothing
        Me.WebView21.DefaultBackgroundColor = System.Drawing.Color.White
        Me.WebView21.Location = New System.Drawing.Point(62, 115)
        Me.WebView21.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.WebView21.Name = "WebView21"
        Me.WebView21.Size = New System.Drawing.Size(1226, 529)
        Me.WebView21.TabIndex = 61
        Me.WebView21.Visible = False
        Me.WebView21.ZoomFactor = 1.0R
        '
        'btnWebBrowserClose
        '
        Me.btnWebBrowserClose.BorderRadius = 6
        Me.btnWebBrowserClose.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.RadioButton
        Me.btnWebBrowserClose.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnWebBrowserClose.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnWebBrowserClose.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnWebBrowserClose.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnWebBrowserClose.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnWebBrowserClose.FillColor = System.Drawing.Color.White
        Me.btnWebBrowserClose.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnWebBrowserClose.ForeColor = System.Drawing.Color.White
        Me.btnWebBrowserClose.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnWebBrowserClose.Image = Global.RenraRex.My.Resources.Resources.close512
        Me.btnWebBrowserClose.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnWebBrowserClose.Location = New System.Drawing.Point(1228, 50)
        Me.btnWebBrowserClose.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnWebBrowserClose.Name = "btnWebBrowserClose"
        Me.btnWebBrowserClose.Size = New System.Drawing.Size(60, 62)
        Me.btnWebBrowserClose.TabIndex = 63
        Me.btnWebBrowserClose.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.Location = New System.Drawing.Point(221, 53)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(43, 17)
        Me.Label11.TabIndex = 126
        Me.Label11.Text = "Tytuł:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(220, 9)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(81, 19)
        Me.Label10.TabIndex = 125
        Me.Label10.Text = "Kontrahent:"
        '
        'txtKontrahent
        '
        Me.txtKontrahent.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKontrahent.DefaultText = ""
        Me.txtKontrahent.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtKontrahent.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtKontrahent.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtKontrahent.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtKontrahent.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKontrahent.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtKontrahent.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKontrahent.Location = New System.Drawing.Point(222, 30)
        Me.txtKontrahent.Name = "txtKontrahent"
        Me.txtKontrahent.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtKontrahent.PlaceholderText = ""
        Me.txtKontrahent.SelectedText = ""
        Me.txtKontrahent.Size = New System.Drawing.Size(160, 23)
        Me.txtKontrahent.TabIndex = 123
        '
        'txtTytul
        '
        Me.txtTytul.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTytul.DefaultText = ""
        Me.txtTytul.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtTytul.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtTytul.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtTytul.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtTytul.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTytul.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtTytul.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTytul.Location = New System.Drawing.Point(222, 70)
        Me.txtTytul.Name = "txtTytul"
        Me.txtTytul.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtTytul.PlaceholderText = ""
        Me.txtTytul.SelectedText = ""
        Me.txtTytul.Size = New System.Drawing.Size(160, 23)
        Me.txtTytul.TabIndex = 124
        '
        'Guna2VSeparator2
        '
        Me.Guna2VSeparator2.Location = New System.Drawing.Point(166, 17)
        Me.Guna2VSeparator2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Guna2VSeparator2.Name = "Guna2VSeparator2"
        Me.Guna2VSeparator2.Size = New System.Drawing.Size(5, 83)
        Me.Guna2VSeparator2.TabIndex = 122
        '
        'MainMessagesSentList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtKontrahent)
        Me.Controls.Add(Me.txtTytul)
        Me.Controls.Add(Me.Guna2VSeparator2)
        Me.Controls.Add(Me.btnWebBrowserClose)
        Me.Controls.Add(Me.Guna2Button3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.chkSMS)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.chkEmail)
        Me.Controls.Add(Me.dgvListaPowiadomienia)
        Me.Controls.Add(Me.WebView21)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Name = "MainMessagesSentList"
        Me.Size = New System.Drawing.Size(1299, 725)
        CType(Me.dgvListaPowiadomienia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WebView21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dgvListaPowiadomienia As Guna.UI2.WinForms.Guna2DataGridView
    Friend WithEvents Guna2Button3 As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Label4 As Label
    Friend WithEvents chkSMS As Guna.UI2.WinForms.Guna2CustomCheckBox
    Friend WithEvents Label3 As Label
    Friend WithEvents chkEmail As Guna.UI2.WinForms.Guna2CustomCheckBox
    Friend WithEvents WebView21 As Microsoft.Web.WebView2.WinForms.WebView2
    Friend WithEvents btnWebBrowserClose As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents txtKontrahent As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtTytul As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents Guna2VSeparator2 As Guna.UI2.WinForms.Guna2VSeparator
End Class
