<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KONTRAHENCI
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
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgvListaFirm = New Guna.UI2.WinForms.Guna2DataGridView()
        Me.Guna2Button5 = New Guna.UI2.WinForms.Guna2Button()
        Me.Guna2Button1 = New Guna.UI2.WinForms.Guna2Button()
        Me.Guna2Button2 = New Guna.UI2.WinForms.Guna2Button()
        Me.chkActive = New Guna.UI2.WinForms.Guna2CustomCheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkNotActive = New Guna.UI2.WinForms.Guna2CustomCheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkNew = New Guna.UI2.WinForms.Guna2CustomCheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkDeleted = New Guna.UI2.WinForms.Guna2CustomCheckBox()
        Me.Guna2VSeparator1 = New Guna.UI2.WinForms.Guna2VSeparator()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtKontrahent = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtNIP = New Guna.UI2.WinForms.Guna2TextBox()
        Me.btnFiltruj = New Guna.UI2.WinForms.Guna2Button()
        Me.Guna2VSeparator2 = New Guna.UI2.WinForms.Guna2VSeparator()
        Me.btnEditKontrahent = New Guna.UI2.WinForms.Guna2Button()
        Me.Kontrahenci_edit1 = New RenraRex.Kontrahenci_edit()
        Me.btnAddKontrahent = New Guna.UI2.WinForms.Guna2Button()
        Me.Kontrahenci_add1 = New RenraRex.kontrahenci_add()
        CType(Me.dgvListaFirm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvListaFirm
        '
        Me.dgvListaFirm.AllowDrop = True
        Me.dgvListaFirm.AllowUserToAddRows = False
        Me.dgvListaFirm.AllowUserToDeleteRows = False
        Me.dgvListaFirm.AllowUserToResizeRows = False
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Control
        Me.dgvListaFirm.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle28
        Me.dgvListaFirm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvListaFirm.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.None
        Me.dgvListaFirm.BackgroundColor = System.Drawing.SystemColors.ControlLight
        Me.dgvListaFirm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.ActiveBorder
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.ControlDark
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvListaFirm.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle29
        Me.dgvListaFirm.ColumnHeadersHeight = 30
        Me.dgvListaFirm.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvListaFirm.DefaultCellStyle = DataGridViewCellStyle30
        Me.dgvListaFirm.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvListaFirm.GridColor = System.Drawing.SystemColors.ButtonFace
        Me.dgvListaFirm.Location = New System.Drawing.Point(124, 221)
        Me.dgvListaFirm.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvListaFirm.Name = "dgvListaFirm"
        Me.dgvListaFirm.RowHeadersVisible = False
        Me.dgvListaFirm.RowHeadersWidth = 82
        Me.dgvListaFirm.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.SystemColors.ControlLight
        Me.dgvListaFirm.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvListaFirm.RowTemplate.Height = 32
        Me.dgvListaFirm.Size = New System.Drawing.Size(2592, 1032)
        Me.dgvListaFirm.TabIndex = 41
        Me.dgvListaFirm.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        Me.dgvListaFirm.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        Me.dgvListaFirm.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        Me.dgvListaFirm.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        Me.dgvListaFirm.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        Me.dgvListaFirm.ThemeStyle.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgvListaFirm.ThemeStyle.GridColor = System.Drawing.SystemColors.ButtonFace
        Me.dgvListaFirm.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvListaFirm.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvListaFirm.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dgvListaFirm.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dgvListaFirm.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.dgvListaFirm.ThemeStyle.HeaderStyle.Height = 30
        Me.dgvListaFirm.ThemeStyle.ReadOnly = False
        Me.dgvListaFirm.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dgvListaFirm.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dgvListaFirm.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dgvListaFirm.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.dgvListaFirm.ThemeStyle.RowsStyle.Height = 32
        Me.dgvListaFirm.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvListaFirm.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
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
        Me.Guna2Button5.Location = New System.Drawing.Point(1272, 60)
        Me.Guna2Button5.Margin = New System.Windows.Forms.Padding(4)
        Me.Guna2Button5.Name = "Guna2Button5"
        Me.Guna2Button5.Size = New System.Drawing.Size(280, 110)
        Me.Guna2Button5.TabIndex = 42
        Me.Guna2Button5.Text = "Zapisz i aktywuj zaznaczonych"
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
        Me.Guna2Button1.Location = New System.Drawing.Point(1588, 60)
        Me.Guna2Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Guna2Button1.Name = "Guna2Button1"
        Me.Guna2Button1.Size = New System.Drawing.Size(280, 110)
        Me.Guna2Button1.TabIndex = 43
        Me.Guna2Button1.Text = "Dezaktywuj zaznaczonych"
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
        Me.Guna2Button2.Location = New System.Drawing.Point(1904, 60)
        Me.Guna2Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Guna2Button2.Name = "Guna2Button2"
        Me.Guna2Button2.Size = New System.Drawing.Size(280, 110)
        Me.Guna2Button2.TabIndex = 44
        Me.Guna2Button2.Text = "Aktywuj zaznaczonych"
        '
        'chkActive
        '
        Me.chkActive.Checked = True
        Me.chkActive.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkActive.CheckedState.BorderRadius = 6
        Me.chkActive.CheckedState.BorderThickness = 0
        Me.chkActive.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkActive.Location = New System.Drawing.Point(124, 50)
        Me.chkActive.Margin = New System.Windows.Forms.Padding(4)
        Me.chkActive.Name = "chkActive"
        Me.chkActive.Size = New System.Drawing.Size(44, 44)
        Me.chkActive.TabIndex = 46
        Me.chkActive.Tag = "1"
        Me.chkActive.Text = "test"
        Me.chkActive.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.chkActive.UncheckedState.BorderRadius = 6
        Me.chkActive.UncheckedState.BorderThickness = 0
        Me.chkActive.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(184, 58)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(111, 37)
        Me.Label1.TabIndex = 48
        Me.Label1.Text = "Aktywni"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(184, 119)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(149, 37)
        Me.Label2.TabIndex = 50
        Me.Label2.Text = "Nieaktywni"
        '
        'chkNotActive
        '
        Me.chkNotActive.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkNotActive.CheckedState.BorderRadius = 6
        Me.chkNotActive.CheckedState.BorderThickness = 0
        Me.chkNotActive.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkNotActive.Location = New System.Drawing.Point(124, 111)
        Me.chkNotActive.Margin = New System.Windows.Forms.Padding(4)
        Me.chkNotActive.Name = "chkNotActive"
        Me.chkNotActive.Size = New System.Drawing.Size(44, 44)
        Me.chkNotActive.TabIndex = 49
        Me.chkNotActive.Tag = "-1"
        Me.chkNotActive.Text = "test"
        Me.chkNotActive.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.chkNotActive.UncheckedState.BorderRadius = 6
        Me.chkNotActive.UncheckedState.BorderThickness = 0
        Me.chkNotActive.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(412, 58)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 37)
        Me.Label3.TabIndex = 52
        Me.Label3.Text = "Nowi"
        '
        'chkNew
        '
        Me.chkNew.Checked = True
        Me.chkNew.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkNew.CheckedState.BorderRadius = 6
        Me.chkNew.CheckedState.BorderThickness = 0
        Me.chkNew.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkNew.Location = New System.Drawing.Point(352, 50)
        Me.chkNew.Margin = New System.Windows.Forms.Padding(4)
        Me.chkNew.Name = "chkNew"
        Me.chkNew.Size = New System.Drawing.Size(44, 44)
        Me.chkNew.TabIndex = 51
        Me.chkNew.Tag = "0"
        Me.chkNew.Text = "test"
        Me.chkNew.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.chkNew.UncheckedState.BorderRadius = 6
        Me.chkNew.UncheckedState.BorderThickness = 0
        Me.chkNew.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(412, 119)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(117, 37)
        Me.Label4.TabIndex = 54
        Me.Label4.Text = "Usunięci"
        '
        'chkDeleted
        '
        Me.chkDeleted.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkDeleted.CheckedState.BorderRadius = 6
        Me.chkDeleted.CheckedState.BorderThickness = 0
        Me.chkDeleted.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkDeleted.Location = New System.Drawing.Point(352, 111)
        Me.chkDeleted.Margin = New System.Windows.Forms.Padding(4)
        Me.chkDeleted.Name = "chkDeleted"
        Me.chkDeleted.Size = New System.Drawing.Size(44, 44)
        Me.chkDeleted.TabIndex = 53
        Me.chkDeleted.Tag = "-100"
        Me.chkDeleted.Text = "test"
        Me.chkDeleted.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.chkDeleted.UncheckedState.BorderRadius = 6
        Me.chkDeleted.UncheckedState.BorderThickness = 0
        Me.chkDeleted.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'Guna2VSeparator1
        '
        Me.Guna2VSeparator1.Location = New System.Drawing.Point(540, 29)
        Me.Guna2VSeparator1.Margin = New System.Windows.Forms.Padding(4)
        Me.Guna2VSeparator1.Name = "Guna2VSeparator1"
        Me.Guna2VSeparator1.Size = New System.Drawing.Size(11, 160)
        Me.Guna2VSeparator1.TabIndex = 56
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.Location = New System.Drawing.Point(573, 98)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(68, 31)
        Me.Label11.TabIndex = 122
        Me.Label11.Text = "NIP:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(572, 11)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(154, 37)
        Me.Label10.TabIndex = 121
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
        Me.txtKontrahent.Location = New System.Drawing.Point(576, 54)
        Me.txtKontrahent.Margin = New System.Windows.Forms.Padding(8, 11, 8, 11)
        Me.txtKontrahent.Name = "txtKontrahent"
        Me.txtKontrahent.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtKontrahent.PlaceholderText = ""
        Me.txtKontrahent.SelectedText = ""
        Me.txtKontrahent.Size = New System.Drawing.Size(320, 44)
        Me.txtKontrahent.TabIndex = 119
        '
        'txtNIP
        '
        Me.txtNIP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNIP.DefaultText = ""
        Me.txtNIP.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtNIP.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtNIP.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNIP.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNIP.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNIP.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNIP.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNIP.Location = New System.Drawing.Point(576, 131)
        Me.txtNIP.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.txtNIP.Name = "txtNIP"
        Me.txtNIP.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtNIP.PlaceholderText = ""
        Me.txtNIP.SelectedText = ""
        Me.txtNIP.Size = New System.Drawing.Size(320, 44)
        Me.txtNIP.TabIndex = 120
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
        Me.btnFiltruj.Location = New System.Drawing.Point(944, 64)
        Me.btnFiltruj.Margin = New System.Windows.Forms.Padding(4)
        Me.btnFiltruj.Name = "btnFiltruj"
        Me.btnFiltruj.Size = New System.Drawing.Size(280, 110)
        Me.btnFiltruj.TabIndex = 118
        Me.btnFiltruj.Text = "Filtruj"
        '
        'Guna2VSeparator2
        '
        Me.Guna2VSeparator2.Location = New System.Drawing.Point(1243, 29)
        Me.Guna2VSeparator2.Margin = New System.Windows.Forms.Padding(4)
        Me.Guna2VSeparator2.Name = "Guna2VSeparator2"
        Me.Guna2VSeparator2.Size = New System.Drawing.Size(11, 160)
        Me.Guna2VSeparator2.TabIndex = 123
        '
        'btnEditKontrahent
        '
        Me.btnEditKontrahent.BorderRadius = 6
        Me.btnEditKontrahent.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnEditKontrahent.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnEditKontrahent.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnEditKontrahent.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnEditKontrahent.FillColor = System.Drawing.Color.DarkGray
        Me.btnEditKontrahent.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnEditKontrahent.ForeColor = System.Drawing.Color.White
        Me.btnEditKontrahent.Location = New System.Drawing.Point(2221, 60)
        Me.btnEditKontrahent.Margin = New System.Windows.Forms.Padding(4)
        Me.btnEditKontrahent.Name = "btnEditKontrahent"
        Me.btnEditKontrahent.Size = New System.Drawing.Size(280, 110)
        Me.btnEditKontrahent.TabIndex = 124
        Me.btnEditKontrahent.Text = "Edytuj Kontrahenta"
        '
        'Kontrahenci_edit1
        '
        Me.Kontrahenci_edit1.BackColor = System.Drawing.SystemColors.HighlightText
        Me.Kontrahenci_edit1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Kontrahenci_edit1.Location = New System.Drawing.Point(696, 340)
        Me.Kontrahenci_edit1.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.Kontrahenci_edit1.Name = "Kontrahenci_edit1"
        Me.Kontrahenci_edit1.Size = New System.Drawing.Size(1322, 1027)
        Me.Kontrahenci_edit1.TabIndex = 125
        Me.Kontrahenci_edit1.Visible = False
        '
        'btnAddKontrahent
        '
        Me.btnAddKontrahent.BorderRadius = 6
        Me.btnAddKontrahent.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnAddKontrahent.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnAddKontrahent.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnAddKontrahent.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnAddKontrahent.FillColor = System.Drawing.Color.DarkGray
        Me.btnAddKontrahent.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnAddKontrahent.ForeColor = System.Drawing.Color.White
        Me.btnAddKontrahent.Location = New System.Drawing.Point(2541, 60)
        Me.btnAddKontrahent.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAddKontrahent.Name = "btnAddKontrahent"
        Me.btnAddKontrahent.Size = New System.Drawing.Size(280, 110)
        Me.btnAddKontrahent.TabIndex = 126
        Me.btnAddKontrahent.Text = "Dodaj Kontrahenta"
        '
        'Kontrahenci_add1
        '
        Me.Kontrahenci_add1.BackColor = System.Drawing.SystemColors.HighlightText
        Me.Kontrahenci_add1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Kontrahenci_add1.Location = New System.Drawing.Point(696, 340)
        Me.Kontrahenci_add1.Name = "Kontrahenci_add1"
        Me.Kontrahenci_add1.Size = New System.Drawing.Size(1322, 1027)
        Me.Kontrahenci_add1.TabIndex = 127
        Me.Kontrahenci_add1.Visible = False
        '
        'KONTRAHENCI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Kontrahenci_add1)
        Me.Controls.Add(Me.btnAddKontrahent)
        Me.Controls.Add(Me.Kontrahenci_edit1)
        Me.Controls.Add(Me.btnEditKontrahent)
        Me.Controls.Add(Me.Guna2VSeparator2)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtKontrahent)
        Me.Controls.Add(Me.txtNIP)
        Me.Controls.Add(Me.btnFiltruj)
        Me.Controls.Add(Me.Guna2VSeparator1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.chkDeleted)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.chkNew)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.chkNotActive)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkActive)
        Me.Controls.Add(Me.Guna2Button2)
        Me.Controls.Add(Me.Guna2Button1)
        Me.Controls.Add(Me.Guna2Button5)
        Me.Controls.Add(Me.dgvListaFirm)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "KONTRAHENCI"
        Me.Size = New System.Drawing.Size(2744, 1394)
        CType(Me.dgvListaFirm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Guna2DataGridViewStyler1 As Guna.UI2.WinForms.Guna2DataGridViewStyler
    Friend WithEvents dgvListaFirm As Guna.UI2.WinForms.Guna2DataGridView
    Friend WithEvents Guna2Button5 As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Guna2Button1 As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Guna2Button2 As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents chkActive As Guna.UI2.WinForms.Guna2CustomCheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents chkNotActive As Guna.UI2.WinForms.Guna2CustomCheckBox
    Friend WithEvents Label3 As Label
    Friend WithEvents chkNew As Guna.UI2.WinForms.Guna2CustomCheckBox
    Friend WithEvents Label4 As Label
    Friend WithEvents chkDeleted As Guna.UI2.WinForms.Guna2CustomCheckBox
    Friend WithEvents Guna2VSeparator1 As Guna.UI2.WinForms.Guna2VSeparator
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents txtKontrahent As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtNIP As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents btnFiltruj As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Guna2VSeparator2 As Guna.UI2.WinForms.Guna2VSeparator
    Friend WithEvents btnEditKontrahent As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Kontrahenci_edit1 As Kontrahenci_edit
    Friend WithEvents btnAddKontrahent As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Kontrahenci_add1 As kontrahenci_add
End Class
