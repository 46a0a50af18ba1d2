<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class AddDeklaracjaManual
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
        Me.Guna2Button1 = New Guna.UI2.WinForms.Guna2Button()
        Me.btnZapisz = New Guna.UI2.WinForms.Guna2Button()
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
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkDRA = New Guna.UI2.WinForms.Guna2CustomCheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkVAT = New Guna.UI2.WinForms.Guna2CustomCheckBox()
        Me.txtDRAkwota = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtVATkwota = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtPIT5Lkwota = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtPIT5kwota = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtPPEkwota = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtCITkwota = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtPIT4kwota = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtNrRachunku = New Guna.UI2.WinForms.Guna2TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtFirma = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.Guna2Separator1 = New Guna.UI2.WinForms.Guna2Separator()
        Me.Guna2Separator3 = New Guna.UI2.WinForms.Guna2Separator()
        Me.lblInfoText = New System.Windows.Forms.Label()
        Me.cmbMc = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.cmbRok = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.DRAtermin = New System.Windows.Forms.DateTimePicker()
        Me.VATtermin = New System.Windows.Forms.DateTimePicker()
        Me.PIT5Ltermin = New System.Windows.Forms.DateTimePicker()
        Me.PIT5termin = New System.Windows.Forms.DateTimePicker()
        Me.PPEtermin = New System.Windows.Forms.DateTimePicker()
        Me.CITtermin = New System.Windows.Forms.DateTimePicker()
        Me.PIT4termin = New System.Windows.Forms.DateTimePicker()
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
        Me.Guna2Button1.Location = New System.Drawing.Point(818, 912)
        Me.Guna2Button1.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Guna2Button1.Name = "Guna2Button1"
        Me.Guna2Button1.Size = New System.Drawing.Size(280, 108)
        Me.Guna2Button1.TabIndex = 122
        Me.Guna2Button1.Text = "Anuluj"
        '
        'btnZapisz
        '
        Me.btnZapisz.BorderRadius = 6
        Me.btnZapisz.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnZapisz.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnZapisz.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnZapisz.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnZapisz.FillColor = System.Drawing.Color.DarkGray
        Me.btnZapisz.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnZapisz.ForeColor = System.Drawing.Color.White
        Me.btnZapisz.Location = New System.Drawing.Point(446, 912)
        Me.btnZapisz.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.btnZapisz.Name = "btnZapisz"
        Me.btnZapisz.Size = New System.Drawing.Size(280, 108)
        Me.btnZapisz.TabIndex = 121
        Me.btnZapisz.Text = "Zapisz"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.Location = New System.Drawing.Point(256, 765)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(68, 37)
        Me.Label7.TabIndex = 136
        Me.Label7.Text = "PIT4"
        '
        'chkPIT4
        '
        Me.chkPIT4.Checked = True
        Me.chkPIT4.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkPIT4.CheckedState.BorderRadius = 6
        Me.chkPIT4.CheckedState.BorderThickness = 0
        Me.chkPIT4.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkPIT4.Location = New System.Drawing.Point(172, 765)
        Me.chkPIT4.Margin = New System.Windows.Forms.Padding(4)
        Me.chkPIT4.Name = "chkPIT4"
        Me.chkPIT4.Size = New System.Drawing.Size(44, 44)
        Me.chkPIT4.TabIndex = 135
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
        Me.Label6.Location = New System.Drawing.Point(256, 712)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 37)
        Me.Label6.TabIndex = 134
        Me.Label6.Text = "CIT8"
        '
        'chkCIT8
        '
        Me.chkCIT8.Checked = True
        Me.chkCIT8.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkCIT8.CheckedState.BorderRadius = 6
        Me.chkCIT8.CheckedState.BorderThickness = 0
        Me.chkCIT8.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkCIT8.Location = New System.Drawing.Point(172, 712)
        Me.chkCIT8.Margin = New System.Windows.Forms.Padding(4)
        Me.chkCIT8.Name = "chkCIT8"
        Me.chkCIT8.Size = New System.Drawing.Size(44, 44)
        Me.chkCIT8.TabIndex = 133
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
        Me.Label5.Location = New System.Drawing.Point(256, 658)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 37)
        Me.Label5.TabIndex = 132
        Me.Label5.Text = "PPE"
        '
        'chkPPE
        '
        Me.chkPPE.Checked = True
        Me.chkPPE.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkPPE.CheckedState.BorderRadius = 6
        Me.chkPPE.CheckedState.BorderThickness = 0
        Me.chkPPE.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkPPE.Location = New System.Drawing.Point(172, 658)
        Me.chkPPE.Margin = New System.Windows.Forms.Padding(4)
        Me.chkPPE.Name = "chkPPE"
        Me.chkPPE.Size = New System.Drawing.Size(44, 44)
        Me.chkPPE.TabIndex = 131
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
        Me.Label2.Location = New System.Drawing.Point(256, 550)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 37)
        Me.Label2.TabIndex = 130
        Me.Label2.Text = "PIT5L"
        '
        'chkPIT5L
        '
        Me.chkPIT5L.Checked = True
        Me.chkPIT5L.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkPIT5L.CheckedState.BorderRadius = 6
        Me.chkPIT5L.CheckedState.BorderThickness = 0
        Me.chkPIT5L.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkPIT5L.Location = New System.Drawing.Point(172, 550)
        Me.chkPIT5L.Margin = New System.Windows.Forms.Padding(4)
        Me.chkPIT5L.Name = "chkPIT5L"
        Me.chkPIT5L.Size = New System.Drawing.Size(44, 44)
        Me.chkPIT5L.TabIndex = 129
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
        Me.Label1.Location = New System.Drawing.Point(256, 604)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 37)
        Me.Label1.TabIndex = 128
        Me.Label1.Text = "PIT5"
        '
        'chkPIT5
        '
        Me.chkPIT5.Checked = True
        Me.chkPIT5.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkPIT5.CheckedState.BorderRadius = 6
        Me.chkPIT5.CheckedState.BorderThickness = 0
        Me.chkPIT5.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkPIT5.Location = New System.Drawing.Point(172, 604)
        Me.chkPIT5.Margin = New System.Windows.Forms.Padding(4)
        Me.chkPIT5.Name = "chkPIT5"
        Me.chkPIT5.Size = New System.Drawing.Size(44, 44)
        Me.chkPIT5.TabIndex = 127
        Me.chkPIT5.Tag = "'PIT5'"
        Me.chkPIT5.Text = "test"
        Me.chkPIT5.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.chkPIT5.UncheckedState.BorderRadius = 6
        Me.chkPIT5.UncheckedState.BorderThickness = 0
        Me.chkPIT5.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(256, 442)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 37)
        Me.Label4.TabIndex = 126
        Me.Label4.Text = "DRA"
        '
        'chkDRA
        '
        Me.chkDRA.Checked = True
        Me.chkDRA.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkDRA.CheckedState.BorderRadius = 6
        Me.chkDRA.CheckedState.BorderThickness = 0
        Me.chkDRA.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkDRA.Location = New System.Drawing.Point(172, 442)
        Me.chkDRA.Margin = New System.Windows.Forms.Padding(4)
        Me.chkDRA.Name = "chkDRA"
        Me.chkDRA.Size = New System.Drawing.Size(44, 44)
        Me.chkDRA.TabIndex = 125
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
        Me.Label3.Location = New System.Drawing.Point(256, 496)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 37)
        Me.Label3.TabIndex = 124
        Me.Label3.Text = "VAT"
        '
        'chkVAT
        '
        Me.chkVAT.Checked = True
        Me.chkVAT.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkVAT.CheckedState.BorderRadius = 6
        Me.chkVAT.CheckedState.BorderThickness = 0
        Me.chkVAT.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkVAT.Location = New System.Drawing.Point(172, 496)
        Me.chkVAT.Margin = New System.Windows.Forms.Padding(4)
        Me.chkVAT.Name = "chkVAT"
        Me.chkVAT.Size = New System.Drawing.Size(44, 44)
        Me.chkVAT.TabIndex = 123
        Me.chkVAT.Tag = "'VAT7'"
        Me.chkVAT.Text = "test"
        Me.chkVAT.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.chkVAT.UncheckedState.BorderRadius = 6
        Me.chkVAT.UncheckedState.BorderThickness = 0
        Me.chkVAT.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'txtDRAkwota
        '
        Me.txtDRAkwota.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDRAkwota.DefaultText = ""
        Me.txtDRAkwota.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtDRAkwota.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtDRAkwota.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtDRAkwota.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtDRAkwota.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDRAkwota.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDRAkwota.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDRAkwota.Location = New System.Drawing.Point(446, 442)
        Me.txtDRAkwota.Margin = New System.Windows.Forms.Padding(14, 13, 14, 13)
        Me.txtDRAkwota.Name = "txtDRAkwota"
        Me.txtDRAkwota.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtDRAkwota.PlaceholderText = ""
        Me.txtDRAkwota.SelectedText = ""
        Me.txtDRAkwota.Size = New System.Drawing.Size(320, 44)
        Me.txtDRAkwota.TabIndex = 137
        '
        'txtVATkwota
        '
        Me.txtVATkwota.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVATkwota.DefaultText = ""
        Me.txtVATkwota.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtVATkwota.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtVATkwota.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtVATkwota.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtVATkwota.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtVATkwota.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtVATkwota.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtVATkwota.Location = New System.Drawing.Point(446, 496)
        Me.txtVATkwota.Margin = New System.Windows.Forms.Padding(14, 13, 14, 13)
        Me.txtVATkwota.Name = "txtVATkwota"
        Me.txtVATkwota.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtVATkwota.PlaceholderText = ""
        Me.txtVATkwota.SelectedText = ""
        Me.txtVATkwota.Size = New System.Drawing.Size(320, 44)
        Me.txtVATkwota.TabIndex = 138
        '
        'txtPIT5Lkwota
        '
        Me.txtPIT5Lkwota.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPIT5Lkwota.DefaultText = ""
        Me.txtPIT5Lkwota.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtPIT5Lkwota.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtPIT5Lkwota.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtPIT5Lkwota.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtPIT5Lkwota.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPIT5Lkwota.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPIT5Lkwota.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPIT5Lkwota.Location = New System.Drawing.Point(446, 550)
        Me.txtPIT5Lkwota.Margin = New System.Windows.Forms.Padding(14, 13, 14, 13)
        Me.txtPIT5Lkwota.Name = "txtPIT5Lkwota"
        Me.txtPIT5Lkwota.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtPIT5Lkwota.PlaceholderText = ""
        Me.txtPIT5Lkwota.SelectedText = ""
        Me.txtPIT5Lkwota.Size = New System.Drawing.Size(320, 44)
        Me.txtPIT5Lkwota.TabIndex = 139
        '
        'txtPIT5kwota
        '
        Me.txtPIT5kwota.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPIT5kwota.DefaultText = ""
        Me.txtPIT5kwota.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtPIT5kwota.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtPIT5kwota.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtPIT5kwota.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtPIT5kwota.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPIT5kwota.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPIT5kwota.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPIT5kwota.Location = New System.Drawing.Point(446, 604)
        Me.txtPIT5kwota.Margin = New System.Windows.Forms.Padding(14, 13, 14, 13)
        Me.txtPIT5kwota.Name = "txtPIT5kwota"
        Me.txtPIT5kwota.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtPIT5kwota.PlaceholderText = ""
        Me.txtPIT5kwota.SelectedText = ""
        Me.txtPIT5kwota.Size = New System.Drawing.Size(320, 44)
        Me.txtPIT5kwota.TabIndex = 140
        '
        'txtPPEkwota
        '
        Me.txtPPEkwota.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPPEkwota.DefaultText = ""
        Me.txtPPEkwota.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtPPEkwota.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtPPEkwota.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtPPEkwota.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtPPEkwota.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPPEkwota.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPPEkwota.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPPEkwota.Location = New System.Drawing.Point(446, 658)
        Me.txtPPEkwota.Margin = New System.Windows.Forms.Padding(14, 13, 14, 13)
        Me.txtPPEkwota.Name = "txtPPEkwota"
        Me.txtPPEkwota.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtPPEkwota.PlaceholderText = ""
        Me.txtPPEkwota.SelectedText = ""
        Me.txtPPEkwota.Size = New System.Drawing.Size(320, 44)
        Me.txtPPEkwota.TabIndex = 141
        '
        'txtCITkwota
        '
        Me.txtCITkwota.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCITkwota.DefaultText = ""
        Me.txtCITkwota.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtCITkwota.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtCITkwota.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtCITkwota.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtCITkwota.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtCITkwota.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtCITkwota.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtCITkwota.Location = New System.Drawing.Point(446, 712)
        Me.txtCITkwota.Margin = New System.Windows.Forms.Padding(14, 13, 14, 13)
        Me.txtCITkwota.Name = "txtCITkwota"
        Me.txtCITkwota.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCITkwota.PlaceholderText = ""
        Me.txtCITkwota.SelectedText = ""
        Me.txtCITkwota.Size = New System.Drawing.Size(320, 44)
        Me.txtCITkwota.TabIndex = 142
        '
        'txtPIT4kwota
        '
        Me.txtPIT4kwota.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPIT4kwota.DefaultText = ""
        Me.txtPIT4kwota.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtPIT4kwota.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtPIT4kwota.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtPIT4kwota.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtPIT4kwota.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPIT4kwota.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPIT4kwota.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPIT4kwota.Location = New System.Drawing.Point(446, 765)
        Me.txtPIT4kwota.Margin = New System.Windows.Forms.Padding(14, 13, 14, 13)
        Me.txtPIT4kwota.Name = "txtPIT4kwota"
        Me.txtPIT4kwota.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtPIT4kwota.PlaceholderText = ""
        Me.txtPIT4kwota.SelectedText = ""
        Me.txtPIT4kwota.Size = New System.Drawing.Size(320, 44)
        Me.txtPIT4kwota.TabIndex = 143
        '
        'txtNrRachunku
        '
        Me.txtNrRachunku.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNrRachunku.DefaultText = ""
        Me.txtNrRachunku.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtNrRachunku.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtNrRachunku.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNrRachunku.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNrRachunku.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNrRachunku.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNrRachunku.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNrRachunku.Location = New System.Drawing.Point(446, 835)
        Me.txtNrRachunku.Margin = New System.Windows.Forms.Padding(14, 13, 14, 13)
        Me.txtNrRachunku.Name = "txtNrRachunku"
        Me.txtNrRachunku.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtNrRachunku.PlaceholderText = ""
        Me.txtNrRachunku.SelectedText = ""
        Me.txtNrRachunku.Size = New System.Drawing.Size(652, 44)
        Me.txtNrRachunku.TabIndex = 144
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(178, 837)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(167, 37)
        Me.Label8.TabIndex = 145
        Me.Label8.Text = "Nr rachunku:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.Location = New System.Drawing.Point(256, 258)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 37)
        Me.Label9.TabIndex = 146
        Me.Label9.Text = "Okres:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.Location = New System.Drawing.Point(564, 400)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(97, 37)
        Me.Label10.TabIndex = 155
        Me.Label10.Text = "Kwota:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.Location = New System.Drawing.Point(872, 400)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(102, 37)
        Me.Label11.TabIndex = 156
        Me.Label11.Text = "Termin:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label12.Location = New System.Drawing.Point(256, 323)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(89, 37)
        Me.Label12.TabIndex = 157
        Me.Label12.Text = "Firma:"
        '
        'txtFirma
        '
        Me.txtFirma.BackColor = System.Drawing.Color.Transparent
        Me.txtFirma.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.txtFirma.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtFirma.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFirma.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFirma.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtFirma.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.txtFirma.ItemHeight = 20
        Me.txtFirma.Location = New System.Drawing.Point(446, 323)
        Me.txtFirma.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFirma.Name = "txtFirma"
        Me.txtFirma.Size = New System.Drawing.Size(648, 26)
        Me.txtFirma.TabIndex = 158
        '
        'Guna2Separator1
        '
        Me.Guna2Separator1.Location = New System.Drawing.Point(204, 27)
        Me.Guna2Separator1.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Guna2Separator1.Name = "Guna2Separator1"
        Me.Guna2Separator1.Size = New System.Drawing.Size(952, 27)
        Me.Guna2Separator1.TabIndex = 161
        '
        'Guna2Separator3
        '
        Me.Guna2Separator3.Location = New System.Drawing.Point(204, 206)
        Me.Guna2Separator3.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Guna2Separator3.Name = "Guna2Separator3"
        Me.Guna2Separator3.Size = New System.Drawing.Size(952, 27)
        Me.Guna2Separator3.TabIndex = 160
        '
        'lblInfoText
        '
        Me.lblInfoText.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoText.Location = New System.Drawing.Point(198, 71)
        Me.lblInfoText.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblInfoText.Name = "lblInfoText"
        Me.lblInfoText.Size = New System.Drawing.Size(932, 138)
        Me.lblInfoText.TabIndex = 159
        Me.lblInfoText.Text = "UWAGA - nie powinno się ręcznie dodawać deklaracji dla firm skonfigurowanych do a" &
    "utomatycznego ich pobierania. Staraj się dodawać deklaracje tylko dla firm dla k" &
    "tórych nie ma interfejsu :)"
        '
        'cmbMc
        '
        Me.cmbMc.BackColor = System.Drawing.Color.Transparent
        Me.cmbMc.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbMc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMc.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbMc.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbMc.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbMc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.cmbMc.ItemHeight = 20
        Me.cmbMc.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        Me.cmbMc.Location = New System.Drawing.Point(446, 258)
        Me.cmbMc.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbMc.Name = "cmbMc"
        Me.cmbMc.Size = New System.Drawing.Size(316, 26)
        Me.cmbMc.TabIndex = 162
        '
        'cmbRok
        '
        Me.cmbRok.BackColor = System.Drawing.Color.Transparent
        Me.cmbRok.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbRok.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRok.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbRok.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbRok.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbRok.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.cmbRok.ItemHeight = 20
        Me.cmbRok.Items.AddRange(New Object() {"2023", "2024", "2025", "2026"})
        Me.cmbRok.Location = New System.Drawing.Point(778, 258)
        Me.cmbRok.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbRok.Name = "cmbRok"
        Me.cmbRok.Size = New System.Drawing.Size(316, 26)
        Me.cmbRok.TabIndex = 163
        '
        'DRAtermin
        '
        Me.DRAtermin.CalendarMonthBackground = System.Drawing.SystemColors.Control
        Me.DRAtermin.CalendarTitleBackColor = System.Drawing.SystemColors.ControlText
        Me.DRAtermin.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.DRAtermin.CustomFormat = "yyyy-MM-dd"
        Me.DRAtermin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DRAtermin.Location = New System.Drawing.Point(778, 443)
        Me.DRAtermin.Margin = New System.Windows.Forms.Padding(6)
        Me.DRAtermin.Name = "DRAtermin"
        Me.DRAtermin.Size = New System.Drawing.Size(320, 31)
        Me.DRAtermin.TabIndex = 164
        '
        'VATtermin
        '
        Me.VATtermin.CalendarMonthBackground = System.Drawing.SystemColors.Control
        Me.VATtermin.CalendarTitleBackColor = System.Drawing.SystemColors.ControlText
        Me.VATtermin.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.VATtermin.CustomFormat = "yyyy-MM-dd"
        Me.VATtermin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.VATtermin.Location = New System.Drawing.Point(778, 502)
        Me.VATtermin.Margin = New System.Windows.Forms.Padding(6)
        Me.VATtermin.Name = "VATtermin"
        Me.VATtermin.Size = New System.Drawing.Size(320, 31)
        Me.VATtermin.TabIndex = 165
        '
        'PIT5Ltermin
        '
        Me.PIT5Ltermin.CalendarMonthBackground = System.Drawing.SystemColors.Control
        Me.PIT5Ltermin.CalendarTitleBackColor = System.Drawing.SystemColors.ControlText
        Me.PIT5Ltermin.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.PIT5Ltermin.CustomFormat = "yyyy-MM-dd"
        Me.PIT5Ltermin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.PIT5Ltermin.Location = New System.Drawing.Point(778, 556)
        Me.PIT5Ltermin.Margin = New System.Windows.Forms.Padding(6)
        Me.PIT5Ltermin.Name = "PIT5Ltermin"
        Me.PIT5Ltermin.Size = New System.Drawing.Size(320, 31)
        Me.PIT5Ltermin.TabIndex = 166
        '
        'PIT5termin
        '
        Me.PIT5termin.CalendarMonthBackground = System.Drawing.SystemColors.Control
        Me.PIT5termin.CalendarTitleBackColor = System.Drawing.SystemColors.ControlText
        Me.PIT5termin.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.PIT5termin.CustomFormat = "yyyy-MM-dd"
        Me.PIT5termin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.PIT5termin.Location = New System.Drawing.Point(778, 609)
        Me.PIT5termin.Margin = New System.Windows.Forms.Padding(6)
        Me.PIT5termin.Name = "PIT5termin"
        Me.PIT5termin.Size = New System.Drawing.Size(320, 31)
        Me.PIT5termin.TabIndex = 167
        '
        'PPEtermin
        '
        Me.PPEtermin.CalendarMonthBackground = System.Drawing.SystemColors.Control
        Me.PPEtermin.CalendarTitleBackColor = System.Drawing.SystemColors.ControlText
        Me.PPEtermin.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.PPEtermin.CustomFormat = "yyyy-MM-dd"
        Me.PPEtermin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.PPEtermin.Location = New System.Drawing.Point(778, 664)
        Me.PPEtermin.Margin = New System.Windows.Forms.Padding(6)
        Me.PPEtermin.Name = "PPEtermin"
        Me.PPEtermin.Size = New System.Drawing.Size(320, 31)
        Me.PPEtermin.TabIndex = 168
        '
        'CITtermin
        '
        Me.CITtermin.CalendarMonthBackground = System.Drawing.SystemColors.Control
        Me.CITtermin.CalendarTitleBackColor = System.Drawing.SystemColors.ControlText
        Me.CITtermin.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.CITtermin.CustomFormat = "yyyy-MM-dd"
        Me.CITtermin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.CITtermin.Location = New System.Drawing.Point(778, 718)
        Me.CITtermin.Margin = New System.Windows.Forms.Padding(6)
        Me.CITtermin.Name = "CITtermin"
        Me.CITtermin.Size = New System.Drawing.Size(320, 31)
        Me.CITtermin.TabIndex = 169
        '
        'PIT4termin
        '
        Me.PIT4termin.CalendarMonthBackground = System.Drawing.SystemColors.Control
        Me.PIT4termin.CalendarTitleBackColor = System.Drawing.SystemColors.ControlText
        Me.PIT4termin.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.PIT4termin.CustomFormat = "yyyy-MM-dd"
        Me.PIT4termin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.PIT4termin.Location = New System.Drawing.Point(778, 770)
        Me.PIT4termin.Margin = New System.Windows.Forms.Padding(6)
        Me.PIT4termin.Name = "PIT4termin"
        Me.PIT4termin.Size = New System.Drawing.Size(320, 31)
        Me.PIT4termin.TabIndex = 170
        '
        'AddDeklaracjaManual
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PIT4termin)
        Me.Controls.Add(Me.CITtermin)
        Me.Controls.Add(Me.PPEtermin)
        Me.Controls.Add(Me.PIT5termin)
        Me.Controls.Add(Me.PIT5Ltermin)
        Me.Controls.Add(Me.VATtermin)
        Me.Controls.Add(Me.DRAtermin)
        Me.Controls.Add(Me.cmbRok)
        Me.Controls.Add(Me.cmbMc)
        Me.Controls.Add(Me.Guna2Separator1)
        Me.Controls.Add(Me.Guna2Separator3)
        Me.Controls.Add(Me.lblInfoText)
        Me.Controls.Add(Me.txtFirma)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtNrRachunku)
        Me.Controls.Add(Me.txtPIT4kwota)
        Me.Controls.Add(Me.txtCITkwota)
        Me.Controls.Add(Me.txtPPEkwota)
        Me.Controls.Add(Me.txtPIT5kwota)
        Me.Controls.Add(Me.txtPIT5Lkwota)
        Me.Controls.Add(Me.txtVATkwota)
        Me.Controls.Add(Me.txtDRAkwota)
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
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.chkDRA)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.chkVAT)
        Me.Controls.Add(Me.Guna2Button1)
        Me.Controls.Add(Me.btnZapisz)
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.Name = "AddDeklaracjaManual"
        Me.Size = New System.Drawing.Size(1278, 1058)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Guna2Button1 As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnZapisz As Guna.UI2.WinForms.Guna2Button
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
    Friend WithEvents Label4 As Label
    Friend WithEvents chkDRA As Guna.UI2.WinForms.Guna2CustomCheckBox
    Friend WithEvents Label3 As Label
    Friend WithEvents chkVAT As Guna.UI2.WinForms.Guna2CustomCheckBox
    Friend WithEvents txtDRAkwota As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtVATkwota As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtPIT5Lkwota As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtPIT5kwota As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtPPEkwota As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtCITkwota As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtPIT4kwota As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtNrRachunku As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents txtFirma As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents Guna2Separator1 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents Guna2Separator3 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents lblInfoText As Label
    Friend WithEvents cmbMc As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents cmbRok As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents DRAtermin As DateTimePicker
    Friend WithEvents VATtermin As DateTimePicker
    Friend WithEvents PIT5Ltermin As DateTimePicker
    Friend WithEvents PIT5termin As DateTimePicker
    Friend WithEvents PPEtermin As DateTimePicker
    Friend WithEvents CITtermin As DateTimePicker
    Friend WithEvents PIT4termin As DateTimePicker
End Class
