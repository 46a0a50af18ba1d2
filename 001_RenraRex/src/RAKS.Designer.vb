<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RAKS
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
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnDeleteRAKS = New Guna.UI2.WinForms.Guna2Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dgvListaBazRAKS = New Guna.UI2.WinForms.Guna2DataGridView()
        Me.Guna2Separator1 = New Guna.UI2.WinForms.Guna2Separator()
        Me.Guna2Separator3 = New Guna.UI2.WinForms.Guna2Separator()
        Me.lblInfoText = New System.Windows.Forms.Label()
        Me.btnAnuluj = New Guna.UI2.WinForms.Guna2Button()
        Me.btnSaveRAKS = New Guna.UI2.WinForms.Guna2Button()
        Me.txtDataSourceRAKS = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtServerRAKS = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.dgvListaBazRAKS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnDeleteRAKS
        '
        Me.btnDeleteRAKS.BorderRadius = 6
        Me.btnDeleteRAKS.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnDeleteRAKS.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnDeleteRAKS.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnDeleteRAKS.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnDeleteRAKS.FillColor = System.Drawing.Color.DarkGray
        Me.btnDeleteRAKS.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnDeleteRAKS.ForeColor = System.Drawing.Color.White
        Me.btnDeleteRAKS.Location = New System.Drawing.Point(1092, 802)
        Me.btnDeleteRAKS.Name = "btnDeleteRAKS"
        Me.btnDeleteRAKS.Size = New System.Drawing.Size(236, 386)
        Me.btnDeleteRAKS.TabIndex = 80
        Me.btnDeleteRAKS.Text = "Usuń serwer"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(160, 755)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(913, 44)
        Me.Label7.TabIndex = 79
        Me.Label7.Text = "Skonfigurowane dostępy do RAKSa:"
        '
        'dgvListaBazRAKS
        '
        Me.dgvListaBazRAKS.AllowDrop = True
        Me.dgvListaBazRAKS.AllowUserToAddRows = False
        Me.dgvListaBazRAKS.AllowUserToDeleteRows = False
        Me.dgvListaBazRAKS.AllowUserToResizeRows = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Control
        Me.dgvListaBazRAKS.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvListaBazRAKS.BackgroundColor = System.Drawing.SystemColors.ControlLight
        Me.dgvListaBazRAKS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.ControlLight
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.ControlLight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvListaBazRAKS.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgvListaBazRAKS.ColumnHeadersHeight = 30
        Me.dgvListaBazRAKS.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvListaBazRAKS.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgvListaBazRAKS.GridColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvListaBazRAKS.Location = New System.Drawing.Point(166, 802)
        Me.dgvListaBazRAKS.Name = "dgvListaBazRAKS"
        Me.dgvListaBazRAKS.ReadOnly = True
        Me.dgvListaBazRAKS.RowHeadersVisible = False
        Me.dgvListaBazRAKS.RowHeadersWidth = 82
        Me.dgvListaBazRAKS.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.SystemColors.ButtonShadow
        Me.dgvListaBazRAKS.RowTemplate.Height = 25
        Me.dgvListaBazRAKS.Size = New System.Drawing.Size(907, 386)
        Me.dgvListaBazRAKS.TabIndex = 78
        Me.dgvListaBazRAKS.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        Me.dgvListaBazRAKS.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        Me.dgvListaBazRAKS.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        Me.dgvListaBazRAKS.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        Me.dgvListaBazRAKS.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        Me.dgvListaBazRAKS.ThemeStyle.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgvListaBazRAKS.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvListaBazRAKS.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvListaBazRAKS.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvListaBazRAKS.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dgvListaBazRAKS.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dgvListaBazRAKS.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.dgvListaBazRAKS.ThemeStyle.HeaderStyle.Height = 30
        Me.dgvListaBazRAKS.ThemeStyle.ReadOnly = True
        Me.dgvListaBazRAKS.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dgvListaBazRAKS.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dgvListaBazRAKS.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dgvListaBazRAKS.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.dgvListaBazRAKS.ThemeStyle.RowsStyle.Height = 25
        Me.dgvListaBazRAKS.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvListaBazRAKS.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        '
        'Guna2Separator1
        '
        Me.Guna2Separator1.Location = New System.Drawing.Point(166, 220)
        Me.Guna2Separator1.Name = "Guna2Separator1"
        Me.Guna2Separator1.Size = New System.Drawing.Size(952, 29)
        Me.Guna2Separator1.TabIndex = 77
        '
        'Guna2Separator3
        '
        Me.Guna2Separator3.Location = New System.Drawing.Point(166, 386)
        Me.Guna2Separator3.Name = "Guna2Separator3"
        Me.Guna2Separator3.Size = New System.Drawing.Size(952, 29)
        Me.Guna2Separator3.TabIndex = 76
        '
        'lblInfoText
        '
        Me.lblInfoText.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoText.Location = New System.Drawing.Point(159, 263)
        Me.lblInfoText.Name = "lblInfoText"
        Me.lblInfoText.Size = New System.Drawing.Size(932, 138)
        Me.lblInfoText.TabIndex = 75
        Me.lblInfoText.Text = "Wpisz gdzie znajduje się serwer programu RAKS. Jeśli tego nie wiesz - zapytaj swoj" &
    "ego dostawcę oprogramowania lub poproś swojego Informatyka o pomoc"
        '
        'btnAnuluj
        '
        Me.btnAnuluj.BorderRadius = 6
        Me.btnAnuluj.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnAnuluj.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnAnuluj.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnAnuluj.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnAnuluj.FillColor = System.Drawing.Color.DarkGray
        Me.btnAnuluj.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnAnuluj.ForeColor = System.Drawing.Color.White
        Me.btnAnuluj.Location = New System.Drawing.Point(662, 570)
        Me.btnAnuluj.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnAnuluj.Name = "btnAnuluj"
        Me.btnAnuluj.Size = New System.Drawing.Size(422, 131)
        Me.btnAnuluj.TabIndex = 74
        Me.btnAnuluj.Text = "Anuluj"
        '
        'btnSaveRAKS
        '
        Me.btnSaveRAKS.BorderRadius = 6
        Me.btnSaveRAKS.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnSaveRAKS.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnSaveRAKS.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnSaveRAKS.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnSaveRAKS.FillColor = System.Drawing.Color.DarkGray
        Me.btnSaveRAKS.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnSaveRAKS.ForeColor = System.Drawing.Color.White
        Me.btnSaveRAKS.Location = New System.Drawing.Point(166, 570)
        Me.btnSaveRAKS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSaveRAKS.Name = "btnSaveRAKS"
        Me.btnSaveRAKS.Size = New System.Drawing.Size(422, 131)
        Me.btnSaveRAKS.TabIndex = 73
        Me.btnSaveRAKS.Text = "Zapisz dane programu RAKS"
        '
        'txtDataSourceRAKS
        '
        Me.txtDataSourceRAKS.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataSourceRAKS.Location = New System.Drawing.Point(166, 487)
        Me.txtDataSourceRAKS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtDataSourceRAKS.Name = "txtDataSourceRAKS"
        Me.txtDataSourceRAKS.Size = New System.Drawing.Size(422, 39)
        Me.txtDataSourceRAKS.TabIndex = 71
        Me.txtDataSourceRAKS.Text = "C:\Programy\Raks\Data"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(166, 435)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(300, 36)
        Me.Label14.TabIndex = 72
        Me.Label14.Text = "Ścieżka do baz danych"
        '
        'txtServerRAKS
        '
        Me.txtServerRAKS.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServerRAKS.Location = New System.Drawing.Point(662, 487)
        Me.txtServerRAKS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtServerRAKS.Name = "txtServerRAKS"
        Me.txtServerRAKS.Size = New System.Drawing.Size(422, 39)
        Me.txtServerRAKS.TabIndex = 81
        Me.txtServerRAKS.Text = "localhost"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(656, 435)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(417, 36)
        Me.Label1.TabIndex = 82
        Me.Label1.Text = "Adres serwera baz danych"
        '
        'RAKS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.txtServerRAKS)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnDeleteRAKS)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.dgvListaBazRAKS)
        Me.Controls.Add(Me.Guna2Separator1)
        Me.Controls.Add(Me.Guna2Separator3)
        Me.Controls.Add(Me.lblInfoText)
        Me.Controls.Add(Me.btnAnuluj)
        Me.Controls.Add(Me.btnSaveRAKS)
        Me.Controls.Add(Me.txtDataSourceRAKS)
        Me.Controls.Add(Me.Label14)
        Me.Name = "RAKS"
        Me.Size = New System.Drawing.Size(1487, 1408)
        CType(Me.dgvListaBazRAKS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnDeleteRAKS As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Label7 As Label
    Friend WithEvents dgvListaBazRAKS As Guna.UI2.WinForms.Guna2DataGridView
    Friend WithEvents Guna2Separator1 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents Guna2Separator3 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents lblInfoText As Label
    Friend WithEvents btnAnuluj As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnSaveRAKS As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents txtDataSourceRAKS As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents txtServerRAKS As TextBox
    Friend WithEvents Label1 As Label
End Class
