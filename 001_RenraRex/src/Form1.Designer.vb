<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'UWAGA: następująca procedura jest wymagana przez Projektanta formularzy systemu Windows
    'Możesz to zmodyfikować, używając Projektanta formularzy. 
    'Nie należy modyfikować za pomocą tej metody edycji kodu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim CustomizableEdges16 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges17 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges2 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges3 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges4 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim CustomizableEdges5 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges6 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges7 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges8 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges9 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges10 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges11 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges12 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges13 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges14 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges15 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges18 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges19 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges20 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges21 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges22 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges23 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges24 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges25 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges26 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges27 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges28 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges29 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges30 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges31 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges32 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges33 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges34 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges35 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges36 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges37 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges38 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges39 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges40 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges41 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges42 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges43 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges44 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges45 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges46 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges47 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Dim CustomizableEdges48 As Guna.UI2.WinForms.Suite.CustomizableEdges = New Guna.UI2.WinForms.Suite.CustomizableEdges()
        Me.Guna2Elipse1 = New Guna.UI2.WinForms.Guna2Elipse(Me.components)
        Me.Guna2Panel1 = New Guna.UI2.WinForms.Guna2Panel()
        Me.btnKSeF_download = New Guna.UI2.WinForms.Guna2Button()
        Me.btnKSEF_Wiz = New Guna.UI2.WinForms.Guna2Button()
        Me.lblVer = New System.Windows.Forms.Label()
        Me.btnHistoria = New Guna.UI2.WinForms.Guna2Button()
        Me.Guna2ImageButton1 = New Guna.UI2.WinForms.Guna2ImageButton()
        Me.btnMinimiseToTray = New Guna.UI2.WinForms.Guna2Button()
        Me.btnKonfiguracja = New Guna.UI2.WinForms.Guna2Button()
        Me.btnExit = New Guna.UI2.WinForms.Guna2Button()
        Me.btnStart = New Guna.UI2.WinForms.Guna2Button()
        Me.Panel_drugi = New Guna.UI2.WinForms.Guna2Panel()
        Me.AccountingDatabases1 = New AccountingDatabases()
        Me.Ustawienia1 = New Ustawienia()
        Me.EmailUstawienia1 = New EmailUstawienia()
        Me.Guna2Panel2 = New Guna.UI2.WinForms.Guna2Panel()
        Me.btnWizardPlatnik = New Guna.UI2.WinForms.Guna2Button()
        Me.Guna2ControlBox3 = New Guna.UI2.WinForms.Guna2ControlBox()
        Me.Guna2ControlBox2 = New Guna.UI2.WinForms.Guna2ControlBox()
        Me.Guna2ControlBox1 = New Guna.UI2.WinForms.Guna2ControlBox()
        Me.btnWizardKontrahent = New Guna.UI2.WinForms.Guna2Button()
        Me.btnWizardSMTP = New Guna.UI2.WinForms.Guna2Button()
        Me.btnWizardDatabase = New Guna.UI2.WinForms.Guna2Button()
        Me.lblInfoConfig = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Guna2Separator1 = New Guna.UI2.WinForms.Guna2Separator()
        Me.Panel_down = New Guna.UI2.WinForms.Guna2Panel()
        Me.btnLicenseOffLimit = New Guna.UI2.WinForms.Guna2Button()
        Me.btnStatus = New Guna.UI2.WinForms.Guna2Button()
        Me.btnUpdate = New Guna.UI2.WinForms.Guna2Button()
        Me.lblBell = New System.Windows.Forms.Label()
        Me.btnBell = New Guna.UI2.WinForms.Guna2Button()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Panel_fill = New Guna.UI2.WinForms.Guna2Panel()
        Me.KSeF_Wizualizacja1 = New KSeF_Wizualizacja()
        Me.Ksef1 = New KSEF()
        Me.Raks1 = New RAKS()
        Me.Deklaracje21 = New deklaracje2()
        Me.CheckSystemControl1 = New CheckSystemControl()
        Me.Buchalter1 = New Buchalter()
        Me.MainMessagesSentList1 = New MainMessagesSentList()
        Me.DbOptima1 = New DBOptima()
        Me.EmailPODATKITemplate1 = New emailPODATKITemplate()
        Me.EmailZUSTemplate1 = New EmailZUSTemplate()
        Me.Licencjonowanie1 = New Licencjonowanie()
        Me.SmsSettings1 = New SMSSettings()
        Me.Kontrahenci1 = New KONTRAHENCI()
        Me.CheckPlatnikDatabase1 = New CheckPlatnikDatabase()
        Me.SystemDatabaseCreate1 = New SystemDatabaseCreate()
        Me.SmtpServer1 = New SMTPServer()
        Me.Guna2HtmlToolTip1 = New Guna.UI2.WinForms.Guna2HtmlToolTip()
        Me.bgwFindNewDeklaracje = New System.ComponentModel.BackgroundWorker()
        Me.Guna2Panel1.SuspendLayout()
        Me.Panel_drugi.SuspendLayout()
        Me.Guna2Panel2.SuspendLayout()
        Me.Panel_down.SuspendLayout()
        Me.Panel_fill.SuspendLayout()
        Me.SuspendLayout()
        '
        'Guna2Panel1
        '
        Me.Guna2Panel1.BackColor = System.Drawing.Color.White
        Me.Guna2Panel1.Controls.Add(Me.btnKSeF_download)
        Me.Guna2Panel1.Controls.Add(Me.btnKSEF_Wiz)
        Me.Guna2Panel1.Controls.Add(Me.lblVer)
        Me.Guna2Panel1.Controls.Add(Me.btnHistoria)
        Me.Guna2Panel1.Controls.Add(Me.Guna2ImageButton1)
        Me.Guna2Panel1.Controls.Add(Me.btnMinimiseToTray)
        Me.Guna2Panel1.Controls.Add(Me.btnKonfiguracja)
        Me.Guna2Panel1.Controls.Add(Me.btnExit)
        Me.Guna2Panel1.Controls.Add(Me.btnStart)
        Me.Guna2Panel1.CustomizableEdges = CustomizableEdges16
        Me.Guna2Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Guna2Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Guna2Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Guna2Panel1.Name = "Guna2Panel1"
        Me.Guna2Panel1.ShadowDecoration.CustomizableEdges = CustomizableEdges17
        Me.Guna2Panel1.Size = New System.Drawing.Size(168, 1473)
        Me.Guna2Panel1.TabIndex = 0
        '
        'btnKSeF_download
        '
        Me.btnKSeF_download.BorderRadius = 6
        Me.btnKSeF_download.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.RadioButton
        Me.btnKSeF_download.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnKSeF_download.CustomizableEdges = CustomizableEdges2
        Me.btnKSeF_download.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnKSeF_download.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnKSeF_download.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnKSeF_download.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnKSeF_download.FillColor = System.Drawing.Color.White
        Me.btnKSeF_download.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnKSeF_download.ForeColor = System.Drawing.Color.White
        Me.btnKSeF_download.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnKSeF_download.Image = My.Resources.Resources.download512
        Me.btnKSeF_download.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnKSeF_download.Location = New System.Drawing.Point(24, 529)
        Me.btnKSeF_download.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnKSeF_download.Name = "btnKSeF_download"
        Me.btnKSeF_download.ShadowDecoration.CustomizableEdges = CustomizableEdges3
        Me.btnKSeF_download.Size = New System.Drawing.Size(120, 119)
        Me.btnKSeF_download.TabIndex = 16
        '
        'btnKSEF_Wiz
        '
        Me.btnKSEF_Wiz.BorderRadius = 6
        Me.btnKSEF_Wiz.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.RadioButton
        Me.btnKSEF_Wiz.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnKSEF_Wiz.CustomizableEdges = CustomizableEdges4
        Me.btnKSEF_Wiz.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnKSEF_Wiz.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnKSEF_Wiz.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnKSEF_Wiz.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnKSEF_Wiz.FillColor = System.Drawing.Color.White
        Me.btnKSEF_Wiz.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnKSEF_Wiz.ForeColor = System.Drawing.Color.White
        Me.btnKSEF_Wiz.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnKSEF_Wiz.Image = CType(resources.GetObject("btnKSEF_Wiz.Image"), System.Drawing.Image)
        Me.btnKSEF_Wiz.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnKSEF_Wiz.Location = New System.Drawing.Point(24, 402)
        Me.btnKSEF_Wiz.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnKSEF_Wiz.Name = "btnKSEF_Wiz"
        Me.btnKSEF_Wiz.ShadowDecoration.CustomizableEdges = CustomizableEdges5
        Me.btnKSEF_Wiz.Size = New System.Drawing.Size(120, 119)
        Me.btnKSEF_Wiz.TabIndex = 15
        '
        'lblVer
        '
        Me.lblVer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblVer.AutoSize = True
        Me.lblVer.Location = New System.Drawing.Point(20, 1444)
        Me.lblVer.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVer.Name = "lblVer"
        Me.lblVer.Size = New System.Drawing.Size(74, 25)
        Me.lblVer.TabIndex = 14
        Me.lblVer.Text = "wersja"
        '
        'btnHistoria
        '
        Me.btnHistoria.BorderRadius = 6
        Me.btnHistoria.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.RadioButton
        Me.btnHistoria.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnHistoria.CustomizableEdges = CustomizableEdges6
        Me.btnHistoria.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnHistoria.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnHistoria.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnHistoria.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnHistoria.FillColor = System.Drawing.Color.White
        Me.btnHistoria.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnHistoria.ForeColor = System.Drawing.Color.White
        Me.btnHistoria.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnHistoria.Image = My.Resources.Resources.icons8_history_512
        Me.btnHistoria.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnHistoria.Location = New System.Drawing.Point(24, 275)
        Me.btnHistoria.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnHistoria.Name = "btnHistoria"
        Me.btnHistoria.ShadowDecoration.CustomizableEdges = CustomizableEdges7
        Me.btnHistoria.Size = New System.Drawing.Size(120, 119)
        Me.btnHistoria.TabIndex = 5
        '
        'Guna2ImageButton1
        '
        Me.Guna2ImageButton1.BackColor = System.Drawing.Color.White
        Me.Guna2ImageButton1.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2ImageButton1.HoverState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2ImageButton1.Image = CType(resources.GetObject("Guna2ImageButton1.Image"), System.Drawing.Image)
        Me.Guna2ImageButton1.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton1.ImageRotate = 0!
        Me.Guna2ImageButton1.Location = New System.Drawing.Point(24, 12)
        Me.Guna2ImageButton1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Guna2ImageButton1.Name = "Guna2ImageButton1"
        Me.Guna2ImageButton1.PressedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2ImageButton1.ShadowDecoration.CustomizableEdges = CustomizableEdges8
        Me.Guna2ImageButton1.Size = New System.Drawing.Size(120, 119)
        Me.Guna2ImageButton1.TabIndex = 1
        '
        'btnMinimiseToTray
        '
        Me.btnMinimiseToTray.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnMinimiseToTray.BorderRadius = 6
        Me.btnMinimiseToTray.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.RadioButton
        Me.btnMinimiseToTray.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnMinimiseToTray.CustomizableEdges = CustomizableEdges9
        Me.btnMinimiseToTray.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnMinimiseToTray.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnMinimiseToTray.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnMinimiseToTray.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnMinimiseToTray.FillColor = System.Drawing.Color.White
        Me.btnMinimiseToTray.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnMinimiseToTray.ForeColor = System.Drawing.Color.White
        Me.btnMinimiseToTray.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnMinimiseToTray.Image = My.Resources.Resources.icons8_windows_tray_512
        Me.btnMinimiseToTray.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnMinimiseToTray.Location = New System.Drawing.Point(24, 1194)
        Me.btnMinimiseToTray.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnMinimiseToTray.Name = "btnMinimiseToTray"
        Me.btnMinimiseToTray.ShadowDecoration.CustomizableEdges = CustomizableEdges10
        Me.btnMinimiseToTray.Size = New System.Drawing.Size(120, 119)
        Me.btnMinimiseToTray.TabIndex = 4
        '
        'btnKonfiguracja
        '
        Me.btnKonfiguracja.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnKonfiguracja.BorderRadius = 6
        Me.btnKonfiguracja.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.RadioButton
        Me.btnKonfiguracja.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnKonfiguracja.CustomizableEdges = CustomizableEdges11
        Me.btnKonfiguracja.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnKonfiguracja.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnKonfiguracja.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnKonfiguracja.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnKonfiguracja.FillColor = System.Drawing.Color.White
        Me.btnKonfiguracja.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnKonfiguracja.ForeColor = System.Drawing.Color.White
        Me.btnKonfiguracja.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnKonfiguracja.Image = My.Resources.Resources.icons8_settings_512
        Me.btnKonfiguracja.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnKonfiguracja.Location = New System.Drawing.Point(24, 1077)
        Me.btnKonfiguracja.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnKonfiguracja.Name = "btnKonfiguracja"
        Me.btnKonfiguracja.ShadowDecoration.CustomizableEdges = CustomizableEdges12
        Me.btnKonfiguracja.Size = New System.Drawing.Size(120, 119)
        Me.btnKonfiguracja.TabIndex = 3
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnExit.BorderRadius = 6
        Me.btnExit.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.RadioButton
        Me.btnExit.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnExit.CustomizableEdges = CustomizableEdges13
        Me.btnExit.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnExit.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnExit.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnExit.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnExit.FillColor = System.Drawing.Color.White
        Me.btnExit.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnExit.Image = My.Resources.Resources.icons8_logout_512
        Me.btnExit.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnExit.Location = New System.Drawing.Point(24, 1321)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.ShadowDecoration.CustomizableEdges = CustomizableEdges14
        Me.btnExit.Size = New System.Drawing.Size(120, 119)
        Me.btnExit.TabIndex = 2
        '
        'btnStart
        '
        Me.btnStart.BorderRadius = 6
        Me.btnStart.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.RadioButton
        Me.btnStart.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnStart.CustomizableEdges = CustomizableEdges15
        Me.btnStart.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnStart.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnStart.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnStart.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnStart.FillColor = System.Drawing.Color.White
        Me.btnStart.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnStart.ForeColor = System.Drawing.Color.White
        Me.btnStart.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnStart.Image = My.Resources.Resources.icons8_squared_menu_512
        Me.btnStart.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnStart.Location = New System.Drawing.Point(24, 148)
        Me.btnStart.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.ShadowDecoration.CustomizableEdges = CustomizableEdges18
        Me.btnStart.Size = New System.Drawing.Size(120, 119)
        Me.btnStart.TabIndex = 1
        '
        'Panel_drugi
        '
        Me.Panel_drugi.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Panel_drugi.Controls.Add(Me.AccountingDatabases1)
        Me.Panel_drugi.Controls.Add(Me.Ustawienia1)
        Me.Panel_drugi.Controls.Add(Me.EmailUstawienia1)
        Me.Panel_drugi.CustomizableEdges = CustomizableEdges19
        Me.Panel_drugi.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel_drugi.Location = New System.Drawing.Point(168, 140)
        Me.Panel_drugi.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel_drugi.Name = "Panel_drugi"
        Me.Panel_drugi.ShadowDecoration.CustomizableEdges = CustomizableEdges20
        Me.Panel_drugi.Size = New System.Drawing.Size(492, 1333)
        Me.Panel_drugi.TabIndex = 7
        '
        'AccountingDatabases1
        '
        Me.AccountingDatabases1.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.AccountingDatabases1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AccountingDatabases1.Location = New System.Drawing.Point(0, 0)
        Me.AccountingDatabases1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.AccountingDatabases1.Name = "AccountingDatabases1"
        Me.AccountingDatabases1.Size = New System.Drawing.Size(492, 1333)
        Me.AccountingDatabases1.TabIndex = 2
        Me.AccountingDatabases1.Visible = False
        '
        'Ustawienia1
        '
        Me.Ustawienia1.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Ustawienia1.Location = New System.Drawing.Point(0, 0)
        Me.Ustawienia1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Ustawienia1.Name = "Ustawienia1"
        Me.Ustawienia1.Size = New System.Drawing.Size(492, 1608)
        Me.Ustawienia1.TabIndex = 0
        '
        'EmailUstawienia1
        '
        Me.EmailUstawienia1.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.EmailUstawienia1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EmailUstawienia1.Location = New System.Drawing.Point(0, 0)
        Me.EmailUstawienia1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.EmailUstawienia1.Name = "EmailUstawienia1"
        Me.EmailUstawienia1.Size = New System.Drawing.Size(492, 1333)
        Me.EmailUstawienia1.TabIndex = 1
        '
        'Guna2Panel2
        '
        Me.Guna2Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Guna2Panel2.Controls.Add(Me.btnWizardPlatnik)
        Me.Guna2Panel2.Controls.Add(Me.Guna2ControlBox3)
        Me.Guna2Panel2.Controls.Add(Me.Guna2ControlBox2)
        Me.Guna2Panel2.Controls.Add(Me.Guna2ControlBox1)
        Me.Guna2Panel2.Controls.Add(Me.btnWizardKontrahent)
        Me.Guna2Panel2.Controls.Add(Me.btnWizardSMTP)
        Me.Guna2Panel2.Controls.Add(Me.btnWizardDatabase)
        Me.Guna2Panel2.Controls.Add(Me.lblInfoConfig)
        Me.Guna2Panel2.Controls.Add(Me.Label1)
        Me.Guna2Panel2.Controls.Add(Me.Guna2Separator1)
        Me.Guna2Panel2.CustomizableEdges = CustomizableEdges21
        Me.Guna2Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Guna2Panel2.Location = New System.Drawing.Point(168, 0)
        Me.Guna2Panel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Guna2Panel2.Name = "Guna2Panel2"
        Me.Guna2Panel2.ShadowDecoration.CustomizableEdges = CustomizableEdges22
        Me.Guna2Panel2.Size = New System.Drawing.Size(2530, 140)
        Me.Guna2Panel2.TabIndex = 8
        '
        'btnWizardPlatnik
        '
        Me.btnWizardPlatnik.BorderRadius = 6
        Me.btnWizardPlatnik.CustomizableEdges = CustomizableEdges23
        Me.btnWizardPlatnik.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnWizardPlatnik.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnWizardPlatnik.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnWizardPlatnik.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnWizardPlatnik.FillColor = System.Drawing.Color.DarkGray
        Me.btnWizardPlatnik.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnWizardPlatnik.ForeColor = System.Drawing.Color.White
        Me.btnWizardPlatnik.Location = New System.Drawing.Point(1084, 25)
        Me.btnWizardPlatnik.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnWizardPlatnik.Name = "btnWizardPlatnik"
        Me.btnWizardPlatnik.ShadowDecoration.CustomizableEdges = CustomizableEdges24
        Me.btnWizardPlatnik.Size = New System.Drawing.Size(240, 90)
        Me.btnWizardPlatnik.TabIndex = 9
        Me.btnWizardPlatnik.Text = "Kliknij mnie..."
        Me.btnWizardPlatnik.Visible = False
        '
        'Guna2ControlBox3
        '
        Me.Guna2ControlBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2ControlBox3.ControlBoxType = Guna.UI2.WinForms.Enums.ControlBoxType.MinimizeBox
        Me.Guna2ControlBox3.CustomizableEdges = CustomizableEdges25
        Me.Guna2ControlBox3.FillColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.Guna2ControlBox3.IconColor = System.Drawing.Color.White
        Me.Guna2ControlBox3.Location = New System.Drawing.Point(2270, 4)
        Me.Guna2ControlBox3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Guna2ControlBox3.Name = "Guna2ControlBox3"
        Me.Guna2ControlBox3.ShadowDecoration.CustomizableEdges = CustomizableEdges26
        Me.Guna2ControlBox3.Size = New System.Drawing.Size(84, 50)
        Me.Guna2ControlBox3.TabIndex = 8
        '
        'Guna2ControlBox2
        '
        Me.Guna2ControlBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2ControlBox2.ControlBoxType = Guna.UI2.WinForms.Enums.ControlBoxType.MaximizeBox
        Me.Guna2ControlBox2.CustomizableEdges = CustomizableEdges27
        Me.Guna2ControlBox2.FillColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.Guna2ControlBox2.IconColor = System.Drawing.Color.White
        Me.Guna2ControlBox2.Location = New System.Drawing.Point(2358, 4)
        Me.Guna2ControlBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Guna2ControlBox2.Name = "Guna2ControlBox2"
        Me.Guna2ControlBox2.ShadowDecoration.CustomizableEdges = CustomizableEdges28
        Me.Guna2ControlBox2.Size = New System.Drawing.Size(84, 50)
        Me.Guna2ControlBox2.TabIndex = 7
        '
        'Guna2ControlBox1
        '
        Me.Guna2ControlBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2ControlBox1.CustomizableEdges = CustomizableEdges29
        Me.Guna2ControlBox1.FillColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.Guna2ControlBox1.IconColor = System.Drawing.Color.White
        Me.Guna2ControlBox1.Location = New System.Drawing.Point(2448, 4)
        Me.Guna2ControlBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Guna2ControlBox1.Name = "Guna2ControlBox1"
        Me.Guna2ControlBox1.ShadowDecoration.CustomizableEdges = CustomizableEdges30
        Me.Guna2ControlBox1.Size = New System.Drawing.Size(84, 50)
        Me.Guna2ControlBox1.TabIndex = 6
        '
        'btnWizardKontrahent
        '
        Me.btnWizardKontrahent.BorderRadius = 6
        Me.btnWizardKontrahent.CustomizableEdges = CustomizableEdges31
        Me.btnWizardKontrahent.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnWizardKontrahent.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnWizardKontrahent.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnWizardKontrahent.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnWizardKontrahent.FillColor = System.Drawing.Color.DarkGray
        Me.btnWizardKontrahent.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnWizardKontrahent.ForeColor = System.Drawing.Color.White
        Me.btnWizardKontrahent.Location = New System.Drawing.Point(1410, 25)
        Me.btnWizardKontrahent.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnWizardKontrahent.Name = "btnWizardKontrahent"
        Me.btnWizardKontrahent.ShadowDecoration.CustomizableEdges = CustomizableEdges32
        Me.btnWizardKontrahent.Size = New System.Drawing.Size(240, 90)
        Me.btnWizardKontrahent.TabIndex = 5
        Me.btnWizardKontrahent.Text = "Chcę to zrobić!"
        Me.btnWizardKontrahent.Visible = False
        '
        'btnWizardSMTP
        '
        Me.btnWizardSMTP.BorderRadius = 6
        Me.btnWizardSMTP.CustomizableEdges = CustomizableEdges33
        Me.btnWizardSMTP.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnWizardSMTP.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnWizardSMTP.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnWizardSMTP.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnWizardSMTP.FillColor = System.Drawing.Color.DarkGray
        Me.btnWizardSMTP.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnWizardSMTP.ForeColor = System.Drawing.Color.White
        Me.btnWizardSMTP.Location = New System.Drawing.Point(896, 25)
        Me.btnWizardSMTP.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnWizardSMTP.Name = "btnWizardSMTP"
        Me.btnWizardSMTP.ShadowDecoration.CustomizableEdges = CustomizableEdges34
        Me.btnWizardSMTP.Size = New System.Drawing.Size(240, 90)
        Me.btnWizardSMTP.TabIndex = 4
        Me.btnWizardSMTP.Text = "Zróbmy to!"
        Me.btnWizardSMTP.Visible = False
        '
        'btnWizardDatabase
        '
        Me.btnWizardDatabase.BorderRadius = 6
        Me.btnWizardDatabase.CustomizableEdges = CustomizableEdges35
        Me.btnWizardDatabase.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnWizardDatabase.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnWizardDatabase.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnWizardDatabase.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnWizardDatabase.FillColor = System.Drawing.Color.DarkGray
        Me.btnWizardDatabase.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnWizardDatabase.ForeColor = System.Drawing.Color.White
        Me.btnWizardDatabase.Location = New System.Drawing.Point(1060, 25)
        Me.btnWizardDatabase.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnWizardDatabase.Name = "btnWizardDatabase"
        Me.btnWizardDatabase.ShadowDecoration.CustomizableEdges = CustomizableEdges36
        Me.btnWizardDatabase.Size = New System.Drawing.Size(240, 90)
        Me.btnWizardDatabase.TabIndex = 3
        Me.btnWizardDatabase.Text = "Zaczynamy!"
        Me.btnWizardDatabase.Visible = False
        '
        'lblInfoConfig
        '
        Me.lblInfoConfig.AutoSize = True
        Me.lblInfoConfig.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoConfig.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblInfoConfig.Location = New System.Drawing.Point(196, 69)
        Me.lblInfoConfig.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblInfoConfig.Name = "lblInfoConfig"
        Me.lblInfoConfig.Size = New System.Drawing.Size(782, 45)
        Me.lblInfoConfig.TabIndex = 2
        Me.lblInfoConfig.Text = "Wysyłanie powiadomień nigdy nie było tak proste!"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label1.Location = New System.Drawing.Point(196, 12)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(541, 45)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Witaj w programie RenraRex"
        '
        'Guna2Separator1
        '
        Me.Guna2Separator1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Separator1.BackColor = System.Drawing.SystemColors.Control
        Me.Guna2Separator1.Location = New System.Drawing.Point(204, 4)
        Me.Guna2Separator1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Guna2Separator1.Name = "Guna2Separator1"
        Me.Guna2Separator1.Size = New System.Drawing.Size(2082, 267)
        Me.Guna2Separator1.TabIndex = 0
        '
        'Panel_down
        '
        Me.Panel_down.Controls.Add(Me.btnLicenseOffLimit)
        Me.Panel_down.Controls.Add(Me.btnStatus)
        Me.Panel_down.Controls.Add(Me.btnUpdate)
        Me.Panel_down.Controls.Add(Me.lblBell)
        Me.Panel_down.Controls.Add(Me.btnBell)
        Me.Panel_down.CustomizableEdges = CustomizableEdges37
        Me.Panel_down.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel_down.Location = New System.Drawing.Point(660, 1373)
        Me.Panel_down.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel_down.Name = "Panel_down"
        Me.Panel_down.ShadowDecoration.CustomizableEdges = CustomizableEdges38
        Me.Panel_down.Size = New System.Drawing.Size(2038, 100)
        Me.Panel_down.TabIndex = 9
        '
        'btnLicenseOffLimit
        '
        Me.btnLicenseOffLimit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLicenseOffLimit.BorderRadius = 6
        Me.btnLicenseOffLimit.CheckedState.FillColor = System.Drawing.Color.DarkGray
        Me.btnLicenseOffLimit.CustomizableEdges = CustomizableEdges39
        Me.btnLicenseOffLimit.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnLicenseOffLimit.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnLicenseOffLimit.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnLicenseOffLimit.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnLicenseOffLimit.FillColor = System.Drawing.SystemColors.Control
        Me.btnLicenseOffLimit.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnLicenseOffLimit.ForeColor = System.Drawing.Color.White
        Me.btnLicenseOffLimit.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnLicenseOffLimit.Image = CType(resources.GetObject("btnLicenseOffLimit.Image"), System.Drawing.Image)
        Me.btnLicenseOffLimit.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnLicenseOffLimit.Location = New System.Drawing.Point(1844, -4)
        Me.btnLicenseOffLimit.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnLicenseOffLimit.Name = "btnLicenseOffLimit"
        Me.btnLicenseOffLimit.ShadowDecoration.CustomizableEdges = CustomizableEdges40
        Me.btnLicenseOffLimit.Size = New System.Drawing.Size(100, 100)
        Me.btnLicenseOffLimit.TabIndex = 17
        Me.btnLicenseOffLimit.Visible = False
        '
        'btnStatus
        '
        Me.btnStatus.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnStatus.BorderRadius = 6
        Me.btnStatus.CheckedState.FillColor = System.Drawing.Color.Gray
        Me.btnStatus.CustomizableEdges = CustomizableEdges41
        Me.btnStatus.DisabledState.BorderColor = System.Drawing.Color.Transparent
        Me.btnStatus.DisabledState.CustomBorderColor = System.Drawing.Color.Transparent
        Me.btnStatus.DisabledState.FillColor = System.Drawing.Color.Transparent
        Me.btnStatus.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnStatus.Enabled = False
        Me.btnStatus.FillColor = System.Drawing.SystemColors.Control
        Me.btnStatus.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnStatus.ForeColor = System.Drawing.Color.White
        Me.btnStatus.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnStatus.Image = My.Resources.Resources.pause512
        Me.btnStatus.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnStatus.Location = New System.Drawing.Point(1934, 0)
        Me.btnStatus.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnStatus.Name = "btnStatus"
        Me.btnStatus.ShadowDecoration.CustomizableEdges = CustomizableEdges42
        Me.btnStatus.Size = New System.Drawing.Size(100, 100)
        Me.btnStatus.TabIndex = 16
        '
        'btnUpdate
        '
        Me.btnUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUpdate.BorderRadius = 6
        Me.btnUpdate.CheckedState.FillColor = System.Drawing.Color.DarkGray
        Me.btnUpdate.CustomizableEdges = CustomizableEdges43
        Me.btnUpdate.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnUpdate.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnUpdate.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnUpdate.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnUpdate.FillColor = System.Drawing.SystemColors.Control
        Me.btnUpdate.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnUpdate.ForeColor = System.Drawing.Color.White
        Me.btnUpdate.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnUpdate.Image = CType(resources.GetObject("btnUpdate.Image"), System.Drawing.Image)
        Me.btnUpdate.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnUpdate.Location = New System.Drawing.Point(1736, -4)
        Me.btnUpdate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.ShadowDecoration.CustomizableEdges = CustomizableEdges44
        Me.btnUpdate.Size = New System.Drawing.Size(100, 100)
        Me.btnUpdate.TabIndex = 14
        Me.btnUpdate.Visible = False
        '
        'lblBell
        '
        Me.lblBell.AutoSize = True
        Me.lblBell.Font = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBell.Location = New System.Drawing.Point(214, 37)
        Me.lblBell.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBell.Name = "lblBell"
        Me.lblBell.Size = New System.Drawing.Size(0, 37)
        Me.lblBell.TabIndex = 13
        '
        'btnBell
        '
        Me.btnBell.BorderRadius = 6
        Me.btnBell.ButtonMode = Guna.UI2.WinForms.Enums.ButtonMode.ToggleButton
        Me.btnBell.CheckedState.FillColor = System.Drawing.Color.DarkGray
        Me.btnBell.CustomizableEdges = CustomizableEdges45
        Me.btnBell.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnBell.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnBell.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnBell.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnBell.FillColor = System.Drawing.SystemColors.Control
        Me.btnBell.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnBell.ForeColor = System.Drawing.Color.White
        Me.btnBell.HoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btnBell.Image = My.Resources.Resources.bell512
        Me.btnBell.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnBell.Location = New System.Drawing.Point(20, 0)
        Me.btnBell.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnBell.Name = "btnBell"
        Me.btnBell.ShadowDecoration.CustomizableEdges = CustomizableEdges46
        Me.btnBell.Size = New System.Drawing.Size(100, 100)
        Me.btnBell.TabIndex = 12
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "RenraRex"
        Me.NotifyIcon1.Visible = True
        '
        'Panel_fill
        '
        Me.Panel_fill.Controls.Add(Me.KSeF_Wizualizacja1)
        Me.Panel_fill.Controls.Add(Me.Ksef1)
        Me.Panel_fill.Controls.Add(Me.Raks1)
        Me.Panel_fill.Controls.Add(Me.Deklaracje21)
        Me.Panel_fill.Controls.Add(Me.CheckSystemControl1)
        Me.Panel_fill.Controls.Add(Me.Buchalter1)
        Me.Panel_fill.Controls.Add(Me.MainMessagesSentList1)
        Me.Panel_fill.Controls.Add(Me.DbOptima1)
        Me.Panel_fill.Controls.Add(Me.EmailPODATKITemplate1)
        Me.Panel_fill.Controls.Add(Me.EmailZUSTemplate1)
        Me.Panel_fill.Controls.Add(Me.Licencjonowanie1)
        Me.Panel_fill.Controls.Add(Me.SmsSettings1)
        Me.Panel_fill.Controls.Add(Me.Kontrahenci1)
        Me.Panel_fill.Controls.Add(Me.CheckPlatnikDatabase1)
        Me.Panel_fill.Controls.Add(Me.SystemDatabaseCreate1)
        Me.Panel_fill.Controls.Add(Me.SmtpServer1)
        Me.Panel_fill.CustomizableEdges = CustomizableEdges47
        Me.Panel_fill.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_fill.Location = New System.Drawing.Point(660, 140)
        Me.Panel_fill.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel_fill.Name = "Panel_fill"
        Me.Panel_fill.ShadowDecoration.CustomizableEdges = CustomizableEdges48
        Me.Panel_fill.Size = New System.Drawing.Size(2038, 1333)
        Me.Panel_fill.TabIndex = 11
        '
        'KSeF_Wizualizacja1
        '
        Me.KSeF_Wizualizacja1.Location = New System.Drawing.Point(232, 23)
        Me.KSeF_Wizualizacja1.Margin = New System.Windows.Forms.Padding(12, 12, 12, 12)
        Me.KSeF_Wizualizacja1.Name = "KSeF_Wizualizacja1"
        Me.KSeF_Wizualizacja1.Size = New System.Drawing.Size(816, 398)
        Me.KSeF_Wizualizacja1.TabIndex = 19
        Me.KSeF_Wizualizacja1.Visible = False
        '
        'Ksef1
        '
        Me.Ksef1.Location = New System.Drawing.Point(44, 62)
        Me.Ksef1.Margin = New System.Windows.Forms.Padding(12, 12, 12, 12)
        Me.Ksef1.Name = "Ksef1"
        Me.Ksef1.Size = New System.Drawing.Size(764, 623)
        Me.Ksef1.TabIndex = 18
        Me.Ksef1.Visible = False
        '
        'Raks1
        '
        Me.Raks1.Location = New System.Drawing.Point(242, 100)
        Me.Raks1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Raks1.Name = "Raks1"
        Me.Raks1.Size = New System.Drawing.Size(780, 715)
        Me.Raks1.TabIndex = 17
        Me.Raks1.Visible = False
        '
        'Deklaracje21
        '
        Me.Deklaracje21.Location = New System.Drawing.Point(160, 62)
        Me.Deklaracje21.Margin = New System.Windows.Forms.Padding(12, 12, 12, 12)
        Me.Deklaracje21.Name = "Deklaracje21"
        Me.Deklaracje21.Size = New System.Drawing.Size(526, 352)
        Me.Deklaracje21.TabIndex = 16
        Me.Deklaracje21.Visible = False
        '
        'CheckSystemControl1
        '
        Me.CheckSystemControl1.Location = New System.Drawing.Point(1326, 1252)
        Me.CheckSystemControl1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.CheckSystemControl1.Name = "CheckSystemControl1"
        Me.CheckSystemControl1.Size = New System.Drawing.Size(278, 181)
        Me.CheckSystemControl1.TabIndex = 0
        Me.CheckSystemControl1.Visible = False
        '
        'Buchalter1
        '
        Me.Buchalter1.Location = New System.Drawing.Point(278, 146)
        Me.Buchalter1.Margin = New System.Windows.Forms.Padding(12, 12, 12, 12)
        Me.Buchalter1.Name = "Buchalter1"
        Me.Buchalter1.Size = New System.Drawing.Size(840, 719)
        Me.Buchalter1.TabIndex = 15
        Me.Buchalter1.Visible = False
        '
        'MainMessagesSentList1
        '
        Me.MainMessagesSentList1.Location = New System.Drawing.Point(622, 204)
        Me.MainMessagesSentList1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.MainMessagesSentList1.Name = "MainMessagesSentList1"
        Me.MainMessagesSentList1.Size = New System.Drawing.Size(820, 694)
        Me.MainMessagesSentList1.TabIndex = 12
        Me.MainMessagesSentList1.Visible = False
        '
        'DbOptima1
        '
        Me.DbOptima1.Location = New System.Drawing.Point(176, 779)
        Me.DbOptima1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.DbOptima1.Name = "DbOptima1"
        Me.DbOptima1.Size = New System.Drawing.Size(486, 612)
        Me.DbOptima1.TabIndex = 10
        Me.DbOptima1.Visible = False
        '
        'EmailPODATKITemplate1
        '
        Me.EmailPODATKITemplate1.Location = New System.Drawing.Point(1608, 100)
        Me.EmailPODATKITemplate1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.EmailPODATKITemplate1.Name = "EmailPODATKITemplate1"
        Me.EmailPODATKITemplate1.Size = New System.Drawing.Size(558, 1229)
        Me.EmailPODATKITemplate1.TabIndex = 4
        Me.EmailPODATKITemplate1.Visible = False
        '
        'EmailZUSTemplate1
        '
        Me.EmailZUSTemplate1.Location = New System.Drawing.Point(622, 146)
        Me.EmailZUSTemplate1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.EmailZUSTemplate1.Name = "EmailZUSTemplate1"
        Me.EmailZUSTemplate1.Size = New System.Drawing.Size(340, 1244)
        Me.EmailZUSTemplate1.TabIndex = 3
        Me.EmailZUSTemplate1.Visible = False
        '
        'Licencjonowanie1
        '
        Me.Licencjonowanie1.Location = New System.Drawing.Point(622, 290)
        Me.Licencjonowanie1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Licencjonowanie1.Name = "Licencjonowanie1"
        Me.Licencjonowanie1.Size = New System.Drawing.Size(1148, 838)
        Me.Licencjonowanie1.TabIndex = 14
        Me.Licencjonowanie1.Visible = False
        '
        'SmsSettings1
        '
        Me.SmsSettings1.Location = New System.Drawing.Point(546, 23)
        Me.SmsSettings1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.SmsSettings1.Name = "SmsSettings1"
        Me.SmsSettings1.Size = New System.Drawing.Size(1540, 1162)
        Me.SmsSettings1.TabIndex = 13
        Me.SmsSettings1.Visible = False
        '
        'Kontrahenci1
        '
        Me.Kontrahenci1.Location = New System.Drawing.Point(220, 8)
        Me.Kontrahenci1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Kontrahenci1.Name = "Kontrahenci1"
        Me.Kontrahenci1.Size = New System.Drawing.Size(1992, 1404)
        Me.Kontrahenci1.TabIndex = 11
        Me.Kontrahenci1.Visible = False
        '
        'CheckPlatnikDatabase1
        '
        Me.CheckPlatnikDatabase1.Location = New System.Drawing.Point(1352, 100)
        Me.CheckPlatnikDatabase1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.CheckPlatnikDatabase1.Name = "CheckPlatnikDatabase1"
        Me.CheckPlatnikDatabase1.Size = New System.Drawing.Size(592, 956)
        Me.CheckPlatnikDatabase1.TabIndex = 2
        Me.CheckPlatnikDatabase1.Visible = False
        '
        'SystemDatabaseCreate1
        '
        Me.SystemDatabaseCreate1.Location = New System.Drawing.Point(1028, 744)
        Me.SystemDatabaseCreate1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.SystemDatabaseCreate1.Name = "SystemDatabaseCreate1"
        Me.SystemDatabaseCreate1.Size = New System.Drawing.Size(842, 646)
        Me.SystemDatabaseCreate1.TabIndex = 0
        Me.SystemDatabaseCreate1.Visible = False
        '
        'SmtpServer1
        '
        Me.SmtpServer1.Location = New System.Drawing.Point(806, 62)
        Me.SmtpServer1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.SmtpServer1.Name = "SmtpServer1"
        Me.SmtpServer1.Size = New System.Drawing.Size(1242, 1546)
        Me.SmtpServer1.TabIndex = 1
        Me.SmtpServer1.Visible = False
        '
        'Guna2HtmlToolTip1
        '
        Me.Guna2HtmlToolTip1.AllowLinksHandling = True
        Me.Guna2HtmlToolTip1.BackColor = System.Drawing.Color.DarkGray
        Me.Guna2HtmlToolTip1.IsBalloon = True
        Me.Guna2HtmlToolTip1.MaximumSize = New System.Drawing.Size(0, 0)
        Me.Guna2HtmlToolTip1.TitleFont = New System.Drawing.Font("Segoe UI", 10.125!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        '
        'bgwFindNewDeklaracje
        '
        Me.bgwFindNewDeklaracje.WorkerReportsProgress = True
        Me.bgwFindNewDeklaracje.WorkerSupportsCancellation = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(2698, 1473)
        Me.Controls.Add(Me.Panel_down)
        Me.Controls.Add(Me.Panel_fill)
        Me.Controls.Add(Me.Panel_drugi)
        Me.Controls.Add(Me.Guna2Panel2)
        Me.Controls.Add(Me.Guna2Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MinimumSize = New System.Drawing.Size(500, 500)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GeniuszZUA Podatki"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Guna2Panel1.ResumeLayout(False)
        Me.Guna2Panel1.PerformLayout()
        Me.Panel_drugi.ResumeLayout(False)
        Me.Guna2Panel2.ResumeLayout(False)
        Me.Guna2Panel2.PerformLayout()
        Me.Panel_down.ResumeLayout(False)
        Me.Panel_down.PerformLayout()
        Me.Panel_fill.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
