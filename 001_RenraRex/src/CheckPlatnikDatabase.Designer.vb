<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CheckPlatnikDatabase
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.rbnAccess = New System.Windows.Forms.RadioButton()
        Me.txtPasswordACCESS = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rbnSQL = New System.Windows.Forms.RadioButton()
        Me.txtDataSourceACCESS = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtDataSourceSQL = New System.Windows.Forms.TextBox()
        Me.txtPasswordSQL = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtInitialCatalog = New System.Windows.Forms.TextBox()
        Me.txtUserID = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Guna2Button1 = New Guna.UI2.WinForms.Guna2Button()
        Me.Guna2Button5 = New Guna.UI2.WinForms.Guna2Button()
        Me.Guna2Separator1 = New Guna.UI2.WinForms.Guna2Separator()
        Me.lblInfoText = New System.Windows.Forms.Label()
        Me.Guna2Separator2 = New Guna.UI2.WinForms.Guna2Separator()
        Me.dgvListaBazPlatnik = New Guna.UI2.WinForms.Guna2DataGridView()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Guna2Button2 = New Guna.UI2.WinForms.Guna2Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.chkDoNotUsePlatnik = New Guna.UI2.WinForms.Guna2CustomCheckBox()
        CType(Me.dgvListaBazPlatnik, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rbnAccess
        '
        Me.rbnAccess.AutoSize = True
        Me.rbnAccess.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbnAccess.Location = New System.Drawing.Point(141, 212)
        Me.rbnAccess.Margin = New System.Windows.Forms.Padding(2)
        Me.rbnAccess.Name = "rbnAccess"
        Me.rbnAccess.Size = New System.Drawing.Size(131, 29)
        Me.rbnAccess.TabIndex = 26
        Me.rbnAccess.TabStop = True
        Me.rbnAccess.Text = "Baza Access"
        Me.rbnAccess.UseVisualStyleBackColor = True
        '
        'txtPasswordACCESS
        '
        Me.txtPasswordACCESS.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPasswordACCESS.Location = New System.Drawing.Point(136, 279)
        Me.txtPasswordACCESS.Margin = New System.Windows.Forms.Padding(2)
        Me.txtPasswordACCESS.Name = "txtPasswordACCESS"
        Me.txtPasswordACCESS.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswordACCESS.Size = New System.Drawing.Size(314, 31)
        Me.txtPasswordACCESS.TabIndex = 14
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(132, 249)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(208, 22)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Hasło bazy danych"
        '
        'rbnSQL
        '
        Me.rbnSQL.AutoSize = True
        Me.rbnSQL.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rbnSQL.Location = New System.Drawing.Point(514, 212)
        Me.rbnSQL.Margin = New System.Windows.Forms.Padding(2)
        Me.rbnSQL.Name = "rbnSQL"
        Me.rbnSQL.Size = New System.Drawing.Size(110, 29)
        Me.rbnSQL.TabIndex = 27
        Me.rbnSQL.TabStop = True
        Me.rbnSQL.Text = "Baza SQL"
        Me.rbnSQL.UseVisualStyleBackColor = True
        '
        'txtDataSourceACCESS
        '
        Me.txtDataSourceACCESS.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDataSourceACCESS.Location = New System.Drawing.Point(136, 349)
        Me.txtDataSourceACCESS.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDataSourceACCESS.Name = "txtDataSourceACCESS"
        Me.txtDataSourceACCESS.Size = New System.Drawing.Size(314, 31)
        Me.txtDataSourceACCESS.TabIndex = 16
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(137, 318)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(208, 22)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Ścieżka do bazy"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(516, 458)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(208, 22)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "Hasło"
        '
        'txtDataSourceSQL
        '
        Me.txtDataSourceSQL.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDataSourceSQL.Location = New System.Drawing.Point(514, 279)
        Me.txtDataSourceSQL.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDataSourceSQL.Name = "txtDataSourceSQL"
        Me.txtDataSourceSQL.Size = New System.Drawing.Size(314, 31)
        Me.txtDataSourceSQL.TabIndex = 18
        '
        'txtPasswordSQL
        '
        Me.txtPasswordSQL.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPasswordSQL.Location = New System.Drawing.Point(514, 488)
        Me.txtPasswordSQL.Margin = New System.Windows.Forms.Padding(2)
        Me.txtPasswordSQL.Name = "txtPasswordSQL"
        Me.txtPasswordSQL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswordSQL.Size = New System.Drawing.Size(314, 31)
        Me.txtPasswordSQL.TabIndex = 24
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(511, 249)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(208, 22)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Nazwa serwera SQL"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(516, 388)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(208, 22)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "Użytkownik bazy danych"
        '
        'txtInitialCatalog
        '
        Me.txtInitialCatalog.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtInitialCatalog.Location = New System.Drawing.Point(514, 349)
        Me.txtInitialCatalog.Margin = New System.Windows.Forms.Padding(2)
        Me.txtInitialCatalog.Name = "txtInitialCatalog"
        Me.txtInitialCatalog.Size = New System.Drawing.Size(314, 31)
        Me.txtInitialCatalog.TabIndex = 20
        '
        'txtUserID
        '
        Me.txtUserID.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtUserID.Location = New System.Drawing.Point(514, 418)
        Me.txtUserID.Margin = New System.Windows.Forms.Padding(2)
        Me.txtUserID.Name = "txtUserID"
        Me.txtUserID.Size = New System.Drawing.Size(314, 31)
        Me.txtUserID.TabIndex = 22
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(511, 318)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(208, 22)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Nazwa bazy danych"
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
        Me.Guna2Button1.Location = New System.Drawing.Point(514, 546)
        Me.Guna2Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Button1.Name = "Guna2Button1"
        Me.Guna2Button1.Size = New System.Drawing.Size(316, 105)
        Me.Guna2Button1.TabIndex = 36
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
        Me.Guna2Button5.Location = New System.Drawing.Point(141, 546)
        Me.Guna2Button5.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Button5.Name = "Guna2Button5"
        Me.Guna2Button5.Size = New System.Drawing.Size(316, 105)
        Me.Guna2Button5.TabIndex = 35
        Me.Guna2Button5.Text = "Dodaj bazę Płatnika"
        '
        'Guna2Separator1
        '
        Me.Guna2Separator1.Location = New System.Drawing.Point(152, 182)
        Me.Guna2Separator1.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Separator1.Name = "Guna2Separator1"
        Me.Guna2Separator1.Size = New System.Drawing.Size(656, 25)
        Me.Guna2Separator1.TabIndex = 38
        '
        'lblInfoText
        '
        Me.lblInfoText.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoText.Location = New System.Drawing.Point(163, 68)
        Me.lblInfoText.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblInfoText.Name = "lblInfoText"
        Me.lblInfoText.Size = New System.Drawing.Size(645, 132)
        Me.lblInfoText.TabIndex = 37
        Me.lblInfoText.Text = "Oto dane bazy Płatnik, jaką znalazłem w Twoim systemie. Jeśli są niepoprawne, moż" &
    "esz podać własne. Jeśli masz wątpliwości - poproś o pomoc swojego Informatyka."
        '
        'Guna2Separator2
        '
        Me.Guna2Separator2.Location = New System.Drawing.Point(152, 24)
        Me.Guna2Separator2.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Separator2.Name = "Guna2Separator2"
        Me.Guna2Separator2.Size = New System.Drawing.Size(656, 25)
        Me.Guna2Separator2.TabIndex = 39
        '
        'dgvListaBazPlatnik
        '
        Me.dgvListaBazPlatnik.AllowDrop = True
        Me.dgvListaBazPlatnik.AllowUserToAddRows = False
        Me.dgvListaBazPlatnik.AllowUserToDeleteRows = False
        Me.dgvListaBazPlatnik.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Control
        Me.dgvListaBazPlatnik.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvListaBazPlatnik.BackgroundColor = System.Drawing.SystemColors.ControlLight
        Me.dgvListaBazPlatnik.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.ControlLight
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.ControlLight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvListaBazPlatnik.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvListaBazPlatnik.ColumnHeadersHeight = 30
        Me.dgvListaBazPlatnik.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvListaBazPlatnik.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvListaBazPlatnik.GridColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvListaBazPlatnik.Location = New System.Drawing.Point(141, 726)
        Me.dgvListaBazPlatnik.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvListaBazPlatnik.Name = "dgvListaBazPlatnik"
        Me.dgvListaBazPlatnik.ReadOnly = True
        Me.dgvListaBazPlatnik.RowHeadersVisible = False
        Me.dgvListaBazPlatnik.RowHeadersWidth = 82
        Me.dgvListaBazPlatnik.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.SystemColors.ButtonShadow
        Me.dgvListaBazPlatnik.RowTemplate.Height = 25
        Me.dgvListaBazPlatnik.Size = New System.Drawing.Size(680, 309)
        Me.dgvListaBazPlatnik.TabIndex = 40
        Me.dgvListaBazPlatnik.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        Me.dgvListaBazPlatnik.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        Me.dgvListaBazPlatnik.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        Me.dgvListaBazPlatnik.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        Me.dgvListaBazPlatnik.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        Me.dgvListaBazPlatnik.ThemeStyle.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgvListaBazPlatnik.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvListaBazPlatnik.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvListaBazPlatnik.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvListaBazPlatnik.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dgvListaBazPlatnik.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dgvListaBazPlatnik.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        Me.dgvListaBazPlatnik.ThemeStyle.HeaderStyle.Height = 30
        Me.dgvListaBazPlatnik.ThemeStyle.ReadOnly = True
        Me.dgvListaBazPlatnik.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dgvListaBazPlatnik.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dgvListaBazPlatnik.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dgvListaBazPlatnik.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.dgvListaBazPlatnik.ThemeStyle.RowsStyle.Height = 25
        Me.dgvListaBazPlatnik.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvListaBazPlatnik.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(136, 689)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(374, 35)
        Me.Label7.TabIndex = 41
        Me.Label7.Text = "Skonfigurowane bazy:"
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
        Me.Guna2Button2.Location = New System.Drawing.Point(836, 726)
        Me.Guna2Button2.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Button2.Name = "Guna2Button2"
        Me.Guna2Button2.Size = New System.Drawing.Size(177, 309)
        Me.Guna2Button2.TabIndex = 42
        Me.Guna2Button2.Text = "Usuń bazę"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(187, 1067)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(241, 30)
        Me.Label8.TabIndex = 52
        Me.Label8.Text = "Nie korzystam z Płatnika"
        '
        'chkDoNotUsePlatnik
        '
        Me.chkDoNotUsePlatnik.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkDoNotUsePlatnik.CheckedState.BorderRadius = 6
        Me.chkDoNotUsePlatnik.CheckedState.BorderThickness = 0
        Me.chkDoNotUsePlatnik.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkDoNotUsePlatnik.Location = New System.Drawing.Point(142, 1061)
        Me.chkDoNotUsePlatnik.Name = "chkDoNotUsePlatnik"
        Me.chkDoNotUsePlatnik.Size = New System.Drawing.Size(33, 35)
        Me.chkDoNotUsePlatnik.TabIndex = 51
        Me.chkDoNotUsePlatnik.Tag = "-1"
        Me.chkDoNotUsePlatnik.Text = "test"
        Me.chkDoNotUsePlatnik.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.chkDoNotUsePlatnik.UncheckedState.BorderRadius = 6
        Me.chkDoNotUsePlatnik.UncheckedState.BorderThickness = 0
        Me.chkDoNotUsePlatnik.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'CheckPlatnikDatabase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.chkDoNotUsePlatnik)
        Me.Controls.Add(Me.Guna2Button2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.dgvListaBazPlatnik)
        Me.Controls.Add(Me.Guna2Separator2)
        Me.Controls.Add(Me.Guna2Separator1)
        Me.Controls.Add(Me.lblInfoText)
        Me.Controls.Add(Me.Guna2Button1)
        Me.Controls.Add(Me.Guna2Button5)
        Me.Controls.Add(Me.rbnAccess)
        Me.Controls.Add(Me.txtPasswordACCESS)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.rbnSQL)
        Me.Controls.Add(Me.txtDataSourceACCESS)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtDataSourceSQL)
        Me.Controls.Add(Me.txtPasswordSQL)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtInitialCatalog)
        Me.Controls.Add(Me.txtUserID)
        Me.Controls.Add(Me.Label4)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "CheckPlatnikDatabase"
        Me.Size = New System.Drawing.Size(1217, 1269)
        CType(Me.dgvListaBazPlatnik, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rbnAccess As RadioButton
    Friend WithEvents txtPasswordACCESS As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents rbnSQL As RadioButton
    Friend WithEvents txtDataSourceACCESS As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents txtDataSourceSQL As TextBox
    Friend WithEvents txtPasswordSQL As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents txtInitialCatalog As TextBox
    Friend WithEvents txtUserID As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Guna2Button1 As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Guna2Button5 As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Guna2Separator1 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents lblInfoText As Label
    Friend WithEvents Guna2Separator2 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents dgvListaBazPlatnik As Guna.UI2.WinForms.Guna2DataGridView
    Friend WithEvents Label7 As Label
    Friend WithEvents Guna2Button2 As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Label8 As Label
    Friend WithEvents chkDoNotUsePlatnik As Guna.UI2.WinForms.Guna2CustomCheckBox
End Class
