<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class deklaracje2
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
        Me.Label7 = New System.Windows.Forms.Label()
        Me.chkPIT4 = New Guna.UI2.WinForms.Guna2CustomCheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.chkCIT8 = New Guna.UI2.WinForms.Guna2CustomCheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chkPPE = New Guna.UI2.WinForms.Guna2CustomCheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkPIT5L = New Guna.UI2.WinForms.Guna2CustomCheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkPIT5 = New Guna.UI2.WinForms.Guna2CustomCheckBox()
        Me.btnFiltruj = New Guna.UI2.WinForms.Guna2Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkDRA = New Guna.UI2.WinForms.Guna2CustomCheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkVAT = New Guna.UI2.WinForms.Guna2CustomCheckBox()
        Me.dgvListaDeklaracje = New Guna.UI2.WinForms.Guna2DataGridView()
        Me.Guna2VSeparator1 = New Guna.UI2.WinForms.Guna2VSeparator()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.chkEmail = New Guna.UI2.WinForms.Guna2CustomCheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.chkSMS = New Guna.UI2.WinForms.Guna2CustomCheckBox()
        Me.Guna2VSeparator2 = New Guna.UI2.WinForms.Guna2VSeparator()
        Me.txtKontrahent = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtOkres = New Guna.UI2.WinForms.Guna2TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Guna2Button1 = New Guna.UI2.WinForms.Guna2Button()
        Me.AddDeklaracjaManual1 = New RenraRex.AddDeklaracjaManual()
        CType(Me.dgvListaDeklaracje, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.Location = New System.Drawing.Point(290, 26)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(36, 19)
        Me.Label7.TabIndex = 107
        Me.Label7.Text = "PIT4"
        '
        'chkPIT4
        '
        Me.chkPIT4.Checked = True
        Me.chkPIT4.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkPIT4.CheckedState.BorderRadius = 6
        Me.chkPIT4.CheckedState.BorderThickness = 0
        Me.chkPIT4.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkPIT4.Location = New System.Drawing.Point(248, 26)
        Me.chkPIT4.Margin = New System.Windows.Forms.Padding(2)
        Me.chkPIT4.Name = "chkPIT4"
        Me.chkPIT4.Size = New System.Drawing.Size(22, 23)
        Me.chkPIT4.TabIndex = 106
        Me.chkPIT4.Tag = "'PIT4'"
        Me.chkPIT4.Text = "test"
        Me.chkPIT4.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.chkPIT4.UncheckedState.BorderRadius = 6
        Me.chkPIT4.UncheckedState.BorderThickness = 0
        Me.chkPIT4.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(391, 26)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 19)
        Me.Label6.TabIndex = 105
        Me.Label6.Text = "CIT8"
        '
        'chkCIT8
        '
        Me.chkCIT8.Checked = True
        Me.chkCIT8.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkCIT8.CheckedState.BorderRadius = 6
        Me.chkCIT8.CheckedState.BorderThickness = 0
        Me.chkCIT8.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkCIT8.Location = New System.Drawing.Point(350, 26)
        Me.chkCIT8.Margin = New System.Windows.Forms.Padding(2)
        Me.chkCIT8.Name = "chkCIT8"
        Me.chkCIT8.Size = New System.Drawing.Size(22, 23)
        Me.chkCIT8.TabIndex = 104
        Me.chkCIT8.Tag = "'CIT8'"
        Me.chkCIT8.Text = "test"
        Me.chkCIT8.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.chkCIT8.UncheckedState.BorderRadius = 6
        Me.chkCIT8.UncheckedState.BorderThickness = 0
        Me.chkCIT8.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(290, 58)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 19)
        Me.Label5.TabIndex = 103
        Me.Label5.Text = "PPE"
        '
        'chkPPE
        '
        Me.chkPPE.Checked = True
        Me.chkPPE.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkPPE.CheckedState.BorderRadius = 6
        Me.chkPPE.CheckedState.BorderThickness = 0
        Me.chkPPE.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkPPE.Location = New System.Drawing.Point(248, 58)
        Me.chkPPE.Margin = New System.Windows.Forms.Padding(2)
        Me.chkPPE.Name = "chkPPE"
        Me.chkPPE.Size = New System.Drawing.Size(22, 23)
        Me.chkPPE.TabIndex = 102
        Me.chkPPE.Tag = "'PPE'"
        Me.chkPPE.Text = "test"
        Me.chkPPE.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.chkPPE.UncheckedState.BorderRadius = 6
        Me.chkPPE.UncheckedState.BorderThickness = 0
        Me.chkPPE.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(104, 58)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 19)
        Me.Label2.TabIndex = 101
        Me.Label2.Text = "PIT5L"
        '
        'chkPIT5L
        '
        Me.chkPIT5L.Checked = True
        Me.chkPIT5L.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkPIT5L.CheckedState.BorderRadius = 6
        Me.chkPIT5L.CheckedState.BorderThickness = 0
        Me.chkPIT5L.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkPIT5L.Location = New System.Drawing.Point(62, 58)
        Me.chkPIT5L.Margin = New System.Windows.Forms.Padding(2)
        Me.chkPIT5L.Name = "chkPIT5L"
        Me.chkPIT5L.Size = New System.Drawing.Size(22, 23)
        Me.chkPIT5L.TabIndex = 100
        Me.chkPIT5L.Tag = "'PIT5L'"
        Me.chkPIT5L.Text = "test"
        Me.chkPIT5L.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.chkPIT5L.UncheckedState.BorderRadius = 6
        Me.chkPIT5L.UncheckedState.BorderThickness = 0
        Me.chkPIT5L.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(201, 58)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 19)
        Me.Label1.TabIndex = 99
        Me.Label1.Text = "PIT5"
        '
        'chkPIT5
        '
        Me.chkPIT5.Checked = True
        Me.chkPIT5.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkPIT5.CheckedState.BorderRadius = 6
        Me.chkPIT5.CheckedState.BorderThickness = 0
        Me.chkPIT5.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkPIT5.Location = New System.Drawing.Point(159, 58)
        Me.chkPIT5.Margin = New System.Windows.Forms.Padding(2)
        Me.chkPIT5.Name = "chkPIT5"
        Me.chkPIT5.Size = New System.Drawing.Size(22, 23)
        Me.chkPIT5.TabIndex = 98
        Me.chkPIT5.Tag = "'PIT5'"
        Me.chkPIT5.Text = "test"
        Me.chkPIT5.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.chkPIT5.UncheckedState.BorderRadius = 6
        Me.chkPIT5.UncheckedState.BorderThickness = 0
        Me.chkPIT5.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'btnFiltruj
        '
        Me.btnFiltruj.BorderRadius = 6
        Me.btnFiltruj.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnFiltruj.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnFiltruj.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnFiltruj.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnFiltruj.FillColor = System.Drawing.Color.DarkGray
        Me.btnFiltruj.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnFiltruj.ForeColor = System.Drawing.Color.White
        Me.btnFiltruj.Location = New System.Drawing.Point(828, 38)
        Me.btnFiltruj.Margin = New System.Windows.Forms.Padding(2)
        Me.btnFiltruj.Name = "btnFiltruj"
        Me.btnFiltruj.Size = New System.Drawing.Size(140, 57)
        Me.btnFiltruj.TabIndex = 97
        Me.btnFiltruj.Text = "Filtruj"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(105, 26)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 19)
        Me.Label4.TabIndex = 96
        Me.Label4.Text = "DRA"
        '
        'chkDRA
        '
        Me.chkDRA.Checked = True
        Me.chkDRA.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkDRA.CheckedState.BorderRadius = 6
        Me.chkDRA.CheckedState.BorderThickness = 0
        Me.chkDRA.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkDRA.Location = New System.Drawing.Point(62, 26)
        Me.chkDRA.Margin = New System.Windows.Forms.Padding(2)
        Me.chkDRA.Name = "chkDRA"
        Me.chkDRA.Size = New System.Drawing.Size(22, 23)
        Me.chkDRA.TabIndex = 95
        Me.chkDRA.Tag = "'DRA'"
        Me.chkDRA.Text = "test"
        Me.chkDRA.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.chkDRA.UncheckedState.BorderRadius = 6
        Me.chkDRA.UncheckedState.BorderThickness = 0
        Me.chkDRA.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(201, 26)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 19)
        Me.Label3.TabIndex = 94
        Me.Label3.Text = "VAT"
        '
        'chkVAT
        '
        Me.chkVAT.Checked = True
        Me.chkVAT.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkVAT.CheckedState.BorderRadius = 6
        Me.chkVAT.CheckedState.BorderThickness = 0
        Me.chkVAT.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkVAT.Location = New System.Drawing.Point(159, 26)
        Me.chkVAT.Margin = New System.Windows.Forms.Padding(2)
        Me.chkVAT.Name = "chkVAT"
        Me.chkVAT.Size = New System.Drawing.Size(22, 23)
        Me.chkVAT.TabIndex = 93
        Me.chkVAT.Tag = "'VAT7'"
        Me.chkVAT.Text = "test"
        Me.chkVAT.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.chkVAT.UncheckedState.BorderRadius = 6
        Me.chkVAT.UncheckedState.BorderThickness = 0
        Me.chkVAT.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'dgvListaDeklaracje
        '
        Me.dgvListaDeklaracje.AllowDrop = True
        Me.dgvListaDeklaracje.AllowUserToAddRows = False
        Me.dgvListaDeklaracje.AllowUserToDeleteRows = False
        Me.dgvListaDeklaracje.AllowUserToResizeRows = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Control
        Me.dgvListaDeklaracje.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvListaDeklaracje.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvListaDeklaracje.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.None
        Me.dgvListaDeklaracje.BackgroundColor = System.Drawing.SystemColors.ControlLight
        Me.dgvListaDeklaracje.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.ActiveBorder
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.ControlDark
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvListaDeklaracje.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgvListaDeklaracje.ColumnHeadersHeight = 30
        Me.dgvListaDeklaracje.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvListaDeklaracje.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgvListaDeklaracje.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvListaDeklaracje.GridColor = System.Drawing.SystemColors.ButtonFace
        Me.dgvListaDeklaracje.Location = New System.Drawing.Point(62, 115)
        Me.dgvListaDeklaracje.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvListaDeklaracje.Name = "dgvListaDeklaracje"
        Me.dgvListaDeklaracje.ReadOnly = True
        Me.dgvListaDeklaracje.RowHeadersVisible = False
        Me.dgvListaDeklaracje.RowHeadersWidth = 82
        Me.dgvListaDeklaracje.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.SystemColors.ControlLight
        Me.dgvListaDeklaracje.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvListaDeklaracje.RowTemplate.Height = 32
        Me.dgvListaDeklaracje.Size = New System.Drawing.Size(1217, 459)
        Me.dgvListaDeklaracje.TabIndex = 92
        Me.dgvListaDeklaracje.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        Me.dgvListaDeklaracje.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        Me.dgvListaDeklaracje.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        Me.dgvListaDeklaracje.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        Me.dgvListaDeklaracje.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        Me.dgvListaDeklaracje.ThemeStyle.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgvListaDeklaracje.ThemeStyle.GridColor = System.Drawing.SystemColors.ButtonFace
        Me.dgvListaDeklaracje.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvListaDeklaracje.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvListaDeklaracje.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dgvListaDeklaracje.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dgvListaDeklaracje.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.dgvListaDeklaracje.ThemeStyle.HeaderStyle.Height = 30
        Me.dgvListaDeklaracje.ThemeStyle.ReadOnly = True
        Me.dgvListaDeklaracje.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dgvListaDeklaracje.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dgvListaDeklaracje.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dgvListaDeklaracje.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.dgvListaDeklaracje.ThemeStyle.RowsStyle.Height = 32
        Me.dgvListaDeklaracje.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvListaDeklaracje.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        '
        'Guna2VSeparator1
        '
        Me.Guna2VSeparator1.Location = New System.Drawing.Point(454, 17)
        Me.Guna2VSeparator1.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2VSeparator1.Name = "Guna2VSeparator1"
        Me.Guna2VSeparator1.Size = New System.Drawing.Size(5, 83)
        Me.Guna2VSeparator1.TabIndex = 108
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(537, 26)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 19)
        Me.Label8.TabIndex = 110
        Me.Label8.Text = "Email"
        '
        'chkEmail
        '
        Me.chkEmail.Checked = True
        Me.chkEmail.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkEmail.CheckedState.BorderRadius = 6
        Me.chkEmail.CheckedState.BorderThickness = 0
        Me.chkEmail.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkEmail.Location = New System.Drawing.Point(496, 26)
        Me.chkEmail.Margin = New System.Windows.Forms.Padding(2)
        Me.chkEmail.Name = "chkEmail"
        Me.chkEmail.Size = New System.Drawing.Size(22, 23)
        Me.chkEmail.TabIndex = 109
        Me.chkEmail.Tag = "'CIT8'"
        Me.chkEmail.Text = "test"
        Me.chkEmail.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.chkEmail.UncheckedState.BorderRadius = 6
        Me.chkEmail.UncheckedState.BorderThickness = 0
        Me.chkEmail.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.Location = New System.Drawing.Point(537, 58)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(36, 19)
        Me.Label9.TabIndex = 112
        Me.Label9.Text = "SMS"
        '
        'chkSMS
        '
        Me.chkSMS.Checked = True
        Me.chkSMS.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkSMS.CheckedState.BorderRadius = 6
        Me.chkSMS.CheckedState.BorderThickness = 0
        Me.chkSMS.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkSMS.Location = New System.Drawing.Point(496, 58)
        Me.chkSMS.Margin = New System.Windows.Forms.Padding(2)
        Me.chkSMS.Name = "chkSMS"
        Me.chkSMS.Size = New System.Drawing.Size(22, 23)
        Me.chkSMS.TabIndex = 111
        Me.chkSMS.Tag = "'CIT8'"
        Me.chkSMS.Text = "test"
        Me.chkSMS.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.chkSMS.UncheckedState.BorderRadius = 6
        Me.chkSMS.UncheckedState.BorderThickness = 0
        Me.chkSMS.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'Guna2VSeparator2
        '
        Me.Guna2VSeparator2.Location = New System.Drawing.Point(622, 17)
        Me.Guna2VSeparator2.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2VSeparator2.Name = "Guna2VSeparator2"
        Me.Guna2VSeparator2.Size = New System.Drawing.Size(5, 83)
        Me.Guna2VSeparator2.TabIndex = 113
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
        Me.txtKontrahent.Location = New System.Drawing.Point(644, 33)
        Me.txtKontrahent.Name = "txtKontrahent"
        Me.txtKontrahent.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtKontrahent.PlaceholderText = ""
        Me.txtKontrahent.SelectedText = ""
        Me.txtKontrahent.Size = New System.Drawing.Size(160, 23)
        Me.txtKontrahent.TabIndex = 114
        '
        'txtOkres
        '
        Me.txtOkres.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOkres.DefaultText = ""
        Me.txtOkres.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtOkres.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtOkres.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtOkres.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtOkres.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtOkres.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtOkres.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtOkres.Location = New System.Drawing.Point(644, 73)
        Me.txtOkres.Name = "txtOkres"
        Me.txtOkres.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtOkres.PlaceholderText = ""
        Me.txtOkres.SelectedText = ""
        Me.txtOkres.Size = New System.Drawing.Size(160, 23)
        Me.txtOkres.TabIndex = 115
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(642, 12)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(81, 19)
        Me.Label10.TabIndex = 116
        Me.Label10.Text = "Kontrahent:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.Location = New System.Drawing.Point(643, 56)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(50, 17)
        Me.Label11.TabIndex = 117
        Me.Label11.Text = "Okres:"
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
        Me.Guna2Button1.Location = New System.Drawing.Point(982, 38)
        Me.Guna2Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Button1.Name = "Guna2Button1"
        Me.Guna2Button1.Size = New System.Drawing.Size(140, 57)
        Me.Guna2Button1.TabIndex = 119
        Me.Guna2Button1.Text = "Dodaj wpis ręcznie"
        '
        'AddDeklaracjaManual1
        '
        Me.AddDeklaracjaManual1.BackColor = System.Drawing.SystemColors.HighlightText
        Me.AddDeklaracjaManual1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AddDeklaracjaManual1.Location = New System.Drawing.Point(263, 178)
        Me.AddDeklaracjaManual1.Name = "AddDeklaracjaManual1"
        Me.AddDeklaracjaManual1.Size = New System.Drawing.Size(671, 564)
        Me.AddDeklaracjaManual1.TabIndex = 118
        Me.AddDeklaracjaManual1.Visible = False
        '
        'deklaracje2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Guna2Button1)
        Me.Controls.Add(Me.AddDeklaracjaManual1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtKontrahent)
        Me.Controls.Add(Me.txtOkres)
        Me.Controls.Add(Me.Guna2VSeparator2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.chkSMS)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.chkEmail)
        Me.Controls.Add(Me.Guna2VSeparator1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.chkPIT4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.chkCIT8)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.chkPPE)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.chkPIT5L)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkPIT5)
        Me.Controls.Add(Me.btnFiltruj)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.chkDRA)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.chkVAT)
        Me.Controls.Add(Me.dgvListaDeklaracje)
        Me.Name = "deklaracje2"
        Me.Size = New System.Drawing.Size(1299, 725)
        CType(Me.dgvListaDeklaracje, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label7 As Label
    Friend WithEvents chkPIT4 As Guna.UI2.WinForms.Guna2CustomCheckBox
    Friend WithEvents Label6 As Label
    Friend WithEvents chkCIT8 As Guna.UI2.WinForms.Guna2CustomCheckBox
    Friend WithEvents Label5 As Label
    Friend WithEvents chkPPE As Guna.UI2.WinForms.Guna2CustomCheckBox
    Friend WithEvents Label2 As Label
    Friend WithEvents chkPIT5L As Guna.UI2.WinForms.Guna2CustomCheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents chkPIT5 As Guna.UI2.WinForms.Guna2CustomCheckBox
    Friend WithEvents btnFiltruj As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Label4 As Label
    Friend WithEvents chkDRA As Guna.UI2.WinForms.Guna2CustomCheckBox
    Friend WithEvents Label3 As Label
    Friend WithEvents chkVAT As Guna.UI2.WinForms.Guna2CustomCheckBox
    Friend WithEvents dgvListaDeklaracje As Guna.UI2.WinForms.Guna2DataGridView
    Friend WithEvents Guna2VSeparator1 As Guna.UI2.WinForms.Guna2VSeparator
    Friend WithEvents Label8 As Label
    Friend WithEvents chkEmail As Guna.UI2.WinForms.Guna2CustomCheckBox
    Friend WithEvents Label9 As Label
    Friend WithEvents chkSMS As Guna.UI2.WinForms.Guna2CustomCheckBox
    Friend WithEvents Guna2VSeparator2 As Guna.UI2.WinForms.Guna2VSeparator
    Friend WithEvents txtKontrahent As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtOkres As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents AddDeklaracjaManual1 As AddDeklaracjaManual
    Friend WithEvents Guna2Button1 As Guna.UI2.WinForms.Guna2Button
End Class
