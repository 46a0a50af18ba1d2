<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class kontrahenci_add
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
        Me.lblBazaPlatnik = New System.Windows.Forms.Label()
        Me.txtBazaPlatnik = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.txtTypBazyPlatnik = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtPlatnikBazaNazwa = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.txtNazwaSerweraERP = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.txtTypBazyERP = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblIDBazaPlatnik = New System.Windows.Forms.Label()
        Me.lblIDBazaERP = New System.Windows.Forms.Label()
        Me.Guna2Separator1 = New Guna.UI2.WinForms.Guna2Separator()
        Me.Guna2Separator3 = New Guna.UI2.WinForms.Guna2Separator()
        Me.lblInfoText = New System.Windows.Forms.Label()
        Me.Guna2Button1 = New Guna.UI2.WinForms.Guna2Button()
        Me.btnZapisz = New Guna.UI2.WinForms.Guna2Button()
        Me.txtBazaERPNazwa = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtToken = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtSystem = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtTelefon = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtEmail = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtNIP = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtNazwa = New Guna.UI2.WinForms.Guna2TextBox()
        Me.SuspendLayout()
        '
        'lblBazaPlatnik
        '
        Me.lblBazaPlatnik.AutoSize = True
        Me.lblBazaPlatnik.Enabled = False
        Me.lblBazaPlatnik.Location = New System.Drawing.Point(290, 612)
        Me.lblBazaPlatnik.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBazaPlatnik.Name = "lblBazaPlatnik"
        Me.lblBazaPlatnik.Size = New System.Drawing.Size(234, 25)
        Me.lblBazaPlatnik.TabIndex = 181
        Me.lblBazaPlatnik.Text = "ID firmy w bazie Płatnik"
        '
        'txtBazaPlatnik
        '
        CType(Me.txtBazaPlatnik, System.Windows.Forms.ComboBox).BackColor = System.Drawing.Color.Transparent
        Me.txtBazaPlatnik.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.txtBazaPlatnik.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtBazaPlatnik.Enabled = False
        Me.txtBazaPlatnik.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtBazaPlatnik.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtBazaPlatnik.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        CType(Me.txtBazaPlatnik, System.Windows.Forms.ComboBox).ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(112, Byte), Integer))
        CType(Me.txtBazaPlatnik, System.Windows.Forms.ComboBox).ItemHeight = 20
        Me.txtBazaPlatnik.Location = New System.Drawing.Point(276, 558)
        Me.txtBazaPlatnik.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBazaPlatnik.Name = "txtBazaPlatnik"
        Me.txtBazaPlatnik.Size = New System.Drawing.Size(396, 26)
        Me.txtBazaPlatnik.TabIndex = 180
        '
        'txtTypBazyPlatnik
        '
        Me.txtTypBazyPlatnik.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTypBazyPlatnik.DefaultText = ""
        Me.txtTypBazyPlatnik.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtTypBazyPlatnik.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtTypBazyPlatnik.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtTypBazyPlatnik.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtTypBazyPlatnik.Enabled = False
        Me.txtTypBazyPlatnik.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTypBazyPlatnik.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtTypBazyPlatnik.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTypBazyPlatnik.Location = New System.Drawing.Point(276, 441)
        Me.txtTypBazyPlatnik.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.txtTypBazyPlatnik.Name = "txtTypBazyPlatnik"
        Me.txtTypBazyPlatnik.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtTypBazyPlatnik.PlaceholderText = ""
        Me.txtTypBazyPlatnik.SelectedText = ""
        Me.txtTypBazyPlatnik.Size = New System.Drawing.Size(400, 50)
        Me.txtTypBazyPlatnik.TabIndex = 179
        '
        'txtPlatnikBazaNazwa
        '
        CType(Me.txtPlatnikBazaNazwa, System.Windows.Forms.ComboBox).BackColor = System.Drawing.Color.Transparent
        Me.txtPlatnikBazaNazwa.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.txtPlatnikBazaNazwa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtPlatnikBazaNazwa.Enabled = False
        Me.txtPlatnikBazaNazwa.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPlatnikBazaNazwa.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPlatnikBazaNazwa.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        CType(Me.txtPlatnikBazaNazwa, System.Windows.Forms.ComboBox).ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(112, Byte), Integer))
        CType(Me.txtPlatnikBazaNazwa, System.Windows.Forms.ComboBox).ItemHeight = 20
        Me.txtPlatnikBazaNazwa.Location = New System.Drawing.Point(276, 500)
        Me.txtPlatnikBazaNazwa.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPlatnikBazaNazwa.Name = "txtPlatnikBazaNazwa"
        Me.txtPlatnikBazaNazwa.Size = New System.Drawing.Size(396, 26)
        Me.txtPlatnikBazaNazwa.TabIndex = 178
        '
        'txtNazwaSerweraERP
        '
        CType(Me.txtNazwaSerweraERP, System.Windows.Forms.ComboBox).BackColor = System.Drawing.Color.Transparent
        Me.txtNazwaSerweraERP.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.txtNazwaSerweraERP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtNazwaSerweraERP.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNazwaSerweraERP.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNazwaSerweraERP.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        CType(Me.txtNazwaSerweraERP, System.Windows.Forms.ComboBox).ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(112, Byte), Integer))
        CType(Me.txtNazwaSerweraERP, System.Windows.Forms.ComboBox).ItemHeight = 20
        Me.txtNazwaSerweraERP.Location = New System.Drawing.Point(858, 498)
        Me.txtNazwaSerweraERP.Margin = New System.Windows.Forms.Padding(4)
        Me.txtNazwaSerweraERP.Name = "txtNazwaSerweraERP"
        Me.txtNazwaSerweraERP.Size = New System.Drawing.Size(398, 26)
        Me.txtNazwaSerweraERP.TabIndex = 177
        '
        'txtTypBazyERP
        '
        CType(Me.txtTypBazyERP, System.Windows.Forms.ComboBox).BackColor = System.Drawing.Color.Transparent
        Me.txtTypBazyERP.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.txtTypBazyERP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtTypBazyERP.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTypBazyERP.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTypBazyERP.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        CType(Me.txtTypBazyERP, System.Windows.Forms.ComboBox).ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(112, Byte), Integer))
        CType(Me.txtTypBazyERP, System.Windows.Forms.ComboBox).ItemHeight = 20
        Me.txtTypBazyERP.Location = New System.Drawing.Point(858, 441)
        Me.txtTypBazyERP.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTypBazyERP.Name = "txtTypBazyERP"
        Me.txtTypBazyERP.Size = New System.Drawing.Size(398, 26)
        Me.txtTypBazyERP.TabIndex = 176
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(442, 746)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(76, 30)
        Me.Label13.TabIndex = 175
        Me.Label13.Text = "Token:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(780, 689)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(66, 30)
        Me.Label12.TabIndex = 174
        Me.Label12.Text = "KSeF:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(718, 579)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(133, 30)
        Me.Label11.TabIndex = 173
        Me.Label11.Text = "Nazwa bazy:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Enabled = False
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(686, 518)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(164, 30)
        Me.Label10.TabIndex = 172
        Me.Label10.Text = "Nazwa serwera:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(724, 454)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(124, 30)
        Me.Label9.TabIndex = 171
        Me.Label9.Text = "Nazwa ERP:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Enabled = False
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(164, 579)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 30)
        Me.Label8.TabIndex = 170
        Me.Label8.Text = "Akronim:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Enabled = False
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(130, 518)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(133, 30)
        Me.Label7.TabIndex = 169
        Me.Label7.Text = "Nazwa bazy:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Enabled = False
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(92, 454)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(174, 30)
        Me.Label6.TabIndex = 168
        Me.Label6.Text = "Typ bazy Płatnik:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(782, 289)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 30)
        Me.Label5.TabIndex = 167
        Me.Label5.Text = "Email:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(760, 346)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 30)
        Me.Label4.TabIndex = 166
        Me.Label4.Text = "Telefon:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.Location = New System.Drawing.Point(208, 344)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 30)
        Me.Label3.TabIndex = 165
        Me.Label3.Text = "NIP:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(180, 279)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 30)
        Me.Label2.TabIndex = 164
        Me.Label2.Text = "Nazwa:"
        '
        'lblIDBazaPlatnik
        '
        Me.lblIDBazaPlatnik.AutoSize = True
        Me.lblIDBazaPlatnik.Enabled = False
        Me.lblIDBazaPlatnik.Location = New System.Drawing.Point(290, 410)
        Me.lblIDBazaPlatnik.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblIDBazaPlatnik.Name = "lblIDBazaPlatnik"
        Me.lblIDBazaPlatnik.Size = New System.Drawing.Size(84, 25)
        Me.lblIDBazaPlatnik.TabIndex = 163
        Me.lblIDBazaPlatnik.Text = "ID bazy"
        '
        'lblIDBazaERP
        '
        Me.lblIDBazaERP.AutoSize = True
        Me.lblIDBazaERP.Location = New System.Drawing.Point(854, 410)
        Me.lblIDBazaERP.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblIDBazaERP.Name = "lblIDBazaERP"
        Me.lblIDBazaERP.Size = New System.Drawing.Size(84, 25)
        Me.lblIDBazaERP.TabIndex = 162
        Me.lblIDBazaERP.Text = "ID bazy"
        '
        'Guna2Separator1
        '
        Me.Guna2Separator1.Location = New System.Drawing.Point(268, 29)
        Me.Guna2Separator1.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Guna2Separator1.Name = "Guna2Separator1"
        Me.Guna2Separator1.Size = New System.Drawing.Size(952, 27)
        Me.Guna2Separator1.TabIndex = 161
        '
        'Guna2Separator3
        '
        Me.Guna2Separator3.Location = New System.Drawing.Point(268, 208)
        Me.Guna2Separator3.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Guna2Separator3.Name = "Guna2Separator3"
        Me.Guna2Separator3.Size = New System.Drawing.Size(952, 27)
        Me.Guna2Separator3.TabIndex = 160
        '
        'lblInfoText
        '
        Me.lblInfoText.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoText.Location = New System.Drawing.Point(262, 73)
        Me.lblInfoText.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblInfoText.Name = "lblInfoText"
        Me.lblInfoText.Size = New System.Drawing.Size(932, 138)
        Me.lblInfoText.TabIndex = 159
        Me.lblInfoText.Text = "UWAGA - niepoprawna konfiguracja może doprowadzić do błędów w programie! Jeśli nie " &
    "znasz nazw serwerów i baz danych - lepiej nie dodawaj nowych wpisów."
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
        Me.Guna2Button1.Location = New System.Drawing.Point(880, 814)
        Me.Guna2Button1.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Guna2Button1.Name = "Guna2Button1"
        Me.Guna2Button1.Size = New System.Drawing.Size(280, 108)
        Me.Guna2Button1.TabIndex = 158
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
        Me.btnZapisz.Location = New System.Drawing.Point(330, 814)
        Me.btnZapisz.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.btnZapisz.Name = "btnZapisz"
        Me.btnZapisz.Size = New System.Drawing.Size(280, 108)
        Me.btnZapisz.TabIndex = 157
        Me.btnZapisz.Text = "Zapisz"
        '
        'txtBazaERPNazwa
        '
        Me.txtBazaERPNazwa.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBazaERPNazwa.DefaultText = ""
        Me.txtBazaERPNazwa.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtBazaERPNazwa.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtBazaERPNazwa.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtBazaERPNazwa.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtBazaERPNazwa.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtBazaERPNazwa.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtBazaERPNazwa.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtBazaERPNazwa.Location = New System.Drawing.Point(858, 558)
        Me.txtBazaERPNazwa.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.txtBazaERPNazwa.Name = "txtBazaERPNazwa"
        Me.txtBazaERPNazwa.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtBazaERPNazwa.PlaceholderText = ""
        Me.txtBazaERPNazwa.SelectedText = ""
        Me.txtBazaERPNazwa.Size = New System.Drawing.Size(400, 50)
        Me.txtBazaERPNazwa.TabIndex = 156
        '
        'txtToken
        '
        Me.txtToken.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtToken.DefaultText = ""
        Me.txtToken.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtToken.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtToken.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtToken.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtToken.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtToken.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtToken.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtToken.Location = New System.Drawing.Point(532, 727)
        Me.txtToken.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.txtToken.Name = "txtToken"
        Me.txtToken.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtToken.PlaceholderText = ""
        Me.txtToken.SelectedText = ""
        Me.txtToken.Size = New System.Drawing.Size(728, 50)
        Me.txtToken.TabIndex = 155
        '
        'txtSystem
        '
        Me.txtSystem.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSystem.DefaultText = ""
        Me.txtSystem.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtSystem.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtSystem.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtSystem.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtSystem.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSystem.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtSystem.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSystem.Location = New System.Drawing.Point(860, 668)
        Me.txtSystem.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.txtSystem.Name = "txtSystem"
        Me.txtSystem.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtSystem.PlaceholderText = ""
        Me.txtSystem.SelectedText = ""
        Me.txtSystem.Size = New System.Drawing.Size(400, 50)
        Me.txtSystem.TabIndex = 154
        '
        'txtTelefon
        '
        Me.txtTelefon.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTelefon.DefaultText = ""
        Me.txtTelefon.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtTelefon.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtTelefon.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtTelefon.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtTelefon.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTelefon.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtTelefon.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTelefon.Location = New System.Drawing.Point(860, 327)
        Me.txtTelefon.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.txtTelefon.Name = "txtTelefon"
        Me.txtTelefon.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtTelefon.PlaceholderText = ""
        Me.txtTelefon.SelectedText = ""
        Me.txtTelefon.Size = New System.Drawing.Size(400, 50)
        Me.txtTelefon.TabIndex = 153
        '
        'txtEmail
        '
        Me.txtEmail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEmail.DefaultText = ""
        Me.txtEmail.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtEmail.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtEmail.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtEmail.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtEmail.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEmail.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtEmail.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEmail.Location = New System.Drawing.Point(860, 268)
        Me.txtEmail.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtEmail.PlaceholderText = ""
        Me.txtEmail.SelectedText = ""
        Me.txtEmail.Size = New System.Drawing.Size(400, 50)
        Me.txtEmail.TabIndex = 152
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
        Me.txtNIP.Location = New System.Drawing.Point(270, 321)
        Me.txtNIP.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.txtNIP.Name = "txtNIP"
        Me.txtNIP.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtNIP.PlaceholderText = ""
        Me.txtNIP.SelectedText = ""
        Me.txtNIP.Size = New System.Drawing.Size(400, 50)
        Me.txtNIP.TabIndex = 151
        '
        'txtNazwa
        '
        Me.txtNazwa.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNazwa.DefaultText = ""
        Me.txtNazwa.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtNazwa.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtNazwa.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNazwa.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNazwa.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNazwa.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNazwa.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNazwa.Location = New System.Drawing.Point(270, 258)
        Me.txtNazwa.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.txtNazwa.Name = "txtNazwa"
        Me.txtNazwa.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtNazwa.PlaceholderText = ""
        Me.txtNazwa.SelectedText = ""
        Me.txtNazwa.Size = New System.Drawing.Size(400, 50)
        Me.txtNazwa.TabIndex = 150
        '
        'kontrahenci_add
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblBazaPlatnik)
        Me.Controls.Add(Me.txtBazaPlatnik)
        Me.Controls.Add(Me.txtTypBazyPlatnik)
        Me.Controls.Add(Me.txtPlatnikBazaNazwa)
        Me.Controls.Add(Me.txtNazwaSerweraERP)
        Me.Controls.Add(Me.txtTypBazyERP)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblIDBazaPlatnik)
        Me.Controls.Add(Me.lblIDBazaERP)
        Me.Controls.Add(Me.Guna2Separator1)
        Me.Controls.Add(Me.Guna2Separator3)
        Me.Controls.Add(Me.lblInfoText)
        Me.Controls.Add(Me.Guna2Button1)
        Me.Controls.Add(Me.btnZapisz)
        Me.Controls.Add(Me.txtBazaERPNazwa)
        Me.Controls.Add(Me.txtToken)
        Me.Controls.Add(Me.txtSystem)
        Me.Controls.Add(Me.txtTelefon)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.txtNIP)
        Me.Controls.Add(Me.txtNazwa)
        Me.Name = "kontrahenci_add"
        Me.Size = New System.Drawing.Size(1416, 1004)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblBazaPlatnik As Label
    Friend WithEvents txtBazaPlatnik As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents txtTypBazyPlatnik As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtPlatnikBazaNazwa As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents txtNazwaSerweraERP As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents txtTypBazyERP As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lblIDBazaPlatnik As Label
    Friend WithEvents lblIDBazaERP As Label
    Friend WithEvents Guna2Separator1 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents Guna2Separator3 As Guna.UI2.WinForms.Guna2Separator
    Friend WithEvents lblInfoText As Label
    Friend WithEvents Guna2Button1 As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents btnZapisz As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents txtBazaERPNazwa As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtToken As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtSystem As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtTelefon As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtEmail As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtNIP As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtNazwa As Guna.UI2.WinForms.Guna2TextBox
End Class
