<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DBOptima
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Guna2Button1 = New Guna.UI2.WinForms.Guna2Button()
        Me.Guna2Button5 = New Guna.UI2.WinForms.Guna2Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtDataSourceSQL = New System.Windows.Forms.TextBox()
        Me.txtPasswordSQL = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtUserIDSQL = New System.Windows.Forms.TextBox()
        Me.Guna2Separator3 = New Guna.UI2.WinForms.Guna2Separator()
        Me.lblInfoText = New System.Windows.Forms.Label()
        Me.Guna2Separator1 = New Guna.UI2.WinForms.Guna2Separator()
        Me.Guna2Button2 = New Guna.UI2.WinForms.Guna2Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dgvListaBazKonfSQL = New Guna.UI2.WinForms.Guna2DataGridView()
        CType(Me.dgvListaBazKonfSQL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.Guna2Button1.Location = New System.Drawing.Point(696, 678)
        Me.Guna2Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Guna2Button1.Name = "Guna2Button1"
        Me.Guna2Button1.Size = New System.Drawing.Size(422, 131)
        Me.Guna2Button1.TabIndex = 45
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
        Me.Guna2Button5.Location = New System.Drawing.Point(200, 678)
        Me.Guna2Button5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Guna2Button5.Name = "Guna2Button5"
        Me.Guna2Button5.Size = New System.Drawing.Size(422, 131)
        Me.Guna2Button5.TabIndex = 44
        Me.Guna2Button5.Text = "Zapisz dane serwera SQL"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(701, 522)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(300, 36)
        Me.Label13.TabIndex = 43
        Me.Label13.Text = "Hasło"
        '
        'txtDataSourceSQL
        '
        Me.txtDataSourceSQL.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataSourceSQL.Location = New System.Drawing.Point(200, 467)
        Me.txtDataSourceSQL.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtDataSourceSQL.Name = "txtDataSourceSQL"
        Me.txtDataSourceSQL.Size = New System.Drawing.Size(422, 39)
        Me.txtDataSourceSQL.TabIndex = 36
        '
        'txtPasswordSQL
        '
        Me.txtPasswordSQL.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPasswordSQL.Location = New System.Drawing.Point(699, 573)
        Me.txtPasswordSQL.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPasswordSQL.Name = "txtPasswordSQL"
        Me.txtPasswordSQL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswordSQL.Size = New System.Drawing.Size(419, 39)
        Me.txtPasswordSQL.TabIndex = 42
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(200, 415)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(300, 36)
        Me.Label14.TabIndex = 37
        Me.Label14.Text = "Nazwa serwera SQL"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(701, 415)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(300, 36)
        Me.Label15.TabIndex = 41
        Me.Label15.Text = "Użytkownik bazy danych"
        '
        'txtUserIDSQL
        '
        Me.txtUserIDSQL.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserIDSQL.Location = New System.Drawing.Point(699, 467)
        Me.txtUserIDSQL.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtUserIDSQL.Name = "txtUserIDSQL"
        Me.txtUserIDSQL.Size = New System.Drawing.Size(419, 39)
        Me.txtUserIDSQL.TabIndex = 40
        '
        'Guna2Separator3
        '
        Me.Guna2Separator3.Location = New System.Drawing.Point(200, 366)
        Me.Guna2Separator3.Name = "Guna2Separator3"
        Me.Guna2Separator3.Size = New System.Drawing.Size(952, 29)
        Me.Guna2Separator3.TabIndex = 48
        '
        'lblInfoText
        '
        Me.lblInfoText.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoText.Location = New System.Drawing.Point(193, 243)
        Me.lblInfoText.Name = "lblInfoText"
        Me.lblInfoText.Size = New System.Drawing.Size(932, 138)
        Me.lblInfoText.TabIndex = 47
        Me.lblInfoText.Text = "Wpisz dane serwera SQL na którym są bazy księgowe. Jeśli ich nie znasz - zapytaj s" &
    "wojego dostawcę oprogramowania lub poproś swojego Informatyka o pomoc"
        '
        'Guna2Separator1
        '
        Me.Guna2Separator1.Location = New System.Drawing.Point(200, 200)
        Me.Guna2Separator1.Name = "Guna2Separator1"
        Me.Guna2Separator1.Size = New System.Drawing.Size(952, 29)
        Me.Guna2Separator1.TabIndex = 49
        '
        'Guna2Button2
        '
        Me.Guna2Button2.BorderRadius = 6
        Me.Guna2Button2.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2Button2.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2Button2.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2Button2.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2Button2.FillColor = System.Drawing.Color.DarkGray
        Me.Guna2Button2.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Guna2Button2.ForeColor = System.Drawing.Color.White
        Me.Guna2Button2.Location = New System.Drawing.Point(1126, 910)
        Me.Guna2Button2.Name = "Guna2Button2"
        Me.Guna2Button2.Size = New System.Drawing.Size(236, 386)
        Me.Guna2Button2.TabIndex = 56
        Me.Guna2Button2.Text = "Usuń serwer"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(194, 863)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(913, 44)
        Me.Label7.TabIndex = 55
        Me.Label7.Text = "Skonfigurowane bazy SQL:"
        '
        'dgvListaBazKonfSQL
        '
        Me.dgvListaBazKonfSQL.AllowDrop = True
        Me.dgvListaBazKonfSQL.AllowUserToAddRows = False
        Me.dgvListaBazKonfSQL.AllowUserToDeleteRows = False
        Me.dgvListaBazKonfSQL.AllowUserToResizeRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Control
        Me.dgvListaBazKonfSQL.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvListaBazKonfSQL.BackgroundColor = System.Drawing.SystemColors.ControlLight
        Me.dgvListaBazKonfSQL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.ControlLight
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.ControlLight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvListaBazKonfSQL.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvListaBazKonfSQL.ColumnHeadersHeight = 30
        Me.dgvListaBazKonfSQL.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvListaBazKonfSQL.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvListaBazKonfSQL.GridColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvListaBazKonfSQL.Location = New System.Drawing.Point(200, 910)
        Me.dgvListaBazKonfSQL.Name = "dgvListaBazKonfSQL"
        Me.dgvListaBazKonfSQL.ReadOnly = True
        Me.dgvListaBazKonfSQL.RowHeadersVisible = False
        Me.dgvListaBazKonfSQL.RowHeadersWidth = 82
        Me.dgvListaBazKonfSQL.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.SystemColors.ButtonShadow
        Me.dgvListaBazKonfSQL.RowTemplate.Height = 25
        Me.dgvListaBazKonfSQL.Size = New System.Drawing.Size(907, 386)
        Me.dgvListaBazKonfSQL.TabIndex = 54
        Me.dgvListaBazKonfSQL.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        Me.dgvListaBazKonfSQL.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        Me.dgvListaBazKonfSQL.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        Me.dgvListaBazKonfSQL.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        Me.dgvListaBazKonfSQL.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        Me.dgvListaBazKonfSQL.ThemeStyle.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgvListaBazKonfSQL.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvListaBazKonfSQL.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvListaBazKonfSQL.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvListaBazKonfSQL.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dgvListaBazKonfSQL.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dgvListaBazKonfSQL.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.dgvListaBazKonfSQL.ThemeStyle.HeaderStyle.Height = 30
        Me.dgvListaBazKonfSQL.ThemeStyle.ReadOnly = True
        Me.dgvListaBazKonfSQL.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dgvListaBazKonfSQL.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dgvListaBazKonfSQL.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dgvListaBazKonfSQL.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.dgvListaBazKonfSQL.ThemeStyle.RowsStyle.Height = 25
        Me.dgvListaBazKonfSQL.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvListaBazKonfSQL.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        '
        'DBOptima
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Guna2Button2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.dgvListaBazKonfSQL)
        Me.Controls.Add(Me.Guna2Separator1)
        Me.Controls.Add(Me.Guna2Separator3)
        Me.Controls.Add(Me.lblInfoText)
        Me.Controls.Add(Me.Guna2Button1)
        Me.Controls.Add(Me.Guna2Button5)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtDataSourceSQL)
        Me.Controls.Add(Me.txtPasswordSQL)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txtUserIDSQL)
        Me.Name = "DBOptima"
        Me.Size = New System.Drawing.Size(1487, 1408)
        CType(Me.dgvListaBazKonfSQL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Guna2Button1 As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Guna2Button5 As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Label13 As Label
    Friend WithEvents txtDataSourceSQL As TextBox
    Friend WithEvents txtPasswordSQL As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents txtUserIDSQL As TextBox
    Friend WithEvents Guna2Separator3 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents lblInfoText As Label
    Friend WithEvents Guna2Separator1 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents Guna2Button2 As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Label7 As Label
    Friend WithEvents dgvListaBazKonfSQL As Guna.UI2.WinForms.Guna2DataGridView
End Class
