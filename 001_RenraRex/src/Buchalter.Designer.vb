<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Buchalter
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

    'Wymagane przez Projektanta formantów użytkownika
    Private components As System.ComponentModel.IContainer

    'UWAGA: następująca procedura jest wymagana przez Projektanta formantów użytkownika
    'Możesz to zmodyfikować, używając Projektanta formantów użytkownika.  
    'Nie należy tego modyfikować za pomocą edytora kodu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnDeleteBuchalter = New Guna.UI2.WinForms.Guna2Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dgvListaBazBuchalter = New Guna.UI2.WinForms.Guna2DataGridView()
        Me.Guna2Separator1 = New Guna.UI2.WinForms.Guna2Separator()
        Me.Guna2Separator3 = New Guna.UI2.WinForms.Guna2Separator()
        Me.lblInfoText = New System.Windows.Forms.Label()
        Me.btnAnuluj = New Guna.UI2.WinForms.Guna2Button()
        Me.btnSaveBuchalter = New Guna.UI2.WinForms.Guna2Button()
        Me.txtDataSourceBuch = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        CType(Me.dgvListaBazBuchalter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnDeleteBuchalter
        '
        Me.btnDeleteBuchalter.BorderRadius = 6
        Me.btnDeleteBuchalter.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnDeleteBuchalter.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnDeleteBuchalter.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnDeleteBuchalter.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnDeleteBuchalter.FillColor = System.Drawing.Color.DarkGray
        Me.btnDeleteBuchalter.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnDeleteBuchalter.ForeColor = System.Drawing.Color.White
        Me.btnDeleteBuchalter.Location = New System.Drawing.Point(1092, 738)
        Me.btnDeleteBuchalter.Name = "btnDeleteBuchalter"
        Me.btnDeleteBuchalter.Size = New System.Drawing.Size(236, 386)
        Me.btnDeleteBuchalter.TabIndex = 70
        Me.btnDeleteBuchalter.Text = "Usuń serwer"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(160, 691)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(913, 44)
        Me.Label7.TabIndex = 69
        Me.Label7.Text = "Skonfigurowane dostępy do Buchaltera:"
        '
        'dgvListaBazBuchalter
        '
        Me.dgvListaBazBuchalter.AllowDrop = True
        Me.dgvListaBazBuchalter.AllowUserToAddRows = False
        Me.dgvListaBazBuchalter.AllowUserToDeleteRows = False
        Me.dgvListaBazBuchalter.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Control
        Me.dgvListaBazBuchalter.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvListaBazBuchalter.BackgroundColor = System.Drawing.SystemColors.ControlLight
        Me.dgvListaBazBuchalter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.ControlLight
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.ControlLight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvListaBazBuchalter.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvListaBazBuchalter.ColumnHeadersHeight = 30
        Me.dgvListaBazBuchalter.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvListaBazBuchalter.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvListaBazBuchalter.GridColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvListaBazBuchalter.Location = New System.Drawing.Point(166, 738)
        Me.dgvListaBazBuchalter.Name = "dgvListaBazBuchalter"
        Me.dgvListaBazBuchalter.ReadOnly = True
        Me.dgvListaBazBuchalter.RowHeadersVisible = False
        Me.dgvListaBazBuchalter.RowHeadersWidth = 82
        Me.dgvListaBazBuchalter.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.SystemColors.ButtonShadow
        Me.dgvListaBazBuchalter.RowTemplate.Height = 25
        Me.dgvListaBazBuchalter.Size = New System.Drawing.Size(907, 386)
        Me.dgvListaBazBuchalter.TabIndex = 68
        Me.dgvListaBazBuchalter.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        Me.dgvListaBazBuchalter.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        Me.dgvListaBazBuchalter.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        Me.dgvListaBazBuchalter.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        Me.dgvListaBazBuchalter.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        Me.dgvListaBazBuchalter.ThemeStyle.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgvListaBazBuchalter.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvListaBazBuchalter.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvListaBazBuchalter.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvListaBazBuchalter.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dgvListaBazBuchalter.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dgvListaBazBuchalter.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.dgvListaBazBuchalter.ThemeStyle.HeaderStyle.Height = 30
        Me.dgvListaBazBuchalter.ThemeStyle.ReadOnly = True
        Me.dgvListaBazBuchalter.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dgvListaBazBuchalter.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dgvListaBazBuchalter.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dgvListaBazBuchalter.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.dgvListaBazBuchalter.ThemeStyle.RowsStyle.Height = 25
        Me.dgvListaBazBuchalter.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvListaBazBuchalter.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        '
        'Guna2Separator1
        '
        Me.Guna2Separator1.Location = New System.Drawing.Point(166, 156)
        Me.Guna2Separator1.Name = "Guna2Separator1"
        Me.Guna2Separator1.Size = New System.Drawing.Size(952, 29)
        Me.Guna2Separator1.TabIndex = 67
        '
        'Guna2Separator3
        '
        Me.Guna2Separator3.Location = New System.Drawing.Point(166, 322)
        Me.Guna2Separator3.Name = "Guna2Separator3"
        Me.Guna2Separator3.Size = New System.Drawing.Size(952, 29)
        Me.Guna2Separator3.TabIndex = 66
        '
        'lblInfoText
        '
        Me.lblInfoText.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoText.Location = New System.Drawing.Point(159, 199)
        Me.lblInfoText.Name = "lblInfoText"
        Me.lblInfoText.Size = New System.Drawing.Size(932, 138)
        Me.lblInfoText.TabIndex = 65
        Me.lblInfoText.Text = "Wpisz gdzie znajduje się program Buchalter. Jeśli tego nie wiesz - zapytaj swojego" &
    " dostawcę oprogramowania lub poproś swojego Informatyka o pomoc"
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
        Me.btnAnuluj.Location = New System.Drawing.Point(662, 506)
        Me.btnAnuluj.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnAnuluj.Name = "btnAnuluj"
        Me.btnAnuluj.Size = New System.Drawing.Size(422, 131)
        Me.btnAnuluj.TabIndex = 64
        Me.btnAnuluj.Text = "Anuluj"
        '
        'btnSaveBuchalter
        '
        Me.btnSaveBuchalter.BorderRadius = 6
        Me.btnSaveBuchalter.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnSaveBuchalter.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnSaveBuchalter.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnSaveBuchalter.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnSaveBuchalter.FillColor = System.Drawing.Color.DarkGray
        Me.btnSaveBuchalter.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnSaveBuchalter.ForeColor = System.Drawing.Color.White
        Me.btnSaveBuchalter.Location = New System.Drawing.Point(166, 506)
        Me.btnSaveBuchalter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSaveBuchalter.Name = "btnSaveBuchalter"
        Me.btnSaveBuchalter.Size = New System.Drawing.Size(422, 131)
        Me.btnSaveBuchalter.TabIndex = 63
        Me.btnSaveBuchalter.Text = "Zapisz dane programu Buchalter"
        '
        'txtDataSourceBuch
        '
        Me.txtDataSourceBuch.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataSourceBuch.Location = New System.Drawing.Point(166, 423)
        Me.txtDataSourceBuch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtDataSourceBuch.Name = "txtDataSourceBuch"
        Me.txtDataSourceBuch.Size = New System.Drawing.Size(422, 39)
        Me.txtDataSourceBuch.TabIndex = 57
        Me.txtDataSourceBuch.Text = "c:\buch"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(166, 371)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(422, 36)
        Me.Label14.TabIndex = 58
        Me.Label14.Text = "Ścieżka do programu Buchalter"
        '
        'Buchalter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnDeleteBuchalter)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.dgvListaBazBuchalter)
        Me.Controls.Add(Me.Guna2Separator1)
        Me.Controls.Add(Me.Guna2Separator3)
        Me.Controls.Add(Me.lblInfoText)
        Me.Controls.Add(Me.btnAnuluj)
        Me.Controls.Add(Me.btnSaveBuchalter)
        Me.Controls.Add(Me.txtDataSourceBuch)
        Me.Controls.Add(Me.Label14)
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.Name = "Buchalter"
        Me.Size = New System.Drawing.Size(1487, 1408)
        CType(Me.dgvListaBazBuchalter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnDeleteBuchalter As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Label7 As Label
    Friend WithEvents dgvListaBazBuchalter As Guna.UI2.WinForms.Guna2DataGridView
    Friend WithEvents Guna2Separator1 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents Guna2Separator3 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents lblInfoText As Label
    Friend WithEvents btnAnuluj As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnSaveBuchalter As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents txtDataSourceBuch As TextBox
    Friend WithEvents Label14 As Label
End Class
