<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class KSEF
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.uxTimeToField = New System.Windows.Forms.DateTimePicker()
        Me.uxEnvironmentField = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.uxKsefTokenField = New Guna.UI2.WinForms.Guna2TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.uxIdentifierField = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.uxIdentifierTypeField = New System.Windows.Forms.ComboBox()
        Me.uxDateFromField = New System.Windows.Forms.DateTimePicker()
        Me.uxTimeFromField = New System.Windows.Forms.DateTimePicker()
        Me.btnStart = New Guna.UI2.WinForms.Guna2Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.uxDateToField = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.uxKsefOptionsGroup = New System.Windows.Forms.GroupBox()
        Me.uxLogField = New System.Windows.Forms.TextBox()
        Me.dgvFirmyKSEF = New Guna.UI2.WinForms.Guna2DataGridView()
        Me.Guna2Button1 = New Guna.UI2.WinForms.Guna2Button()
        Me.Guna2Button2 = New Guna.UI2.WinForms.Guna2Button()
        Me.uxKsefOptionsGroup.SuspendLayout()
        CType(Me.dgvFirmyKSEF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxTimeToField
        '
        Me.uxTimeToField.CalendarMonthBackground = System.Drawing.SystemColors.Control
        Me.uxTimeToField.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.uxTimeToField.Location = New System.Drawing.Point(1643, 180)
        Me.uxTimeToField.Margin = New System.Windows.Forms.Padding(6)
        Me.uxTimeToField.Name = "uxTimeToField"
        Me.uxTimeToField.Size = New System.Drawing.Size(170, 31)
        Me.uxTimeToField.TabIndex = 34
        '
        'uxEnvironmentField
        '
        Me.uxEnvironmentField.BackColor = System.Drawing.Color.Transparent
        Me.uxEnvironmentField.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.uxEnvironmentField.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxEnvironmentField.Enabled = False
        Me.uxEnvironmentField.FillColor = System.Drawing.SystemColors.Control
        Me.uxEnvironmentField.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.uxEnvironmentField.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.uxEnvironmentField.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.uxEnvironmentField.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.uxEnvironmentField.ItemHeight = 20
        Me.uxEnvironmentField.Items.AddRange(New Object() {"PROD", "DEMO", "TEST"})
        Me.uxEnvironmentField.Location = New System.Drawing.Point(280, 58)
        Me.uxEnvironmentField.Margin = New System.Windows.Forms.Padding(6)
        Me.uxEnvironmentField.Name = "uxEnvironmentField"
        Me.uxEnvironmentField.Size = New System.Drawing.Size(562, 26)
        Me.uxEnvironmentField.TabIndex = 14
        '
        'uxKsefTokenField
        '
        Me.uxKsefTokenField.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.uxKsefTokenField.DefaultText = ""
        Me.uxKsefTokenField.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.uxKsefTokenField.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.uxKsefTokenField.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.uxKsefTokenField.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.uxKsefTokenField.Enabled = False
        Me.uxKsefTokenField.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.uxKsefTokenField.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.uxKsefTokenField.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.uxKsefTokenField.Location = New System.Drawing.Point(280, 190)
        Me.uxKsefTokenField.Margin = New System.Windows.Forms.Padding(12)
        Me.uxKsefTokenField.Name = "uxKsefTokenField"
        Me.uxKsefTokenField.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.uxKsefTokenField.PlaceholderText = ""
        Me.uxKsefTokenField.SelectedText = ""
        Me.uxKsefTokenField.Size = New System.Drawing.Size(562, 48)
        Me.uxKsefTokenField.TabIndex = 13
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(24, 190)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(99, 37)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Token: "
        '
        'uxIdentifierField
        '
        Me.uxIdentifierField.Enabled = False
        Me.uxIdentifierField.Location = New System.Drawing.Point(648, 123)
        Me.uxIdentifierField.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.uxIdentifierField.Name = "uxIdentifierField"
        Me.uxIdentifierField.Size = New System.Drawing.Size(194, 43)
        Me.uxIdentifierField.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(468, 125)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(173, 37)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Identyfikator:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Enabled = False
        Me.Label2.Location = New System.Drawing.Point(24, 121)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(236, 37)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Typ identyfikatora:"
        '
        'uxIdentifierTypeField
        '
        Me.uxIdentifierTypeField.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxIdentifierTypeField.Enabled = False
        Me.uxIdentifierTypeField.FormattingEnabled = True
        Me.uxIdentifierTypeField.Items.AddRange(New Object() {"onip", "oint"})
        Me.uxIdentifierTypeField.Location = New System.Drawing.Point(280, 117)
        Me.uxIdentifierTypeField.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.uxIdentifierTypeField.Name = "uxIdentifierTypeField"
        Me.uxIdentifierTypeField.Size = New System.Drawing.Size(180, 45)
        Me.uxIdentifierTypeField.TabIndex = 8
        '
        'uxDateFromField
        '
        Me.uxDateFromField.CalendarMonthBackground = System.Drawing.SystemColors.Control
        Me.uxDateFromField.CustomFormat = "yyyy-MM-dd"
        Me.uxDateFromField.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxDateFromField.Location = New System.Drawing.Point(1429, 115)
        Me.uxDateFromField.Margin = New System.Windows.Forms.Padding(6)
        Me.uxDateFromField.Name = "uxDateFromField"
        Me.uxDateFromField.Size = New System.Drawing.Size(200, 31)
        Me.uxDateFromField.TabIndex = 32
        '
        'uxTimeFromField
        '
        Me.uxTimeFromField.CalendarMonthBackground = System.Drawing.SystemColors.Control
        Me.uxTimeFromField.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.uxTimeFromField.Location = New System.Drawing.Point(1645, 115)
        Me.uxTimeFromField.Margin = New System.Windows.Forms.Padding(6)
        Me.uxTimeFromField.Name = "uxTimeFromField"
        Me.uxTimeFromField.Size = New System.Drawing.Size(170, 31)
        Me.uxTimeFromField.TabIndex = 31
        '
        'btnStart
        '
        Me.btnStart.BorderRadius = 6
        Me.btnStart.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnStart.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnStart.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnStart.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnStart.FillColor = System.Drawing.Color.DarkGray
        Me.btnStart.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnStart.ForeColor = System.Drawing.Color.White
        Me.btnStart.Location = New System.Drawing.Point(975, 105)
        Me.btnStart.Margin = New System.Windows.Forms.Padding(4)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(240, 115)
        Me.btnStart.TabIndex = 28
        Me.btnStart.Text = "Start"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 52)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(161, 37)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Środowisko:"
        '
        'uxDateToField
        '
        Me.uxDateToField.CalendarMonthBackground = System.Drawing.SystemColors.Control
        Me.uxDateToField.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxDateToField.Location = New System.Drawing.Point(1427, 180)
        Me.uxDateToField.Margin = New System.Windows.Forms.Padding(6)
        Me.uxDateToField.Name = "uxDateToField"
        Me.uxDateToField.Size = New System.Drawing.Size(200, 31)
        Me.uxDateToField.TabIndex = 33
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(1355, 178)
        Me.Label6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 32)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "Do:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(1355, 118)
        Me.Label5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 32)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "Od:"
        '
        'uxKsefOptionsGroup
        '
        Me.uxKsefOptionsGroup.Controls.Add(Me.uxEnvironmentField)
        Me.uxKsefOptionsGroup.Controls.Add(Me.uxKsefTokenField)
        Me.uxKsefOptionsGroup.Controls.Add(Me.Label4)
        Me.uxKsefOptionsGroup.Controls.Add(Me.uxIdentifierField)
        Me.uxKsefOptionsGroup.Controls.Add(Me.Label3)
        Me.uxKsefOptionsGroup.Controls.Add(Me.Label2)
        Me.uxKsefOptionsGroup.Controls.Add(Me.uxIdentifierTypeField)
        Me.uxKsefOptionsGroup.Controls.Add(Me.Label1)
        Me.uxKsefOptionsGroup.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.uxKsefOptionsGroup.Location = New System.Drawing.Point(985, 247)
        Me.uxKsefOptionsGroup.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.uxKsefOptionsGroup.Name = "uxKsefOptionsGroup"
        Me.uxKsefOptionsGroup.Padding = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.uxKsefOptionsGroup.Size = New System.Drawing.Size(848, 273)
        Me.uxKsefOptionsGroup.TabIndex = 27
        Me.uxKsefOptionsGroup.TabStop = False
        Me.uxKsefOptionsGroup.Text = "Opcje KSeF"
        '
        'uxLogField
        '
        Me.uxLogField.Location = New System.Drawing.Point(975, 555)
        Me.uxLogField.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.uxLogField.Multiline = True
        Me.uxLogField.Name = "uxLogField"
        Me.uxLogField.ReadOnly = True
        Me.uxLogField.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.uxLogField.Size = New System.Drawing.Size(858, 725)
        Me.uxLogField.TabIndex = 26
        '
        'dgvFirmyKSEF
        '
        Me.dgvFirmyKSEF.AllowDrop = True
        Me.dgvFirmyKSEF.AllowUserToAddRows = False
        Me.dgvFirmyKSEF.AllowUserToDeleteRows = False
        Me.dgvFirmyKSEF.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Control
        Me.dgvFirmyKSEF.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvFirmyKSEF.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.None
        Me.dgvFirmyKSEF.BackgroundColor = System.Drawing.SystemColors.ControlLight
        Me.dgvFirmyKSEF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.ActiveBorder
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.ControlDark
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvFirmyKSEF.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvFirmyKSEF.ColumnHeadersHeight = 30
        Me.dgvFirmyKSEF.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFirmyKSEF.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvFirmyKSEF.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvFirmyKSEF.GridColor = System.Drawing.SystemColors.ButtonFace
        Me.dgvFirmyKSEF.Location = New System.Drawing.Point(118, 247)
        Me.dgvFirmyKSEF.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvFirmyKSEF.Name = "dgvFirmyKSEF"
        Me.dgvFirmyKSEF.RowHeadersVisible = False
        Me.dgvFirmyKSEF.RowHeadersWidth = 82
        Me.dgvFirmyKSEF.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.SystemColors.ControlLight
        Me.dgvFirmyKSEF.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvFirmyKSEF.RowTemplate.Height = 32
        Me.dgvFirmyKSEF.Size = New System.Drawing.Size(835, 1033)
        Me.dgvFirmyKSEF.TabIndex = 42
        Me.dgvFirmyKSEF.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        Me.dgvFirmyKSEF.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        Me.dgvFirmyKSEF.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        Me.dgvFirmyKSEF.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        Me.dgvFirmyKSEF.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        Me.dgvFirmyKSEF.ThemeStyle.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgvFirmyKSEF.ThemeStyle.GridColor = System.Drawing.SystemColors.ButtonFace
        Me.dgvFirmyKSEF.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvFirmyKSEF.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvFirmyKSEF.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dgvFirmyKSEF.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dgvFirmyKSEF.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.dgvFirmyKSEF.ThemeStyle.HeaderStyle.Height = 30
        Me.dgvFirmyKSEF.ThemeStyle.ReadOnly = False
        Me.dgvFirmyKSEF.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dgvFirmyKSEF.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dgvFirmyKSEF.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dgvFirmyKSEF.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.dgvFirmyKSEF.ThemeStyle.RowsStyle.Height = 32
        Me.dgvFirmyKSEF.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvFirmyKSEF.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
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
        Me.Guna2Button1.Location = New System.Drawing.Point(118, 105)
        Me.Guna2Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Guna2Button1.Name = "Guna2Button1"
        Me.Guna2Button1.Size = New System.Drawing.Size(240, 115)
        Me.Guna2Button1.TabIndex = 43
        Me.Guna2Button1.Text = "Zaznacz"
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
        Me.Guna2Button2.Location = New System.Drawing.Point(381, 105)
        Me.Guna2Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Guna2Button2.Name = "Guna2Button2"
        Me.Guna2Button2.Size = New System.Drawing.Size(240, 115)
        Me.Guna2Button2.TabIndex = 44
        Me.Guna2Button2.Text = "Odznacz"
        '
        'KSEF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Guna2Button2)
        Me.Controls.Add(Me.Guna2Button1)
        Me.Controls.Add(Me.dgvFirmyKSEF)
        Me.Controls.Add(Me.uxTimeToField)
        Me.Controls.Add(Me.uxDateFromField)
        Me.Controls.Add(Me.uxTimeFromField)
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.uxDateToField)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.uxKsefOptionsGroup)
        Me.Controls.Add(Me.uxLogField)
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.Name = "KSEF"
        Me.Size = New System.Drawing.Size(2048, 1487)
        Me.uxKsefOptionsGroup.ResumeLayout(False)
        Me.uxKsefOptionsGroup.PerformLayout()
        CType(Me.dgvFirmyKSEF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents uxTimeToField As DateTimePicker
    Friend WithEvents uxEnvironmentField As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents uxKsefTokenField As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents uxIdentifierField As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents uxIdentifierTypeField As ComboBox
    Friend WithEvents uxDateFromField As DateTimePicker
    Friend WithEvents uxTimeFromField As DateTimePicker
    Friend WithEvents btnStart As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Label1 As Label
    Friend WithEvents uxDateToField As DateTimePicker
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents uxKsefOptionsGroup As GroupBox
    Friend WithEvents uxLogField As TextBox
    Friend WithEvents dgvFirmyKSEF As Guna.UI2.WinForms.Guna2DataGridView
    Friend WithEvents Guna2Button1 As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Guna2Button2 As Guna.UI2.WinForms.Guna2Button
End Class
