<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KSeF_Wizualizacja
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.uxMessageLogField = New System.Windows.Forms.TextBox()
        Me.Guna2VSeparator2 = New Guna.UI2.WinForms.Guna2VSeparator()
        Me.Guna2VSeparator1 = New Guna.UI2.WinForms.Guna2VSeparator()
        Me.Guna2Button5 = New Guna.UI2.WinForms.Guna2Button()
        Me.Guna2Button4 = New Guna.UI2.WinForms.Guna2Button()
        Me.wvInvoice = New Microsoft.Web.WebView2.WinForms.WebView2()
        Me.dgvListaFaktur = New Guna.UI2.WinForms.Guna2DataGridView()
        Me.txtOpis = New Guna.UI2.WinForms.Guna2TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkSprzedaz = New Guna.UI2.WinForms.Guna2CustomCheckBox()
        Me.btnFiltruj = New Guna.UI2.WinForms.Guna2Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkZakup = New Guna.UI2.WinForms.Guna2CustomCheckBox()
        Me.Guna2Button3 = New Guna.UI2.WinForms.Guna2Button()
        Me.txtNrKSeF = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtWaluta = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtCzyZaplacono = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtNrRachunku = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtDataPlatnosci = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtDataPobrania = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtDataDostawy = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtDataFaktury = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtKontrahent = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtNrFaktury = New Guna.UI2.WinForms.Guna2TextBox()
        Me.Guna2Button1 = New Guna.UI2.WinForms.Guna2Button()
        Me.uxDateToField = New System.Windows.Forms.DateTimePicker()
        Me.uxDateFromField = New System.Windows.Forms.DateTimePicker()
        Me.txtKontrahentName = New Guna.UI2.WinForms.Guna2TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        CType(Me.wvInvoice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvListaFaktur, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxMessageLogField
        '
        Me.uxMessageLogField.Location = New System.Drawing.Point(1350, 1144)
        Me.uxMessageLogField.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.uxMessageLogField.Multiline = True
        Me.uxMessageLogField.Name = "uxMessageLogField"
        Me.uxMessageLogField.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.uxMessageLogField.Size = New System.Drawing.Size(650, 160)
        Me.uxMessageLogField.TabIndex = 192
        Me.uxMessageLogField.Visible = False
        '
        'Guna2VSeparator2
        '
        Me.Guna2VSeparator2.Location = New System.Drawing.Point(444, 62)
        Me.Guna2VSeparator2.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Guna2VSeparator2.Name = "Guna2VSeparator2"
        Me.Guna2VSeparator2.Size = New System.Drawing.Size(16, 87)
        Me.Guna2VSeparator2.TabIndex = 191
        '
        'Guna2VSeparator1
        '
        Me.Guna2VSeparator1.Location = New System.Drawing.Point(694, 67)
        Me.Guna2VSeparator1.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Guna2VSeparator1.Name = "Guna2VSeparator1"
        Me.Guna2VSeparator1.Size = New System.Drawing.Size(16, 87)
        Me.Guna2VSeparator1.TabIndex = 190
        '
        'Guna2Button5
        '
        Me.Guna2Button5.BorderRadius = 6
        Me.Guna2Button5.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2Button5.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2Button5.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2Button5.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2Button5.FillColor = System.Drawing.Color.DarkGray
        Me.Guna2Button5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Guna2Button5.ForeColor = System.Drawing.Color.White
        Me.Guna2Button5.Location = New System.Drawing.Point(258, 46)
        Me.Guna2Button5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Guna2Button5.Name = "Guna2Button5"
        Me.Guna2Button5.Size = New System.Drawing.Size(166, 110)
        Me.Guna2Button5.TabIndex = 189
        Me.Guna2Button5.Text = "Odznacz"
        '
        'Guna2Button4
        '
        Me.Guna2Button4.BorderRadius = 6
        Me.Guna2Button4.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2Button4.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2Button4.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2Button4.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2Button4.FillColor = System.Drawing.Color.DarkGray
        Me.Guna2Button4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Guna2Button4.ForeColor = System.Drawing.Color.White
        Me.Guna2Button4.Location = New System.Drawing.Point(78, 46)
        Me.Guna2Button4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Guna2Button4.Name = "Guna2Button4"
        Me.Guna2Button4.Size = New System.Drawing.Size(166, 110)
        Me.Guna2Button4.TabIndex = 188
        Me.Guna2Button4.Text = "Zaznacz"
        '
        'wvInvoice
        '
        Me.wvInvoice.AllowExternalDrop = True
        Me.wvInvoice.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.wvInvoice.CreationProperties = Nothing
        Me.wvInvoice.DefaultBackgroundColor = System.Drawing.Color.White
        Me.wvInvoice.Location = New System.Drawing.Point(2010, 179)
        Me.wvInvoice.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.wvInvoice.Name = "wvInvoice"
        Me.wvInvoice.Size = New System.Drawing.Size(1668, 1000)
        Me.wvInvoice.TabIndex = 182
        Me.wvInvoice.ZoomFactor = 1.0R
        '
        'dgvListaFaktur
        '
        Me.dgvListaFaktur.AllowDrop = True
        Me.dgvListaFaktur.AllowUserToAddRows = False
        Me.dgvListaFaktur.AllowUserToDeleteRows = False
        Me.dgvListaFaktur.AllowUserToResizeRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Control
        Me.dgvListaFaktur.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvListaFaktur.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgvListaFaktur.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.None
        Me.dgvListaFaktur.BackgroundColor = System.Drawing.SystemColors.ControlLight
        Me.dgvListaFaktur.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.ActiveBorder
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.ControlDark
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvListaFaktur.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvListaFaktur.ColumnHeadersHeight = 30
        Me.dgvListaFaktur.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvListaFaktur.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgvListaFaktur.GridColor = System.Drawing.SystemColors.ButtonFace
        Me.dgvListaFaktur.Location = New System.Drawing.Point(78, 179)
        Me.dgvListaFaktur.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dgvListaFaktur.Name = "dgvListaFaktur"
        Me.dgvListaFaktur.RowHeadersVisible = False
        Me.dgvListaFaktur.RowHeadersWidth = 82
        Me.dgvListaFaktur.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.SystemColors.ControlLight
        Me.dgvListaFaktur.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvListaFaktur.RowTemplate.Height = 32
        Me.dgvListaFaktur.Size = New System.Drawing.Size(1256, 1000)
        Me.dgvListaFaktur.TabIndex = 181
        Me.dgvListaFaktur.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        Me.dgvListaFaktur.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        Me.dgvListaFaktur.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        Me.dgvListaFaktur.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        Me.dgvListaFaktur.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        Me.dgvListaFaktur.ThemeStyle.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgvListaFaktur.ThemeStyle.GridColor = System.Drawing.SystemColors.ButtonFace
        Me.dgvListaFaktur.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvListaFaktur.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvListaFaktur.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dgvListaFaktur.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dgvListaFaktur.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.dgvListaFaktur.ThemeStyle.HeaderStyle.Height = 30
        Me.dgvListaFaktur.ThemeStyle.ReadOnly = False
        Me.dgvListaFaktur.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dgvListaFaktur.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dgvListaFaktur.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dgvListaFaktur.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.dgvListaFaktur.ThemeStyle.RowsStyle.Height = 32
        Me.dgvListaFaktur.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvListaFaktur.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        '
        'txtOpis
        '
        Me.txtOpis.BorderRadius = 6
        Me.txtOpis.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOpis.DefaultText = ""
        Me.txtOpis.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtOpis.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtOpis.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtOpis.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtOpis.Enabled = False
        Me.txtOpis.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtOpis.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtOpis.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtOpis.Location = New System.Drawing.Point(1348, 179)
        Me.txtOpis.Margin = New System.Windows.Forms.Padding(14, 13, 14, 13)
        Me.txtOpis.Multiline = True
        Me.txtOpis.Name = "txtOpis"
        Me.txtOpis.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtOpis.PlaceholderText = ""
        Me.txtOpis.SelectedText = ""
        Me.txtOpis.Size = New System.Drawing.Size(650, 138)
        Me.txtOpis.TabIndex = 177
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(528, 115)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(159, 37)
        Me.Label1.TabIndex = 168
        Me.Label1.Text = "     Sprzedaż"
        '
        'chkSprzedaz
        '
        Me.chkSprzedaz.Checked = True
        Me.chkSprzedaz.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkSprzedaz.CheckedState.BorderRadius = 6
        Me.chkSprzedaz.CheckedState.BorderThickness = 0
        Me.chkSprzedaz.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkSprzedaz.Location = New System.Drawing.Point(476, 112)
        Me.chkSprzedaz.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkSprzedaz.Name = "chkSprzedaz"
        Me.chkSprzedaz.Size = New System.Drawing.Size(44, 44)
        Me.chkSprzedaz.TabIndex = 167
        Me.chkSprzedaz.Tag = "'1'"
        Me.chkSprzedaz.Text = "test"
        Me.chkSprzedaz.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.chkSprzedaz.UncheckedState.BorderRadius = 6
        Me.chkSprzedaz.UncheckedState.BorderThickness = 0
        Me.chkSprzedaz.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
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
        Me.btnFiltruj.Location = New System.Drawing.Point(1616, 58)
        Me.btnFiltruj.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnFiltruj.Name = "btnFiltruj"
        Me.btnFiltruj.Size = New System.Drawing.Size(238, 110)
        Me.btnFiltruj.TabIndex = 165
        Me.btnFiltruj.Text = "Filtruj"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(528, 58)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(125, 37)
        Me.Label4.TabIndex = 164
        Me.Label4.Text = "     Zakup"
        '
        'chkZakup
        '
        Me.chkZakup.Checked = True
        Me.chkZakup.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkZakup.CheckedState.BorderRadius = 6
        Me.chkZakup.CheckedState.BorderThickness = 0
        Me.chkZakup.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkZakup.Location = New System.Drawing.Point(476, 54)
        Me.chkZakup.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkZakup.Name = "chkZakup"
        Me.chkZakup.Size = New System.Drawing.Size(44, 44)
        Me.chkZakup.TabIndex = 163
        Me.chkZakup.Tag = "'2'"
        Me.chkZakup.Text = "test"
        Me.chkZakup.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.chkZakup.UncheckedState.BorderRadius = 6
        Me.chkZakup.UncheckedState.BorderThickness = 0
        Me.chkZakup.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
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
        Me.Guna2Button3.Location = New System.Drawing.Point(1348, 1017)
        Me.Guna2Button3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Guna2Button3.Name = "Guna2Button3"
        Me.Guna2Button3.Size = New System.Drawing.Size(650, 110)
        Me.Guna2Button3.TabIndex = 187
        Me.Guna2Button3.Text = "Wygeneruj JPK_V7"
        '
        'txtNrKSeF
        '
        Me.txtNrKSeF.BorderRadius = 6
        Me.txtNrKSeF.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNrKSeF.DefaultText = ""
        Me.txtNrKSeF.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtNrKSeF.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtNrKSeF.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNrKSeF.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNrKSeF.Enabled = False
        Me.txtNrKSeF.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNrKSeF.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNrKSeF.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNrKSeF.IconLeft = My.Resources.Resources.ksef_20
        Me.txtNrKSeF.Location = New System.Drawing.Point(1348, 410)
        Me.txtNrKSeF.Margin = New System.Windows.Forms.Padding(14, 13, 14, 13)
        Me.txtNrKSeF.Name = "txtNrKSeF"
        Me.txtNrKSeF.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtNrKSeF.PlaceholderText = ""
        Me.txtNrKSeF.SelectedText = ""
        Me.txtNrKSeF.Size = New System.Drawing.Size(650, 69)
        Me.txtNrKSeF.TabIndex = 183
        '
        'txtWaluta
        '
        Me.txtWaluta.BorderRadius = 6
        Me.txtWaluta.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtWaluta.DefaultText = ""
        Me.txtWaluta.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtWaluta.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtWaluta.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtWaluta.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtWaluta.Enabled = False
        Me.txtWaluta.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtWaluta.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtWaluta.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtWaluta.IconLeft = My.Resources.Resources.euro_20
        Me.txtWaluta.Location = New System.Drawing.Point(1678, 813)
        Me.txtWaluta.Margin = New System.Windows.Forms.Padding(14, 13, 14, 13)
        Me.txtWaluta.Name = "txtWaluta"
        Me.txtWaluta.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtWaluta.PlaceholderText = ""
        Me.txtWaluta.SelectedText = ""
        Me.txtWaluta.Size = New System.Drawing.Size(320, 69)
        Me.txtWaluta.TabIndex = 180
        '
        'txtCzyZaplacono
        '
        Me.txtCzyZaplacono.BorderRadius = 6
        Me.txtCzyZaplacono.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCzyZaplacono.DefaultText = ""
        Me.txtCzyZaplacono.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtCzyZaplacono.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtCzyZaplacono.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtCzyZaplacono.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtCzyZaplacono.Enabled = False
        Me.txtCzyZaplacono.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtCzyZaplacono.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtCzyZaplacono.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtCzyZaplacono.IconLeft = My.Resources.Resources.cash_20
        Me.txtCzyZaplacono.Location = New System.Drawing.Point(1348, 815)
        Me.txtCzyZaplacono.Margin = New System.Windows.Forms.Padding(14, 13, 14, 13)
        Me.txtCzyZaplacono.Name = "txtCzyZaplacono"
        Me.txtCzyZaplacono.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCzyZaplacono.PlaceholderText = ""
        Me.txtCzyZaplacono.SelectedText = ""
        Me.txtCzyZaplacono.Size = New System.Drawing.Size(320, 69)
        Me.txtCzyZaplacono.TabIndex = 179
        '
        'txtNrRachunku
        '
        Me.txtNrRachunku.BorderRadius = 6
        Me.txtNrRachunku.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNrRachunku.DefaultText = ""
        Me.txtNrRachunku.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtNrRachunku.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtNrRachunku.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNrRachunku.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNrRachunku.Enabled = False
        Me.txtNrRachunku.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNrRachunku.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNrRachunku.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNrRachunku.IconLeft = My.Resources.Resources.bank_20
        Me.txtNrRachunku.Location = New System.Drawing.Point(1348, 733)
        Me.txtNrRachunku.Margin = New System.Windows.Forms.Padding(14, 13, 14, 13)
        Me.txtNrRachunku.Name = "txtNrRachunku"
        Me.txtNrRachunku.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtNrRachunku.PlaceholderText = ""
        Me.txtNrRachunku.SelectedText = ""
        Me.txtNrRachunku.Size = New System.Drawing.Size(650, 69)
        Me.txtNrRachunku.TabIndex = 178
        '
        'txtDataPlatnosci
        '
        Me.txtDataPlatnosci.BorderRadius = 6
        Me.txtDataPlatnosci.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDataPlatnosci.DefaultText = ""
        Me.txtDataPlatnosci.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtDataPlatnosci.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtDataPlatnosci.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtDataPlatnosci.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtDataPlatnosci.Enabled = False
        Me.txtDataPlatnosci.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDataPlatnosci.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDataPlatnosci.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDataPlatnosci.IconLeft = My.Resources.Resources.cash_20
        Me.txtDataPlatnosci.Location = New System.Drawing.Point(1678, 654)
        Me.txtDataPlatnosci.Margin = New System.Windows.Forms.Padding(14, 13, 14, 13)
        Me.txtDataPlatnosci.Name = "txtDataPlatnosci"
        Me.txtDataPlatnosci.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtDataPlatnosci.PlaceholderText = ""
        Me.txtDataPlatnosci.SelectedText = ""
        Me.txtDataPlatnosci.Size = New System.Drawing.Size(320, 69)
        Me.txtDataPlatnosci.TabIndex = 176
        '
        'txtDataPobrania
        '
        Me.txtDataPobrania.BorderRadius = 6
        Me.txtDataPobrania.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDataPobrania.DefaultText = ""
        Me.txtDataPobrania.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtDataPobrania.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtDataPobrania.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtDataPobrania.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtDataPobrania.Enabled = False
        Me.txtDataPobrania.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDataPobrania.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDataPobrania.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDataPobrania.IconLeft = My.Resources.Resources.download_20
        Me.txtDataPobrania.Location = New System.Drawing.Point(1348, 654)
        Me.txtDataPobrania.Margin = New System.Windows.Forms.Padding(14, 13, 14, 13)
        Me.txtDataPobrania.Name = "txtDataPobrania"
        Me.txtDataPobrania.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtDataPobrania.PlaceholderText = ""
        Me.txtDataPobrania.SelectedText = ""
        Me.txtDataPobrania.Size = New System.Drawing.Size(320, 69)
        Me.txtDataPobrania.TabIndex = 175
        '
        'txtDataDostawy
        '
        Me.txtDataDostawy.BorderRadius = 6
        Me.txtDataDostawy.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDataDostawy.DefaultText = ""
        Me.txtDataDostawy.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtDataDostawy.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtDataDostawy.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtDataDostawy.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtDataDostawy.Enabled = False
        Me.txtDataDostawy.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDataDostawy.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDataDostawy.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDataDostawy.IconLeft = My.Resources.Resources.truck_20
        Me.txtDataDostawy.Location = New System.Drawing.Point(1678, 571)
        Me.txtDataDostawy.Margin = New System.Windows.Forms.Padding(14, 13, 14, 13)
        Me.txtDataDostawy.Name = "txtDataDostawy"
        Me.txtDataDostawy.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtDataDostawy.PlaceholderText = ""
        Me.txtDataDostawy.SelectedText = ""
        Me.txtDataDostawy.Size = New System.Drawing.Size(320, 69)
        Me.txtDataDostawy.TabIndex = 174
        '
        'txtDataFaktury
        '
        Me.txtDataFaktury.BorderRadius = 6
        Me.txtDataFaktury.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDataFaktury.DefaultText = ""
        Me.txtDataFaktury.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtDataFaktury.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtDataFaktury.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtDataFaktury.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtDataFaktury.Enabled = False
        Me.txtDataFaktury.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDataFaktury.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDataFaktury.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDataFaktury.IconLeft = My.Resources.Resources.document_20
        Me.txtDataFaktury.Location = New System.Drawing.Point(1348, 571)
        Me.txtDataFaktury.Margin = New System.Windows.Forms.Padding(14, 13, 14, 13)
        Me.txtDataFaktury.Name = "txtDataFaktury"
        Me.txtDataFaktury.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtDataFaktury.PlaceholderText = ""
        Me.txtDataFaktury.SelectedText = ""
        Me.txtDataFaktury.Size = New System.Drawing.Size(320, 69)
        Me.txtDataFaktury.TabIndex = 173
        '
        'txtKontrahent
        '
        Me.txtKontrahent.BorderRadius = 6
        Me.txtKontrahent.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKontrahent.DefaultText = ""
        Me.txtKontrahent.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtKontrahent.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtKontrahent.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtKontrahent.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtKontrahent.Enabled = False
        Me.txtKontrahent.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKontrahent.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtKontrahent.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKontrahent.IconLeft = My.Resources.Resources.company_20
        Me.txtKontrahent.Location = New System.Drawing.Point(1348, 490)
        Me.txtKontrahent.Margin = New System.Windows.Forms.Padding(14, 13, 14, 13)
        Me.txtKontrahent.Name = "txtKontrahent"
        Me.txtKontrahent.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtKontrahent.PlaceholderText = ""
        Me.txtKontrahent.SelectedText = ""
        Me.txtKontrahent.Size = New System.Drawing.Size(650, 69)
        Me.txtKontrahent.TabIndex = 172
        '
        'txtNrFaktury
        '
        Me.txtNrFaktury.BorderRadius = 6
        Me.txtNrFaktury.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNrFaktury.DefaultText = ""
        Me.txtNrFaktury.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtNrFaktury.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtNrFaktury.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNrFaktury.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNrFaktury.Enabled = False
        Me.txtNrFaktury.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNrFaktury.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNrFaktury.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNrFaktury.IconLeft = My.Resources.Resources.document_20
        Me.txtNrFaktury.Location = New System.Drawing.Point(1348, 329)
        Me.txtNrFaktury.Margin = New System.Windows.Forms.Padding(14, 13, 14, 13)
        Me.txtNrFaktury.Name = "txtNrFaktury"
        Me.txtNrFaktury.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtNrFaktury.PlaceholderText = ""
        Me.txtNrFaktury.SelectedText = ""
        Me.txtNrFaktury.Size = New System.Drawing.Size(650, 69)
        Me.txtNrFaktury.TabIndex = 171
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
        Me.Guna2Button1.Location = New System.Drawing.Point(1350, 898)
        Me.Guna2Button1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Guna2Button1.Name = "Guna2Button1"
        Me.Guna2Button1.Size = New System.Drawing.Size(650, 110)
        Me.Guna2Button1.TabIndex = 193
        Me.Guna2Button1.Text = "Zaimportuj faktury od Klienta"
        '
        'uxDateToField
        '
        Me.uxDateToField.CalendarMonthBackground = System.Drawing.SystemColors.Control
        Me.uxDateToField.CustomFormat = "yyyy-MM-dd"
        Me.uxDateToField.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxDateToField.Location = New System.Drawing.Point(826, 106)
        Me.uxDateToField.Margin = New System.Windows.Forms.Padding(6)
        Me.uxDateToField.Name = "uxDateToField"
        Me.uxDateToField.Size = New System.Drawing.Size(200, 31)
        Me.uxDateToField.TabIndex = 198
        '
        'uxDateFromField
        '
        Me.uxDateFromField.CalendarMonthBackground = System.Drawing.SystemColors.Control
        Me.uxDateFromField.CustomFormat = "yyyy-MM-dd"
        Me.uxDateFromField.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxDateFromField.Location = New System.Drawing.Point(826, 62)
        Me.uxDateFromField.Margin = New System.Windows.Forms.Padding(6)
        Me.uxDateFromField.Name = "uxDateFromField"
        Me.uxDateFromField.Size = New System.Drawing.Size(200, 31)
        Me.uxDateFromField.TabIndex = 197
        '
        'txtKontrahentName
        '
        Me.txtKontrahentName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKontrahentName.DefaultText = ""
        Me.txtKontrahentName.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtKontrahentName.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtKontrahentName.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtKontrahentName.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtKontrahentName.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKontrahentName.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtKontrahentName.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKontrahentName.Location = New System.Drawing.Point(1178, 60)
        Me.txtKontrahentName.Margin = New System.Windows.Forms.Padding(14, 13, 14, 13)
        Me.txtKontrahentName.Name = "txtKontrahentName"
        Me.txtKontrahentName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtKontrahentName.PlaceholderText = ""
        Me.txtKontrahentName.SelectedText = ""
        Me.txtKontrahentName.Size = New System.Drawing.Size(254, 44)
        Me.txtKontrahentName.TabIndex = 196
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(720, 62)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 37)
        Me.Label6.TabIndex = 195
        Me.Label6.Text = "Okres:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(1066, 64)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(103, 37)
        Me.Label10.TabIndex = 194
        Me.Label10.Text = "Nazwa:"
        '
        'KSeF_Wizualizacja
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.uxDateToField)
        Me.Controls.Add(Me.uxDateFromField)
        Me.Controls.Add(Me.txtKontrahentName)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Guna2Button1)
        Me.Controls.Add(Me.uxMessageLogField)
        Me.Controls.Add(Me.Guna2VSeparator2)
        Me.Controls.Add(Me.Guna2VSeparator1)
        Me.Controls.Add(Me.Guna2Button5)
        Me.Controls.Add(Me.Guna2Button4)
        Me.Controls.Add(Me.Guna2Button3)
        Me.Controls.Add(Me.txtNrKSeF)
        Me.Controls.Add(Me.wvInvoice)
        Me.Controls.Add(Me.dgvListaFaktur)
        Me.Controls.Add(Me.txtWaluta)
        Me.Controls.Add(Me.txtCzyZaplacono)
        Me.Controls.Add(Me.txtNrRachunku)
        Me.Controls.Add(Me.txtOpis)
        Me.Controls.Add(Me.txtDataPlatnosci)
        Me.Controls.Add(Me.txtDataPobrania)
        Me.Controls.Add(Me.txtDataDostawy)
        Me.Controls.Add(Me.txtDataFaktury)
        Me.Controls.Add(Me.txtKontrahent)
        Me.Controls.Add(Me.txtNrFaktury)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkSprzedaz)
        Me.Controls.Add(Me.btnFiltruj)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.chkZakup)
        Me.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Name = "KSeF_Wizualizacja"
        Me.Size = New System.Drawing.Size(3726, 1652)
        CType(Me.wvInvoice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvListaFaktur, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents uxMessageLogField As TextBox
    Friend WithEvents Guna2VSeparator2 As Guna.UI2.WinForms.Guna2VSeparator
    Friend WithEvents Guna2VSeparator1 As Guna.UI2.WinForms.Guna2VSeparator
    Friend WithEvents Guna2Button5 As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Guna2Button4 As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents txtNrKSeF As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents wvInvoice As Microsoft.Web.WebView2.WinForms.WebView2
    Friend WithEvents dgvListaFaktur As Guna.UI2.WinForms.Guna2DataGridView
    Friend WithEvents txtWaluta As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtCzyZaplacono As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtNrRachunku As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtOpis As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtDataPlatnosci As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtDataPobrania As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtDataDostawy As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtDataFaktury As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtKontrahent As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtNrFaktury As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents chkSprzedaz As Guna.UI2.WinForms.Guna2CustomCheckBox
    Friend WithEvents btnFiltruj As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Label4 As Label
    Friend WithEvents chkZakup As Guna.UI2.WinForms.Guna2CustomCheckBox
    Friend WithEvents Guna2Button3 As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Guna2Button1 As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents uxDateToField As DateTimePicker
    Friend WithEvents uxDateFromField As DateTimePicker
    Friend WithEvents txtKontrahentName As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label10 As Label
End Class
