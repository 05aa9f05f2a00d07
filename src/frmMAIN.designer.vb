Partial Class frmMAIN
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMAIN))
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator
        Me.MENU16 = New System.Windows.Forms.ToolStripMenuItem
        Me.MENU15 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.MENU10 = New System.Windows.Forms.ToolStripMenuItem
        Me.MAIN3 = New System.Windows.Forms.ToolStripMenuItem
        Me.MENU14 = New System.Windows.Forms.ToolStripMenuItem
        Me.MNUCASHIER = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator67 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUEMPSOLF = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator69 = New System.Windows.Forms.ToolStripSeparator
        Me.mnutransaction = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator60 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUCERTICATE = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator88 = New System.Windows.Forms.ToolStripSeparator
        Me.MENU24 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.MENU13 = New System.Windows.Forms.ToolStripMenuItem
        Me.TBUTTON3 = New System.Windows.Forms.ToolStripButton
        Me.TBUTTON4 = New System.Windows.Forms.ToolStripButton
        Me.TBUTTON2 = New System.Windows.Forms.ToolStripButton
        Me.TBUTTON1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.MAIN5 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MNUOPENPROGRAM = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator48 = New System.Windows.Forms.ToolStripSeparator
        Me.CMENU1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.CMENU4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.CMENU7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator
        Me.CMENU8 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator
        Me.CMENU9 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator
        Me.CMNUCASHIER = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator68 = New System.Windows.Forms.ToolStripSeparator
        Me.CMENU10 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator
        Me.CMENU11 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator
        Me.CMENU12 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator
        Me.CMENU13 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator45 = New System.Windows.Forms.ToolStripSeparator
        Me.CMENU14 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator79 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUEXITPROGRAM = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator46 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.TBUTTON5 = New System.Windows.Forms.ToolStripButton
        Me.TBUTTON6 = New System.Windows.Forms.ToolStripButton
        Me.TBUTTON7 = New System.Windows.Forms.ToolStripButton
        Me.TBUTTON8 = New System.Windows.Forms.ToolStripButton
        Me.TBUTTON9 = New System.Windows.Forms.ToolStripButton
        Me.NEWEVENTS = New System.Windows.Forms.Label
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.TSL6 = New System.Windows.Forms.ToolStripStatusLabel
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.TSL1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.TSL2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.TSL3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.TSL4 = New System.Windows.Forms.ToolStripStatusLabel
        Me.TSL5 = New System.Windows.Forms.ToolStripStatusLabel
        Me.TSL7 = New System.Windows.Forms.ToolStripStatusLabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.MAIN1 = New System.Windows.Forms.ToolStripMenuItem
        Me.MENU1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.MENU2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.MENU4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.MENU22 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.MENU6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator
        Me.MENU5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUNEWFACCESS = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator89 = New System.Windows.Forms.ToolStripSeparator
        Me.MENU25 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuexit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator63 = New System.Windows.Forms.ToolStripSeparator
        Me.MAIN2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuallcustomers = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator
        Me.MENU7 = New System.Windows.Forms.ToolStripMenuItem
        Me.MENU3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUSUP = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator
        Me.mnucaldatagrid = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator39 = New System.Windows.Forms.ToolStripSeparator
        Me.MENU19 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator65 = New System.Windows.Forms.ToolStripSeparator
        Me.MENU20 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator66 = New System.Windows.Forms.ToolStripSeparator
        Me.MNULINES = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUSEARCHCUSTPMS = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator70 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUDRIVERS = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator86 = New System.Windows.Forms.ToolStripSeparator
        Me.MAIN4 = New System.Windows.Forms.ToolStripMenuItem
        Me.MENU17 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.MENU18 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.MENU21 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator71 = New System.Windows.Forms.ToolStripSeparator
        Me.ألةحاسيةToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator72 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator
        Me.MENU23 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUTOOLBARVIEW = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator40 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUNEWSBARVIEW = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator41 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUCONTROLWINDOW = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator64 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuoffice = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator73 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUNOTE = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator85 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUSYSTEMINFORMATION = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator111 = New System.Windows.Forms.ToolStripSeparator
        Me.MMAIN5 = New System.Windows.Forms.ToolStripMenuItem
        Me.MNUSAVEDOC = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator56 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUCAMERA = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator57 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUSHOWDOC = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator58 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUFILESTORING = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator
        Me.mnucapture = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator62 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUVODE = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator83 = New System.Windows.Forms.ToolStripSeparator
        Me.mnureadquran = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator92 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUAIA = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator42 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUQURANSEARCH = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator59 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUIMAGE = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator101 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUEDITOR = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator107 = New System.Windows.Forms.ToolStripSeparator
        Me.MAINSQL = New System.Windows.Forms.ToolStripMenuItem
        Me.MENUATTACH = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator47 = New System.Windows.Forms.ToolStripSeparator
        Me.BackupDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator49 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUDEATCH = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator50 = New System.Windows.Forms.ToolStripSeparator
        Me.MNURESTOREDB = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator51 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUBROWSERDB = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator52 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUSCRIPT = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator53 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUNEWSATABASE = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator54 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUCREATEDBACCESS = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator90 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUQUERYBUILDER = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator55 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUDELDATABASE = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator74 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUIMPEXPDATA = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator81 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUPRESSTUREDATABASEACCESS = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator87 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUOPENDBACCESS = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator91 = New System.Windows.Forms.ToolStripSeparator
        Me.MNOACCESSPRINTREPORT = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator97 = New System.Windows.Forms.ToolStripSeparator
        Me.MAIN7 = New System.Windows.Forms.ToolStripMenuItem
        Me.MNUEMP = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUEMPSERCHPRNT = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUEXTRA = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUSALARY = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUEMPSRCHORNY = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator
        Me.MNURMPCOST = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem
        Me.MNUPLAYER = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator76 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUTRANSLATE = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator77 = New System.Windows.Forms.ToolStripSeparator
        Me.MNURSS = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator78 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUDISPLAYRSS = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator98 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuaddsourcenews = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator99 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUSEARCHINTERNET = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator80 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUIPADDRESS = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator82 = New System.Windows.Forms.ToolStripSeparator
        Me.MNULEARNBYINTERNET = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator84 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUNEWEMAIL = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator93 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUHELP = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator95 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUASLAMIC = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator114 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUCODE = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator100 = New System.Windows.Forms.ToolStripSeparator
        Me.MNICONNECTUS = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator61 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUMOHASEB = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator96 = New System.Windows.Forms.ToolStripSeparator
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Button1 = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.MNUDOWNLOAD = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator43 = New System.Windows.Forms.ToolStripSeparator
        Me.MAIN5.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(302, 6)
        '
        'MENU16
        '
        Me.MENU16.BackColor = System.Drawing.Color.White
        Me.MENU16.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MENU16.Name = "MENU16"
        Me.MENU16.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F7), System.Windows.Forms.Keys)
        Me.MENU16.Size = New System.Drawing.Size(305, 24)
        Me.MENU16.Text = "الرصيد النهائى"
        Me.MENU16.ToolTipText = "WelneNo2010"
        '
        'MENU15
        '
        Me.MENU15.BackColor = System.Drawing.Color.White
        Me.MENU15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MENU15.Name = "MENU15"
        Me.MENU15.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys)
        Me.MENU15.Size = New System.Drawing.Size(305, 24)
        Me.MENU15.Text = "حركة البنوك بالعملات الاجنبية"
        Me.MENU15.ToolTipText = "WelneNo2010"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.AutoSize = False
        Me.ToolStripSeparator7.BackColor = System.Drawing.Color.Pink
        Me.ToolStripSeparator7.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(302, 6)
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.AutoSize = False
        Me.ToolStripSeparator6.BackColor = System.Drawing.Color.Pink
        Me.ToolStripSeparator6.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(302, 6)
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.AutoSize = False
        Me.ToolStripSeparator12.BackColor = System.Drawing.Color.Pink
        Me.ToolStripSeparator12.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(270, 6)
        '
        'MENU10
        '
        Me.MENU10.BackColor = System.Drawing.Color.White
        Me.MENU10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MENU10.Name = "MENU10"
        Me.MENU10.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F3), System.Windows.Forms.Keys)
        Me.MENU10.Size = New System.Drawing.Size(273, 24)
        Me.MENU10.Text = "مصاريف التخليص"
        Me.MENU10.ToolTipText = "WelneNo2010"
        '
        'MAIN3
        '
        Me.MAIN3.BackColor = System.Drawing.SystemColors.GrayText
        Me.MAIN3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MAIN3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MENU14, Me.ToolStripSeparator6, Me.MENU15, Me.ToolStripSeparator7, Me.MNUCASHIER, Me.ToolStripSeparator67, Me.MNUEMPSOLF, Me.ToolStripSeparator69, Me.mnutransaction, Me.ToolStripSeparator60, Me.MNUCERTICATE, Me.ToolStripSeparator88, Me.MENU16, Me.ToolStripSeparator29, Me.MENU24, Me.ToolStripSeparator10})
        Me.MAIN3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MAIN3.ForeColor = System.Drawing.Color.White
        Me.MAIN3.Name = "MAIN3"
        Me.MAIN3.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.MAIN3.Size = New System.Drawing.Size(107, 23)
        Me.MAIN3.Text = "البنوك والجمارك"
        Me.MAIN3.ToolTipText = "WelneNo2010"
        '
        'MENU14
        '
        Me.MENU14.BackColor = System.Drawing.Color.White
        Me.MENU14.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MENU14.Name = "MENU14"
        Me.MENU14.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.MENU14.Size = New System.Drawing.Size(305, 24)
        Me.MENU14.Text = "حركة البنوك بالعملة الوطنية"
        Me.MENU14.ToolTipText = "WelneNo2010"
        '
        'MNUCASHIER
        '
        Me.MNUCASHIER.Name = "MNUCASHIER"
        Me.MNUCASHIER.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F3), System.Windows.Forms.Keys)
        Me.MNUCASHIER.Size = New System.Drawing.Size(305, 24)
        Me.MNUCASHIER.Text = "حركة الخزينة"
        '
        'ToolStripSeparator67
        '
        Me.ToolStripSeparator67.Name = "ToolStripSeparator67"
        Me.ToolStripSeparator67.Size = New System.Drawing.Size(302, 6)
        '
        'MNUEMPSOLF
        '
        Me.MNUEMPSOLF.Name = "MNUEMPSOLF"
        Me.MNUEMPSOLF.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.MNUEMPSOLF.Size = New System.Drawing.Size(305, 24)
        Me.MNUEMPSOLF.Text = "حركة عهدة الموظفين"
        '
        'ToolStripSeparator69
        '
        Me.ToolStripSeparator69.Name = "ToolStripSeparator69"
        Me.ToolStripSeparator69.Size = New System.Drawing.Size(302, 6)
        '
        'mnutransaction
        '
        Me.mnutransaction.Name = "mnutransaction"
        Me.mnutransaction.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
        Me.mnutransaction.Size = New System.Drawing.Size(305, 24)
        Me.mnutransaction.Text = "حركات دائنة ومدينة"
        '
        'ToolStripSeparator60
        '
        Me.ToolStripSeparator60.Name = "ToolStripSeparator60"
        Me.ToolStripSeparator60.Size = New System.Drawing.Size(302, 6)
        '
        'MNUCERTICATE
        '
        Me.MNUCERTICATE.Name = "MNUCERTICATE"
        Me.MNUCERTICATE.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys)
        Me.MNUCERTICATE.Size = New System.Drawing.Size(305, 24)
        Me.MNUCERTICATE.Text = "شهادات الأدخار"
        '
        'ToolStripSeparator88
        '
        Me.ToolStripSeparator88.Name = "ToolStripSeparator88"
        Me.ToolStripSeparator88.Size = New System.Drawing.Size(302, 6)
        '
        'MENU24
        '
        Me.MENU24.BackColor = System.Drawing.Color.White
        Me.MENU24.Name = "MENU24"
        Me.MENU24.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F8), System.Windows.Forms.Keys)
        Me.MENU24.Size = New System.Drawing.Size(305, 24)
        Me.MENU24.Text = "حساب الرسوم الجمركية"
        Me.MENU24.ToolTipText = "WelneNo2010"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(302, 6)
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(270, 6)
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.AutoSize = False
        Me.ToolStripSeparator13.BackColor = System.Drawing.Color.Pink
        Me.ToolStripSeparator13.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(270, 6)
        '
        'MENU13
        '
        Me.MENU13.BackColor = System.Drawing.Color.White
        Me.MENU13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MENU13.Name = "MENU13"
        Me.MENU13.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.MENU13.Size = New System.Drawing.Size(273, 24)
        Me.MENU13.Text = "فاتورة نقل"
        Me.MENU13.ToolTipText = "WelneNo2010"
        '
        'TBUTTON3
        '
        Me.TBUTTON3.AutoSize = False
        Me.TBUTTON3.BackColor = System.Drawing.SystemColors.GrayText
        Me.TBUTTON3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TBUTTON3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TBUTTON3.ForeColor = System.Drawing.Color.White
        Me.TBUTTON3.ImageTransparentColor = System.Drawing.Color.White
        Me.TBUTTON3.Name = "TBUTTON3"
        Me.TBUTTON3.Size = New System.Drawing.Size(85, 23)
        Me.TBUTTON3.Text = "Arabic"
        Me.TBUTTON3.ToolTipText = "WelneNo2010"
        '
        'TBUTTON4
        '
        Me.TBUTTON4.AutoSize = False
        Me.TBUTTON4.BackColor = System.Drawing.SystemColors.GrayText
        Me.TBUTTON4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TBUTTON4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TBUTTON4.ForeColor = System.Drawing.Color.White
        Me.TBUTTON4.ImageTransparentColor = System.Drawing.Color.White
        Me.TBUTTON4.Name = "TBUTTON4"
        Me.TBUTTON4.Size = New System.Drawing.Size(85, 23)
        Me.TBUTTON4.Text = "English"
        Me.TBUTTON4.ToolTipText = "WelneNo2010"
        '
        'TBUTTON2
        '
        Me.TBUTTON2.AutoSize = False
        Me.TBUTTON2.BackColor = System.Drawing.SystemColors.GrayText
        Me.TBUTTON2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TBUTTON2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TBUTTON2.ForeColor = System.Drawing.Color.White
        Me.TBUTTON2.ImageTransparentColor = System.Drawing.Color.White
        Me.TBUTTON2.Name = "TBUTTON2"
        Me.TBUTTON2.Size = New System.Drawing.Size(85, 23)
        Me.TBUTTON2.Text = "Date&Time"
        Me.TBUTTON2.ToolTipText = "WelneNo2010"
        '
        'TBUTTON1
        '
        Me.TBUTTON1.AutoSize = False
        Me.TBUTTON1.BackColor = System.Drawing.SystemColors.GrayText
        Me.TBUTTON1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TBUTTON1.DropDown = Me.MAIN5
        Me.TBUTTON1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TBUTTON1.ForeColor = System.Drawing.Color.White
        Me.TBUTTON1.ImageTransparentColor = System.Drawing.Color.White
        Me.TBUTTON1.Name = "TBUTTON1"
        Me.TBUTTON1.Size = New System.Drawing.Size(90, 23)
        Me.TBUTTON1.Text = "Mohaseb"
        Me.TBUTTON1.ToolTipText = "WelneNo2010"
        '
        'MAIN5
        '
        Me.MAIN5.BackColor = System.Drawing.Color.White
        Me.MAIN5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.MAIN5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MNUOPENPROGRAM, Me.ToolStripSeparator48, Me.CMENU1, Me.ToolStripSeparator18, Me.CMENU4, Me.ToolStripSeparator19, Me.CMENU7, Me.ToolStripSeparator20, Me.CMENU8, Me.ToolStripSeparator21, Me.CMENU9, Me.ToolStripSeparator22, Me.CMNUCASHIER, Me.ToolStripSeparator68, Me.CMENU10, Me.ToolStripSeparator23, Me.CMENU11, Me.ToolStripSeparator24, Me.CMENU12, Me.ToolStripSeparator25, Me.CMENU13, Me.ToolStripSeparator45, Me.CMENU14, Me.ToolStripSeparator79, Me.MNUEXITPROGRAM, Me.ToolStripSeparator46})
        Me.MAIN5.Name = "MAIN5"
        Me.MAIN5.OwnerItem = Me.TBUTTON1
        Me.MAIN5.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MAIN5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.MAIN5.Size = New System.Drawing.Size(234, 394)
        Me.MAIN5.Text = "القائمة المختصرة"
        '
        'MNUOPENPROGRAM
        '
        Me.MNUOPENPROGRAM.Name = "MNUOPENPROGRAM"
        Me.MNUOPENPROGRAM.Size = New System.Drawing.Size(233, 24)
        Me.MNUOPENPROGRAM.Text = "فتح البرنامج"
        '
        'ToolStripSeparator48
        '
        Me.ToolStripSeparator48.Name = "ToolStripSeparator48"
        Me.ToolStripSeparator48.Size = New System.Drawing.Size(230, 6)
        '
        'CMENU1
        '
        Me.CMENU1.BackColor = System.Drawing.Color.White
        Me.CMENU1.Name = "CMENU1"
        Me.CMENU1.Size = New System.Drawing.Size(233, 24)
        Me.CMENU1.Text = "حركة العملاء"
        Me.CMENU1.ToolTipText = "WelneNo2010"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(230, 6)
        '
        'CMENU4
        '
        Me.CMENU4.BackColor = System.Drawing.Color.White
        Me.CMENU4.Name = "CMENU4"
        Me.CMENU4.Size = New System.Drawing.Size(233, 24)
        Me.CMENU4.Text = "مصاريف التخليص"
        Me.CMENU4.ToolTipText = "WelneNo2010"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(230, 6)
        '
        'CMENU7
        '
        Me.CMENU7.BackColor = System.Drawing.Color.White
        Me.CMENU7.Name = "CMENU7"
        Me.CMENU7.Size = New System.Drawing.Size(233, 24)
        Me.CMENU7.Text = "فاتورة نقل"
        Me.CMENU7.ToolTipText = "WelneNo2010"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(230, 6)
        '
        'CMENU8
        '
        Me.CMENU8.BackColor = System.Drawing.Color.White
        Me.CMENU8.Name = "CMENU8"
        Me.CMENU8.Size = New System.Drawing.Size(233, 24)
        Me.CMENU8.Text = "حركة البنوك بالعملة الوطنية"
        Me.CMENU8.ToolTipText = "WelneNo2010"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(230, 6)
        '
        'CMENU9
        '
        Me.CMENU9.BackColor = System.Drawing.Color.White
        Me.CMENU9.Name = "CMENU9"
        Me.CMENU9.Size = New System.Drawing.Size(233, 24)
        Me.CMENU9.Text = "حركة البنوك بالعملات الاجنبية"
        Me.CMENU9.ToolTipText = "WelneNo2010"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(230, 6)
        '
        'CMNUCASHIER
        '
        Me.CMNUCASHIER.Name = "CMNUCASHIER"
        Me.CMNUCASHIER.Size = New System.Drawing.Size(233, 24)
        Me.CMNUCASHIER.Text = "حركة الخزينة"
        '
        'ToolStripSeparator68
        '
        Me.ToolStripSeparator68.Name = "ToolStripSeparator68"
        Me.ToolStripSeparator68.Size = New System.Drawing.Size(230, 6)
        '
        'CMENU10
        '
        Me.CMENU10.BackColor = System.Drawing.Color.White
        Me.CMENU10.Name = "CMENU10"
        Me.CMENU10.Size = New System.Drawing.Size(233, 24)
        Me.CMENU10.Text = "الرصيد النهائى"
        Me.CMENU10.ToolTipText = "WelneNo2010"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(230, 6)
        '
        'CMENU11
        '
        Me.CMENU11.BackColor = System.Drawing.Color.White
        Me.CMENU11.Name = "CMENU11"
        Me.CMENU11.Size = New System.Drawing.Size(233, 24)
        Me.CMENU11.Text = "المصروفات العمومية "
        Me.CMENU11.ToolTipText = "WelneNo2010"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(230, 6)
        '
        'CMENU12
        '
        Me.CMENU12.BackColor = System.Drawing.Color.White
        Me.CMENU12.Name = "CMENU12"
        Me.CMENU12.Size = New System.Drawing.Size(233, 24)
        Me.CMENU12.Text = "الرسائل"
        Me.CMENU12.ToolTipText = "WelneNo2010"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(230, 6)
        '
        'CMENU13
        '
        Me.CMENU13.BackColor = System.Drawing.Color.White
        Me.CMENU13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.CMENU13.Name = "CMENU13"
        Me.CMENU13.Size = New System.Drawing.Size(233, 24)
        Me.CMENU13.Text = "ألة حاسبة"
        Me.CMENU13.ToolTipText = "WelneNo2010"
        '
        'ToolStripSeparator45
        '
        Me.ToolStripSeparator45.Name = "ToolStripSeparator45"
        Me.ToolStripSeparator45.Size = New System.Drawing.Size(230, 6)
        '
        'CMENU14
        '
        Me.CMENU14.Name = "CMENU14"
        Me.CMENU14.Size = New System.Drawing.Size(233, 24)
        Me.CMENU14.Text = "شريط الأخبار"
        '
        'ToolStripSeparator79
        '
        Me.ToolStripSeparator79.Name = "ToolStripSeparator79"
        Me.ToolStripSeparator79.Size = New System.Drawing.Size(230, 6)
        '
        'MNUEXITPROGRAM
        '
        Me.MNUEXITPROGRAM.Name = "MNUEXITPROGRAM"
        Me.MNUEXITPROGRAM.Size = New System.Drawing.Size(233, 24)
        Me.MNUEXITPROGRAM.Text = "انهاء البرنامج"
        '
        'ToolStripSeparator46
        '
        Me.ToolStripSeparator46.Name = "ToolStripSeparator46"
        Me.ToolStripSeparator46.Size = New System.Drawing.Size(230, 6)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.GrayText
        Me.ToolStrip1.CanOverflow = False
        Me.ToolStrip1.ContextMenuStrip = Me.MAIN5
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TBUTTON1, Me.TBUTTON2, Me.TBUTTON3, Me.TBUTTON4, Me.TBUTTON5, Me.TBUTTON6, Me.TBUTTON7, Me.TBUTTON8, Me.TBUTTON9})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 70)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(796, 26)
        Me.ToolStrip1.TabIndex = 8
        Me.ToolStrip1.Text = "WelneNo2010"
        Me.ToolStrip1.Visible = False
        '
        'TBUTTON5
        '
        Me.TBUTTON5.AutoSize = False
        Me.TBUTTON5.BackColor = System.Drawing.SystemColors.GrayText
        Me.TBUTTON5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TBUTTON5.ForeColor = System.Drawing.Color.White
        Me.TBUTTON5.ImageTransparentColor = System.Drawing.Color.White
        Me.TBUTTON5.Name = "TBUTTON5"
        Me.TBUTTON5.Size = New System.Drawing.Size(85, 23)
        Me.TBUTTON5.Text = "News"
        Me.TBUTTON5.ToolTipText = "WelneNo2010"
        '
        'TBUTTON6
        '
        Me.TBUTTON6.AutoSize = False
        Me.TBUTTON6.BackColor = System.Drawing.SystemColors.GrayText
        Me.TBUTTON6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TBUTTON6.ForeColor = System.Drawing.Color.White
        Me.TBUTTON6.ImageTransparentColor = System.Drawing.Color.White
        Me.TBUTTON6.Name = "TBUTTON6"
        Me.TBUTTON6.Size = New System.Drawing.Size(85, 23)
        Me.TBUTTON6.Text = "Shutdown"
        Me.TBUTTON6.ToolTipText = "WelneNo2010"
        '
        'TBUTTON7
        '
        Me.TBUTTON7.AutoSize = False
        Me.TBUTTON7.BackColor = System.Drawing.SystemColors.GrayText
        Me.TBUTTON7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TBUTTON7.ForeColor = System.Drawing.Color.White
        Me.TBUTTON7.ImageTransparentColor = System.Drawing.Color.White
        Me.TBUTTON7.Name = "TBUTTON7"
        Me.TBUTTON7.Size = New System.Drawing.Size(85, 23)
        Me.TBUTTON7.Text = "Restart"
        Me.TBUTTON7.ToolTipText = "WelneNo2010"
        '
        'TBUTTON8
        '
        Me.TBUTTON8.AutoSize = False
        Me.TBUTTON8.BackColor = System.Drawing.SystemColors.GrayText
        Me.TBUTTON8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TBUTTON8.ForeColor = System.Drawing.Color.White
        Me.TBUTTON8.ImageTransparentColor = System.Drawing.Color.White
        Me.TBUTTON8.Name = "TBUTTON8"
        Me.TBUTTON8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TBUTTON8.Size = New System.Drawing.Size(85, 23)
        Me.TBUTTON8.Text = "Log Off "
        Me.TBUTTON8.ToolTipText = "WelneNo2010"
        '
        'TBUTTON9
        '
        Me.TBUTTON9.AutoSize = False
        Me.TBUTTON9.BackColor = System.Drawing.SystemColors.GrayText
        Me.TBUTTON9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TBUTTON9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TBUTTON9.ForeColor = System.Drawing.Color.White
        Me.TBUTTON9.ImageTransparentColor = System.Drawing.Color.White
        Me.TBUTTON9.Name = "TBUTTON9"
        Me.TBUTTON9.RightToLeftAutoMirrorImage = True
        Me.TBUTTON9.Size = New System.Drawing.Size(85, 23)
        Me.TBUTTON9.Text = "Media"
        Me.TBUTTON9.ToolTipText = "WelneNo2010"
        '
        'NEWEVENTS
        '
        Me.NEWEVENTS.AutoSize = True
        Me.NEWEVENTS.BackColor = System.Drawing.Color.Transparent
        Me.NEWEVENTS.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NEWEVENTS.ForeColor = System.Drawing.Color.White
        Me.NEWEVENTS.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.NEWEVENTS.Location = New System.Drawing.Point(0, 0)
        Me.NEWEVENTS.Name = "NEWEVENTS"
        Me.NEWEVENTS.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.NEWEVENTS.Size = New System.Drawing.Size(0, 22)
        Me.NEWEVENTS.TabIndex = 0
        Me.NEWEVENTS.Visible = False
        '
        'Timer3
        '
        Me.Timer3.Enabled = True
        Me.Timer3.Interval = 60000
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon1.BalloonTipText = "محاسبة التخليص الجمركى 2009"
        Me.NotifyIcon1.BalloonTipTitle = "2009"
        Me.NotifyIcon1.ContextMenuStrip = Me.MAIN5
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "محاسبة التخليص الجمركى"
        Me.NotifyIcon1.Visible = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Interval = 1
        '
        'TSL6
        '
        Me.TSL6.ActiveLinkColor = System.Drawing.Color.Pink
        Me.TSL6.AutoSize = False
        Me.TSL6.BackColor = System.Drawing.SystemColors.GrayText
        Me.TSL6.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.TSL6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSL6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TSL6.ForeColor = System.Drawing.Color.White
        Me.TSL6.Name = "TSL6"
        Me.TSL6.Size = New System.Drawing.Size(170, 35)
        Me.TSL6.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.TSL6.ToolTipText = "WelneNo2010"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.BackColor = System.Drawing.SystemColors.GrayText
        Me.StatusStrip1.ContextMenuStrip = Me.MAIN5
        Me.StatusStrip1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSL1, Me.TSL2, Me.TSL3, Me.TSL4, Me.TSL5, Me.TSL6, Me.TSL7})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 500)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.ShowItemToolTips = True
        Me.StatusStrip1.Size = New System.Drawing.Size(796, 40)
        Me.StatusStrip1.TabIndex = 7
        Me.StatusStrip1.Text = "WelneNo2010"
        '
        'TSL1
        '
        Me.TSL1.ActiveLinkColor = System.Drawing.Color.Pink
        Me.TSL1.AutoSize = False
        Me.TSL1.BackColor = System.Drawing.SystemColors.GrayText
        Me.TSL1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.TSL1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSL1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TSL1.ForeColor = System.Drawing.Color.White
        Me.TSL1.Name = "TSL1"
        Me.TSL1.Size = New System.Drawing.Size(50, 35)
        Me.TSL1.ToolTipText = "WelneNo2010"
        '
        'TSL2
        '
        Me.TSL2.ActiveLinkColor = System.Drawing.Color.Pink
        Me.TSL2.AutoSize = False
        Me.TSL2.BackColor = System.Drawing.SystemColors.GrayText
        Me.TSL2.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.TSL2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSL2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TSL2.ForeColor = System.Drawing.Color.White
        Me.TSL2.Name = "TSL2"
        Me.TSL2.Size = New System.Drawing.Size(50, 35)
        Me.TSL2.ToolTipText = "WelneNo2010"
        '
        'TSL3
        '
        Me.TSL3.ActiveLinkColor = System.Drawing.Color.Pink
        Me.TSL3.AutoSize = False
        Me.TSL3.BackColor = System.Drawing.SystemColors.GrayText
        Me.TSL3.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.TSL3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSL3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TSL3.ForeColor = System.Drawing.Color.White
        Me.TSL3.Name = "TSL3"
        Me.TSL3.Size = New System.Drawing.Size(50, 35)
        Me.TSL3.ToolTipText = "WelneNo2010"
        '
        'TSL4
        '
        Me.TSL4.ActiveLinkColor = System.Drawing.Color.Pink
        Me.TSL4.AutoSize = False
        Me.TSL4.BackColor = System.Drawing.SystemColors.GrayText
        Me.TSL4.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.TSL4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSL4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TSL4.ForeColor = System.Drawing.Color.White
        Me.TSL4.Name = "TSL4"
        Me.TSL4.Size = New System.Drawing.Size(140, 35)
        Me.TSL4.ToolTipText = "WelneNo2010"
        '
        'TSL5
        '
        Me.TSL5.ActiveLinkColor = System.Drawing.Color.Pink
        Me.TSL5.AutoSize = False
        Me.TSL5.BackColor = System.Drawing.SystemColors.GrayText
        Me.TSL5.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.TSL5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSL5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TSL5.ForeColor = System.Drawing.Color.White
        Me.TSL5.Name = "TSL5"
        Me.TSL5.Size = New System.Drawing.Size(170, 35)
        Me.TSL5.ToolTipText = "WelneNo2010"
        '
        'TSL7
        '
        Me.TSL7.ActiveLinkColor = System.Drawing.Color.Pink
        Me.TSL7.AutoSize = False
        Me.TSL7.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.TSL7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSL7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSL7.ForeColor = System.Drawing.Color.White
        Me.TSL7.Name = "TSL7"
        Me.TSL7.Size = New System.Drawing.Size(150, 35)
        Me.TSL7.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.TSL7.ToolTipText = "WelneNo2010"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.GrayText
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.ContextMenuStrip = Me.MAIN5
        Me.Panel1.Controls.Add(Me.NEWEVENTS)
        Me.Panel1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.ForeColor = System.Drawing.Color.White
        Me.Panel1.Location = New System.Drawing.Point(-10, 30)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(806, 40)
        Me.Panel1.TabIndex = 9
        Me.Panel1.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AutoSize = True
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.GrayText
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MenuStrip1.ContextMenuStrip = Me.MAIN5
        Me.MenuStrip1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MAIN1, Me.MAIN2, Me.MAIN3, Me.MAIN4, Me.MMAIN5, Me.MAINSQL, Me.MAIN7, Me.ToolStripMenuItem10, Me.MNUHELP})
        Me.MenuStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(796, 30)
        Me.MenuStrip1.TabIndex = 6
        Me.MenuStrip1.Text = "شريط القوائم"
        '
        'MAIN1
        '
        Me.MAIN1.BackColor = System.Drawing.SystemColors.GrayText
        Me.MAIN1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MAIN1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MENU1, Me.ToolStripSeparator1, Me.MENU2, Me.ToolStripSeparator3, Me.MENU4, Me.ToolStripSeparator4, Me.MENU22, Me.ToolStripSeparator5, Me.MENU6, Me.ToolStripSeparator27, Me.MENU5, Me.ToolStripSeparator26, Me.MNUNEWFACCESS, Me.ToolStripSeparator89, Me.MENU25, Me.ToolStripSeparator35, Me.mnuexit, Me.ToolStripSeparator63})
        Me.MAIN1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MAIN1.ForeColor = System.Drawing.Color.White
        Me.MAIN1.Name = "MAIN1"
        Me.MAIN1.Size = New System.Drawing.Size(44, 23)
        Me.MAIN1.Text = "ملف"
        Me.MAIN1.ToolTipText = "WelneNo2010"
        '
        'MENU1
        '
        Me.MENU1.AutoSize = False
        Me.MENU1.BackColor = System.Drawing.Color.White
        Me.MENU1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MENU1.Name = "MENU1"
        Me.MENU1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.MENU1.Size = New System.Drawing.Size(270, 24)
        Me.MENU1.Text = "بيانات المنشأة"
        Me.MENU1.ToolTipText = "WelneNo2010"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.AutoSize = False
        Me.ToolStripSeparator1.BackColor = System.Drawing.Color.Pink
        Me.ToolStripSeparator1.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(301, 6)
        '
        'MENU2
        '
        Me.MENU2.AutoSize = False
        Me.MENU2.BackColor = System.Drawing.Color.White
        Me.MENU2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MENU2.Name = "MENU2"
        Me.MENU2.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys)
        Me.MENU2.Size = New System.Drawing.Size(270, 24)
        Me.MENU2.Text = "البيانات الاساسية"
        Me.MENU2.ToolTipText = "WelneNo2010"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.AutoSize = False
        Me.ToolStripSeparator3.BackColor = System.Drawing.Color.Pink
        Me.ToolStripSeparator3.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(301, 6)
        '
        'MENU4
        '
        Me.MENU4.AutoSize = False
        Me.MENU4.BackColor = System.Drawing.Color.White
        Me.MENU4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MENU4.Name = "MENU4"
        Me.MENU4.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.MENU4.Size = New System.Drawing.Size(270, 24)
        Me.MENU4.Text = "برنامج الكتابة  المتطور"
        Me.MENU4.ToolTipText = "WelneNo2010"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.AutoSize = False
        Me.ToolStripSeparator4.BackColor = System.Drawing.Color.Pink
        Me.ToolStripSeparator4.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(301, 6)
        '
        'MENU22
        '
        Me.MENU22.AutoSize = False
        Me.MENU22.BackColor = System.Drawing.Color.White
        Me.MENU22.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MENU22.Name = "MENU22"
        Me.MENU22.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
        Me.MENU22.Size = New System.Drawing.Size(270, 24)
        Me.MENU22.Text = "صلاحيات المستخدمين"
        Me.MENU22.ToolTipText = "WelneNo2010"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.AutoSize = False
        Me.ToolStripSeparator5.BackColor = System.Drawing.Color.Pink
        Me.ToolStripSeparator5.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(301, 6)
        '
        'MENU6
        '
        Me.MENU6.AutoSize = False
        Me.MENU6.BackColor = System.Drawing.Color.White
        Me.MENU6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MENU6.Name = "MENU6"
        Me.MENU6.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys)
        Me.MENU6.Size = New System.Drawing.Size(270, 24)
        Me.MENU6.Text = "نسخة احتياطية"
        Me.MENU6.ToolTipText = "WelneNo2010"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.AutoSize = False
        Me.ToolStripSeparator27.BackColor = System.Drawing.Color.Pink
        Me.ToolStripSeparator27.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(301, 6)
        '
        'MENU5
        '
        Me.MENU5.AutoSize = False
        Me.MENU5.BackColor = System.Drawing.Color.White
        Me.MENU5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MENU5.Name = "MENU5"
        Me.MENU5.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F7), System.Windows.Forms.Keys)
        Me.MENU5.Size = New System.Drawing.Size(300, 24)
        Me.MENU5.Text = "ملف جديد - قاعدة بيانات سيكول"
        Me.MENU5.ToolTipText = "WelneNo2010"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.AutoSize = False
        Me.ToolStripSeparator26.BackColor = System.Drawing.Color.Pink
        Me.ToolStripSeparator26.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(301, 6)
        '
        'MNUNEWFACCESS
        '
        Me.MNUNEWFACCESS.Name = "MNUNEWFACCESS"
        Me.MNUNEWFACCESS.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F8), System.Windows.Forms.Keys)
        Me.MNUNEWFACCESS.Size = New System.Drawing.Size(304, 24)
        Me.MNUNEWFACCESS.Text = "ملف جديد - قاعدة بيانات أكسس"
        '
        'ToolStripSeparator89
        '
        Me.ToolStripSeparator89.Name = "ToolStripSeparator89"
        Me.ToolStripSeparator89.Size = New System.Drawing.Size(301, 6)
        '
        'MENU25
        '
        Me.MENU25.BackColor = System.Drawing.Color.White
        Me.MENU25.Name = "MENU25"
        Me.MENU25.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F9), System.Windows.Forms.Keys)
        Me.MENU25.Size = New System.Drawing.Size(304, 24)
        Me.MENU25.Text = "الجوال"
        Me.MENU25.ToolTipText = "WelneNo2010"
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(301, 6)
        '
        'mnuexit
        '
        Me.mnuexit.Name = "mnuexit"
        Me.mnuexit.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Space), System.Windows.Forms.Keys)
        Me.mnuexit.Size = New System.Drawing.Size(304, 24)
        Me.mnuexit.Text = "أنهاء البرنامج"
        '
        'ToolStripSeparator63
        '
        Me.ToolStripSeparator63.Name = "ToolStripSeparator63"
        Me.ToolStripSeparator63.Size = New System.Drawing.Size(301, 6)
        '
        'MAIN2
        '
        Me.MAIN2.BackColor = System.Drawing.SystemColors.GrayText
        Me.MAIN2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MAIN2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuallcustomers, Me.ToolStripSeparator38, Me.MENU7, Me.ToolStripSeparator12, Me.MENU10, Me.ToolStripSeparator13, Me.MENU13, Me.ToolStripSeparator28, Me.MENU3, Me.ToolStripSeparator14, Me.MNUSUP, Me.ToolStripSeparator37, Me.mnucaldatagrid, Me.ToolStripSeparator39, Me.MENU19, Me.ToolStripSeparator65, Me.MENU20, Me.ToolStripSeparator66, Me.MNULINES, Me.ToolStripSeparator9, Me.MNUSEARCHCUSTPMS, Me.ToolStripSeparator70, Me.MNUDRIVERS, Me.ToolStripSeparator86})
        Me.MAIN2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MAIN2.ForeColor = System.Drawing.Color.White
        Me.MAIN2.Name = "MAIN2"
        Me.MAIN2.Size = New System.Drawing.Size(120, 23)
        Me.MAIN2.Text = "العملاء والموردون"
        Me.MAIN2.ToolTipText = "WelneNo2010"
        '
        'mnuallcustomers
        '
        Me.mnuallcustomers.Name = "mnuallcustomers"
        Me.mnuallcustomers.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.mnuallcustomers.Size = New System.Drawing.Size(273, 24)
        Me.mnuallcustomers.Text = "بـيـانـات العملاء"
        '
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        Me.ToolStripSeparator38.Size = New System.Drawing.Size(270, 6)
        '
        'MENU7
        '
        Me.MENU7.AutoSize = False
        Me.MENU7.BackColor = System.Drawing.Color.White
        Me.MENU7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MENU7.Name = "MENU7"
        Me.MENU7.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys)
        Me.MENU7.Size = New System.Drawing.Size(305, 24)
        Me.MENU7.Text = "حركة العملاء"
        Me.MENU7.ToolTipText = "WelneNo2010"
        '
        'MENU3
        '
        Me.MENU3.AutoSize = False
        Me.MENU3.BackColor = System.Drawing.Color.White
        Me.MENU3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MENU3.Name = "MENU3"
        Me.MENU3.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
        Me.MENU3.Size = New System.Drawing.Size(305, 24)
        Me.MENU3.Text = "المصروفات العمومية "
        Me.MENU3.ToolTipText = "WelneNo2010"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(270, 6)
        '
        'MNUSUP
        '
        Me.MNUSUP.BackColor = System.Drawing.Color.White
        Me.MNUSUP.Name = "MNUSUP"
        Me.MNUSUP.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys)
        Me.MNUSUP.Size = New System.Drawing.Size(273, 24)
        Me.MNUSUP.Text = "الموردون"
        Me.MNUSUP.ToolTipText = "WelneNo2010"
        '
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.ToolStripSeparator37.Size = New System.Drawing.Size(270, 6)
        '
        'mnucaldatagrid
        '
        Me.mnucaldatagrid.Name = "mnucaldatagrid"
        Me.mnucaldatagrid.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F7), System.Windows.Forms.Keys)
        Me.mnucaldatagrid.Size = New System.Drawing.Size(273, 24)
        Me.mnucaldatagrid.Text = " جدول  العمليات الحسابية"
        '
        'ToolStripSeparator39
        '
        Me.ToolStripSeparator39.Name = "ToolStripSeparator39"
        Me.ToolStripSeparator39.Size = New System.Drawing.Size(270, 6)
        '
        'MENU19
        '
        Me.MENU19.AutoSize = False
        Me.MENU19.BackColor = System.Drawing.Color.White
        Me.MENU19.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MENU19.Name = "MENU19"
        Me.MENU19.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F8), System.Windows.Forms.Keys)
        Me.MENU19.Size = New System.Drawing.Size(305, 24)
        Me.MENU19.Text = "الهاتف"
        Me.MENU19.ToolTipText = "WelneNo2010"
        '
        'ToolStripSeparator65
        '
        Me.ToolStripSeparator65.Name = "ToolStripSeparator65"
        Me.ToolStripSeparator65.Size = New System.Drawing.Size(270, 6)
        '
        'MENU20
        '
        Me.MENU20.BackColor = System.Drawing.Color.White
        Me.MENU20.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MENU20.Name = "MENU20"
        Me.MENU20.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F9), System.Windows.Forms.Keys)
        Me.MENU20.Size = New System.Drawing.Size(273, 24)
        Me.MENU20.Text = "الهاتف بحث و طباعة"
        Me.MENU20.ToolTipText = "WelneNo2010"
        '
        'ToolStripSeparator66
        '
        Me.ToolStripSeparator66.Name = "ToolStripSeparator66"
        Me.ToolStripSeparator66.Size = New System.Drawing.Size(270, 6)
        '
        'MNULINES
        '
        Me.MNULINES.BackColor = System.Drawing.Color.White
        Me.MNULINES.Name = "MNULINES"
        Me.MNULINES.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F10), System.Windows.Forms.Keys)
        Me.MNULINES.Size = New System.Drawing.Size(273, 24)
        Me.MNULINES.Text = "الخطوط الملاحية"
        Me.MNULINES.ToolTipText = "WelneNo2010"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(270, 6)
        '
        'MNUSEARCHCUSTPMS
        '
        Me.MNUSEARCHCUSTPMS.Name = "MNUSEARCHCUSTPMS"
        Me.MNUSEARCHCUSTPMS.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F11), System.Windows.Forms.Keys)
        Me.MNUSEARCHCUSTPMS.Size = New System.Drawing.Size(273, 24)
        Me.MNUSEARCHCUSTPMS.Text = "مركز الاستعلام والطباعة"
        '
        'ToolStripSeparator70
        '
        Me.ToolStripSeparator70.Name = "ToolStripSeparator70"
        Me.ToolStripSeparator70.Size = New System.Drawing.Size(270, 6)
        '
        'MNUDRIVERS
        '
        Me.MNUDRIVERS.Name = "MNUDRIVERS"
        Me.MNUDRIVERS.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F12), System.Windows.Forms.Keys)
        Me.MNUDRIVERS.Size = New System.Drawing.Size(273, 24)
        Me.MNUDRIVERS.Text = "حركة السائقين"
        '
        'ToolStripSeparator86
        '
        Me.ToolStripSeparator86.Name = "ToolStripSeparator86"
        Me.ToolStripSeparator86.Size = New System.Drawing.Size(270, 6)
        '
        'MAIN4
        '
        Me.MAIN4.BackColor = System.Drawing.SystemColors.GrayText
        Me.MAIN4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MAIN4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MENU17, Me.ToolStripSeparator8, Me.MENU18, Me.ToolStripSeparator11, Me.MENU21, Me.ToolStripSeparator30, Me.MENU23, Me.ToolStripSeparator31, Me.MNUTOOLBARVIEW, Me.ToolStripSeparator40, Me.MNUNEWSBARVIEW, Me.ToolStripSeparator41, Me.MNUCONTROLWINDOW, Me.ToolStripSeparator64, Me.mnuoffice, Me.ToolStripSeparator34, Me.ToolStripMenuItem8, Me.ToolStripSeparator73, Me.MNUNOTE, Me.ToolStripSeparator85, Me.MNUSYSTEMINFORMATION, Me.ToolStripSeparator111})
        Me.MAIN4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MAIN4.ForeColor = System.Drawing.Color.White
        Me.MAIN4.Name = "MAIN4"
        Me.MAIN4.Size = New System.Drawing.Size(51, 23)
        Me.MAIN4.Text = "ادوات"
        Me.MAIN4.ToolTipText = "WelneNo2010"
        '
        'MENU17
        '
        Me.MENU17.AutoSize = False
        Me.MENU17.BackColor = System.Drawing.Color.White
        Me.MENU17.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MENU17.Name = "MENU17"
        Me.MENU17.Size = New System.Drawing.Size(198, 24)
        Me.MENU17.Text = "خروج المستخدم الحالى"
        Me.MENU17.ToolTipText = "WelneNo2010"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.AutoSize = False
        Me.ToolStripSeparator8.BackColor = System.Drawing.Color.Pink
        Me.ToolStripSeparator8.ForeColor = System.Drawing.Color.Black
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(221, 6)
        '
        'MENU18
        '
        Me.MENU18.AutoSize = False
        Me.MENU18.BackColor = System.Drawing.Color.White
        Me.MENU18.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MENU18.Name = "MENU18"
        Me.MENU18.Size = New System.Drawing.Size(198, 24)
        Me.MENU18.Text = "دخول مستخدم جديد"
        Me.MENU18.ToolTipText = "WelneNo2010"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(221, 6)
        '
        'MENU21
        '
        Me.MENU21.BackColor = System.Drawing.Color.White
        Me.MENU21.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MENU21.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem7, Me.ToolStripSeparator71, Me.ألةحاسيةToolStripMenuItem, Me.ToolStripSeparator72})
        Me.MENU21.Name = "MENU21"
        Me.MENU21.Size = New System.Drawing.Size(224, 24)
        Me.MENU21.Text = "ألة حاسبة"
        Me.MENU21.ToolTipText = "WelneNo2010"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(177, 24)
        Me.ToolStripMenuItem7.Text = "ألة حاسبة الويندز"
        '
        'ToolStripSeparator71
        '
        Me.ToolStripSeparator71.Name = "ToolStripSeparator71"
        Me.ToolStripSeparator71.Size = New System.Drawing.Size(174, 6)
        '
        'ألةحاسيةToolStripMenuItem
        '
        Me.ألةحاسيةToolStripMenuItem.Name = "ألةحاسيةToolStripMenuItem"
        Me.ألةحاسيةToolStripMenuItem.Size = New System.Drawing.Size(177, 24)
        Me.ألةحاسيةToolStripMenuItem.Text = "ألة حاسية البرنامج"
        '
        'ToolStripSeparator72
        '
        Me.ToolStripSeparator72.Name = "ToolStripSeparator72"
        Me.ToolStripSeparator72.Size = New System.Drawing.Size(174, 6)
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(221, 6)
        '
        'MENU23
        '
        Me.MENU23.BackColor = System.Drawing.Color.White
        Me.MENU23.Name = "MENU23"
        Me.MENU23.Size = New System.Drawing.Size(224, 24)
        Me.MENU23.Text = "خيارات البرنامج"
        Me.MENU23.ToolTipText = "WelneNo2010"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(221, 6)
        '
        'MNUTOOLBARVIEW
        '
        Me.MNUTOOLBARVIEW.BackColor = System.Drawing.Color.White
        Me.MNUTOOLBARVIEW.Checked = True
        Me.MNUTOOLBARVIEW.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MNUTOOLBARVIEW.Name = "MNUTOOLBARVIEW"
        Me.MNUTOOLBARVIEW.Size = New System.Drawing.Size(224, 24)
        Me.MNUTOOLBARVIEW.Text = "أطهار / أخفاء شريط الادوات"
        Me.MNUTOOLBARVIEW.ToolTipText = "WelneNo2010"
        '
        'ToolStripSeparator40
        '
        Me.ToolStripSeparator40.Name = "ToolStripSeparator40"
        Me.ToolStripSeparator40.Size = New System.Drawing.Size(221, 6)
        '
        'MNUNEWSBARVIEW
        '
        Me.MNUNEWSBARVIEW.BackColor = System.Drawing.Color.White
        Me.MNUNEWSBARVIEW.Checked = True
        Me.MNUNEWSBARVIEW.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MNUNEWSBARVIEW.Name = "MNUNEWSBARVIEW"
        Me.MNUNEWSBARVIEW.Size = New System.Drawing.Size(224, 24)
        Me.MNUNEWSBARVIEW.Text = "أطهار / أحفاء شريط الاخبار"
        Me.MNUNEWSBARVIEW.ToolTipText = "WelneNo2010"
        '
        'ToolStripSeparator41
        '
        Me.ToolStripSeparator41.Name = "ToolStripSeparator41"
        Me.ToolStripSeparator41.Size = New System.Drawing.Size(221, 6)
        '
        'MNUCONTROLWINDOW
        '
        Me.MNUCONTROLWINDOW.Name = "MNUCONTROLWINDOW"
        Me.MNUCONTROLWINDOW.Size = New System.Drawing.Size(224, 24)
        Me.MNUCONTROLWINDOW.Text = "لوحة التحكم بالويندز"
        '
        'ToolStripSeparator64
        '
        Me.ToolStripSeparator64.Name = "ToolStripSeparator64"
        Me.ToolStripSeparator64.Size = New System.Drawing.Size(221, 6)
        '
        'mnuoffice
        '
        Me.mnuoffice.Name = "mnuoffice"
        Me.mnuoffice.Size = New System.Drawing.Size(224, 24)
        Me.mnuoffice.Text = "أوفيس"
        '
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        Me.ToolStripSeparator34.Size = New System.Drawing.Size(221, 6)
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(224, 24)
        Me.ToolStripMenuItem8.Text = "تفقيط الارقام"
        '
        'ToolStripSeparator73
        '
        Me.ToolStripSeparator73.Name = "ToolStripSeparator73"
        Me.ToolStripSeparator73.Size = New System.Drawing.Size(221, 6)
        '
        'MNUNOTE
        '
        Me.MNUNOTE.Name = "MNUNOTE"
        Me.MNUNOTE.Size = New System.Drawing.Size(224, 24)
        Me.MNUNOTE.Text = "أجندة المواعيد"
        '
        'ToolStripSeparator85
        '
        Me.ToolStripSeparator85.Name = "ToolStripSeparator85"
        Me.ToolStripSeparator85.Size = New System.Drawing.Size(221, 6)
        '
        'MNUSYSTEMINFORMATION
        '
        Me.MNUSYSTEMINFORMATION.Name = "MNUSYSTEMINFORMATION"
        Me.MNUSYSTEMINFORMATION.Size = New System.Drawing.Size(224, 24)
        Me.MNUSYSTEMINFORMATION.Text = "معلومات عن النظام"
        '
        'ToolStripSeparator111
        '
        Me.ToolStripSeparator111.Name = "ToolStripSeparator111"
        Me.ToolStripSeparator111.Size = New System.Drawing.Size(221, 6)
        '
        'MMAIN5
        '
        Me.MMAIN5.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MNUSAVEDOC, Me.ToolStripSeparator56, Me.MNUCAMERA, Me.ToolStripSeparator57, Me.MNUSHOWDOC, Me.ToolStripSeparator58, Me.MNUFILESTORING, Me.ToolStripSeparator36, Me.mnucapture, Me.ToolStripSeparator62, Me.MNUVODE, Me.ToolStripSeparator83, Me.mnureadquran, Me.ToolStripSeparator92, Me.MNUAIA, Me.ToolStripSeparator42, Me.MNUQURANSEARCH, Me.ToolStripSeparator59, Me.MNUIMAGE, Me.ToolStripSeparator101, Me.MNUEDITOR, Me.ToolStripSeparator107})
        Me.MMAIN5.ForeColor = System.Drawing.Color.White
        Me.MMAIN5.Name = "MMAIN5"
        Me.MMAIN5.Size = New System.Drawing.Size(123, 23)
        Me.MMAIN5.Text = "الارشيف الالكترونى"
        '
        'MNUSAVEDOC
        '
        Me.MNUSAVEDOC.BackColor = System.Drawing.Color.White
        Me.MNUSAVEDOC.Name = "MNUSAVEDOC"
        Me.MNUSAVEDOC.Size = New System.Drawing.Size(241, 24)
        Me.MNUSAVEDOC.Text = "الارشبف العام"
        Me.MNUSAVEDOC.ToolTipText = "WelneNo2010"
        '
        'ToolStripSeparator56
        '
        Me.ToolStripSeparator56.Name = "ToolStripSeparator56"
        Me.ToolStripSeparator56.Size = New System.Drawing.Size(238, 6)
        '
        'MNUCAMERA
        '
        Me.MNUCAMERA.BackColor = System.Drawing.Color.White
        Me.MNUCAMERA.Name = "MNUCAMERA"
        Me.MNUCAMERA.Size = New System.Drawing.Size(241, 24)
        Me.MNUCAMERA.Text = "تشغيل الكاميرا"
        Me.MNUCAMERA.ToolTipText = "WelneNo2010"
        '
        'ToolStripSeparator57
        '
        Me.ToolStripSeparator57.Name = "ToolStripSeparator57"
        Me.ToolStripSeparator57.Size = New System.Drawing.Size(238, 6)
        '
        'MNUSHOWDOC
        '
        Me.MNUSHOWDOC.BackColor = System.Drawing.Color.White
        Me.MNUSHOWDOC.Name = "MNUSHOWDOC"
        Me.MNUSHOWDOC.Size = New System.Drawing.Size(241, 24)
        Me.MNUSHOWDOC.Text = "عارض ملفات بى دى اف"
        Me.MNUSHOWDOC.ToolTipText = "WelneNo2010"
        '
        'ToolStripSeparator58
        '
        Me.ToolStripSeparator58.Name = "ToolStripSeparator58"
        Me.ToolStripSeparator58.Size = New System.Drawing.Size(238, 6)
        '
        'MNUFILESTORING
        '
        Me.MNUFILESTORING.Name = "MNUFILESTORING"
        Me.MNUFILESTORING.Size = New System.Drawing.Size(241, 24)
        Me.MNUFILESTORING.Text = "أرشيف الملفات"
        '
        'ToolStripSeparator36
        '
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        Me.ToolStripSeparator36.Size = New System.Drawing.Size(238, 6)
        '
        'mnucapture
        '
        Me.mnucapture.Name = "mnucapture"
        Me.mnucapture.Size = New System.Drawing.Size(241, 24)
        Me.mnucapture.Text = "لاقط الشاشة"
        '
        'ToolStripSeparator62
        '
        Me.ToolStripSeparator62.Name = "ToolStripSeparator62"
        Me.ToolStripSeparator62.Size = New System.Drawing.Size(238, 6)
        '
        'MNUVODE
        '
        Me.MNUVODE.Name = "MNUVODE"
        Me.MNUVODE.Size = New System.Drawing.Size(241, 24)
        Me.MNUVODE.Text = "مكتبة أكواد برمجية"
        '
        'ToolStripSeparator83
        '
        Me.ToolStripSeparator83.Name = "ToolStripSeparator83"
        Me.ToolStripSeparator83.Size = New System.Drawing.Size(238, 6)
        '
        'mnureadquran
        '
        Me.mnureadquran.Name = "mnureadquran"
        Me.mnureadquran.Size = New System.Drawing.Size(241, 24)
        Me.mnureadquran.Text = "عارض السور فى القرآن الكريم"
        '
        'ToolStripSeparator92
        '
        Me.ToolStripSeparator92.Name = "ToolStripSeparator92"
        Me.ToolStripSeparator92.Size = New System.Drawing.Size(238, 6)
        '
        'MNUAIA
        '
        Me.MNUAIA.Name = "MNUAIA"
        Me.MNUAIA.Size = New System.Drawing.Size(241, 24)
        Me.MNUAIA.Text = "عارض الايات فى القرآن الكريم"
        '
        'ToolStripSeparator42
        '
        Me.ToolStripSeparator42.Name = "ToolStripSeparator42"
        Me.ToolStripSeparator42.Size = New System.Drawing.Size(238, 6)
        '
        'MNUQURANSEARCH
        '
        Me.MNUQURANSEARCH.Name = "MNUQURANSEARCH"
        Me.MNUQURANSEARCH.Size = New System.Drawing.Size(241, 24)
        Me.MNUQURANSEARCH.Text = "البحث فى القرآن الكريم"
        '
        'ToolStripSeparator59
        '
        Me.ToolStripSeparator59.Name = "ToolStripSeparator59"
        Me.ToolStripSeparator59.Size = New System.Drawing.Size(238, 6)
        '
        'MNUIMAGE
        '
        Me.MNUIMAGE.Name = "MNUIMAGE"
        Me.MNUIMAGE.Size = New System.Drawing.Size(241, 24)
        Me.MNUIMAGE.Text = "مستعرض الصور"
        '
        'ToolStripSeparator101
        '
        Me.ToolStripSeparator101.Name = "ToolStripSeparator101"
        Me.ToolStripSeparator101.Size = New System.Drawing.Size(238, 6)
        '
        'MNUEDITOR
        '
        Me.MNUEDITOR.Name = "MNUEDITOR"
        Me.MNUEDITOR.Size = New System.Drawing.Size(241, 24)
        Me.MNUEDITOR.Text = "محرر الصور"
        '
        'ToolStripSeparator107
        '
        Me.ToolStripSeparator107.Name = "ToolStripSeparator107"
        Me.ToolStripSeparator107.Size = New System.Drawing.Size(238, 6)
        '
        'MAINSQL
        '
        Me.MAINSQL.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MENUATTACH, Me.ToolStripSeparator47, Me.BackupDatabaseToolStripMenuItem, Me.ToolStripSeparator49, Me.MNUDEATCH, Me.ToolStripSeparator50, Me.MNURESTOREDB, Me.ToolStripSeparator51, Me.MNUBROWSERDB, Me.ToolStripSeparator52, Me.MNUSCRIPT, Me.ToolStripSeparator53, Me.MNUNEWSATABASE, Me.ToolStripSeparator54, Me.MNUCREATEDBACCESS, Me.ToolStripSeparator90, Me.MNUQUERYBUILDER, Me.ToolStripSeparator55, Me.MNUDELDATABASE, Me.ToolStripSeparator74, Me.MNUIMPEXPDATA, Me.ToolStripSeparator81, Me.MNUPRESSTUREDATABASEACCESS, Me.ToolStripSeparator87, Me.MNUOPENDBACCESS, Me.ToolStripSeparator91, Me.MNOACCESSPRINTREPORT, Me.ToolStripSeparator97})
        Me.MAINSQL.ForeColor = System.Drawing.Color.White
        Me.MAINSQL.Name = "MAINSQL"
        Me.MAINSQL.Size = New System.Drawing.Size(100, 23)
        Me.MAINSQL.Text = "سيكول وأكسس"
        '
        'MENUATTACH
        '
        Me.MENUATTACH.Name = "MENUATTACH"
        Me.MENUATTACH.Size = New System.Drawing.Size(324, 24)
        Me.MENUATTACH.Text = "أتاتش لقاعدة البيانات - سيكول"
        '
        'ToolStripSeparator47
        '
        Me.ToolStripSeparator47.Name = "ToolStripSeparator47"
        Me.ToolStripSeparator47.Size = New System.Drawing.Size(321, 6)
        '
        'BackupDatabaseToolStripMenuItem
        '
        Me.BackupDatabaseToolStripMenuItem.Name = "BackupDatabaseToolStripMenuItem"
        Me.BackupDatabaseToolStripMenuItem.Size = New System.Drawing.Size(324, 24)
        Me.BackupDatabaseToolStripMenuItem.Text = "نسخة احتياطية - ضغط قاعدة البيانات   - سيكول"
        '
        'ToolStripSeparator49
        '
        Me.ToolStripSeparator49.Name = "ToolStripSeparator49"
        Me.ToolStripSeparator49.Size = New System.Drawing.Size(321, 6)
        '
        'MNUDEATCH
        '
        Me.MNUDEATCH.Name = "MNUDEATCH"
        Me.MNUDEATCH.Size = New System.Drawing.Size(324, 24)
        Me.MNUDEATCH.Text = "دى أتاتش  لقاعدة البيانات - سيكول"
        '
        'ToolStripSeparator50
        '
        Me.ToolStripSeparator50.Name = "ToolStripSeparator50"
        Me.ToolStripSeparator50.Size = New System.Drawing.Size(321, 6)
        '
        'MNURESTOREDB
        '
        Me.MNURESTOREDB.Name = "MNURESTOREDB"
        Me.MNURESTOREDB.Size = New System.Drawing.Size(324, 24)
        Me.MNURESTOREDB.Text = "استعادة البيانات من النسخة الاحتياطية - سيكول"
        '
        'ToolStripSeparator51
        '
        Me.ToolStripSeparator51.Name = "ToolStripSeparator51"
        Me.ToolStripSeparator51.Size = New System.Drawing.Size(321, 6)
        '
        'MNUBROWSERDB
        '
        Me.MNUBROWSERDB.Name = "MNUBROWSERDB"
        Me.MNUBROWSERDB.Size = New System.Drawing.Size(324, 24)
        Me.MNUBROWSERDB.Text = "فتح قاعدة بيانات - سيكول"
        '
        'ToolStripSeparator52
        '
        Me.ToolStripSeparator52.Name = "ToolStripSeparator52"
        Me.ToolStripSeparator52.Size = New System.Drawing.Size(321, 6)
        '
        'MNUSCRIPT
        '
        Me.MNUSCRIPT.Name = "MNUSCRIPT"
        Me.MNUSCRIPT.Size = New System.Drawing.Size(324, 24)
        Me.MNUSCRIPT.Text = "عارض السكربت - سيكول"
        '
        'ToolStripSeparator53
        '
        Me.ToolStripSeparator53.Name = "ToolStripSeparator53"
        Me.ToolStripSeparator53.Size = New System.Drawing.Size(321, 6)
        '
        'MNUNEWSATABASE
        '
        Me.MNUNEWSATABASE.Name = "MNUNEWSATABASE"
        Me.MNUNEWSATABASE.Size = New System.Drawing.Size(324, 24)
        Me.MNUNEWSATABASE.Text = "انشاء قاعدة بيانات جديدة - سيكول"
        '
        'ToolStripSeparator54
        '
        Me.ToolStripSeparator54.Name = "ToolStripSeparator54"
        Me.ToolStripSeparator54.Size = New System.Drawing.Size(321, 6)
        '
        'MNUCREATEDBACCESS
        '
        Me.MNUCREATEDBACCESS.Name = "MNUCREATEDBACCESS"
        Me.MNUCREATEDBACCESS.Size = New System.Drawing.Size(324, 24)
        Me.MNUCREATEDBACCESS.Text = "انشاء قاعدة بيانات جديدة - أكسس"
        '
        'ToolStripSeparator90
        '
        Me.ToolStripSeparator90.Name = "ToolStripSeparator90"
        Me.ToolStripSeparator90.Size = New System.Drawing.Size(321, 6)
        '
        'MNUQUERYBUILDER
        '
        Me.MNUQUERYBUILDER.Name = "MNUQUERYBUILDER"
        Me.MNUQUERYBUILDER.Size = New System.Drawing.Size(324, 24)
        Me.MNUQUERYBUILDER.Text = "منشىء الاستعلامات - سيكول"
        '
        'ToolStripSeparator55
        '
        Me.ToolStripSeparator55.Name = "ToolStripSeparator55"
        Me.ToolStripSeparator55.Size = New System.Drawing.Size(321, 6)
        '
        'MNUDELDATABASE
        '
        Me.MNUDELDATABASE.Name = "MNUDELDATABASE"
        Me.MNUDELDATABASE.Size = New System.Drawing.Size(324, 24)
        Me.MNUDELDATABASE.Text = "صيانة قواعد بيانات سيكول"
        '
        'ToolStripSeparator74
        '
        Me.ToolStripSeparator74.Name = "ToolStripSeparator74"
        Me.ToolStripSeparator74.Size = New System.Drawing.Size(321, 6)
        '
        'MNUIMPEXPDATA
        '
        Me.MNUIMPEXPDATA.Name = "MNUIMPEXPDATA"
        Me.MNUIMPEXPDATA.Size = New System.Drawing.Size(324, 24)
        Me.MNUIMPEXPDATA.Text = "استيراد وتصدير البيانات بين قاعدتين اس كيو ال"
        '
        'ToolStripSeparator81
        '
        Me.ToolStripSeparator81.Name = "ToolStripSeparator81"
        Me.ToolStripSeparator81.Size = New System.Drawing.Size(321, 6)
        '
        'MNUPRESSTUREDATABASEACCESS
        '
        Me.MNUPRESSTUREDATABASEACCESS.Name = "MNUPRESSTUREDATABASEACCESS"
        Me.MNUPRESSTUREDATABASEACCESS.Size = New System.Drawing.Size(324, 24)
        Me.MNUPRESSTUREDATABASEACCESS.Text = "صيانة قواعد بيانات اكسس"
        '
        'ToolStripSeparator87
        '
        Me.ToolStripSeparator87.Name = "ToolStripSeparator87"
        Me.ToolStripSeparator87.Size = New System.Drawing.Size(321, 6)
        '
        'MNUOPENDBACCESS
        '
        Me.MNUOPENDBACCESS.Name = "MNUOPENDBACCESS"
        Me.MNUOPENDBACCESS.Size = New System.Drawing.Size(324, 24)
        Me.MNUOPENDBACCESS.Text = "فتح قاعدة بيانات أكسس"
        '
        'ToolStripSeparator91
        '
        Me.ToolStripSeparator91.Name = "ToolStripSeparator91"
        Me.ToolStripSeparator91.Size = New System.Drawing.Size(321, 6)
        '
        'MNOACCESSPRINTREPORT
        '
        Me.MNOACCESSPRINTREPORT.Name = "MNOACCESSPRINTREPORT"
        Me.MNOACCESSPRINTREPORT.Size = New System.Drawing.Size(324, 24)
        Me.MNOACCESSPRINTREPORT.Text = "طباعة التفارير فى الأكسس"
        '
        'ToolStripSeparator97
        '
        Me.ToolStripSeparator97.Name = "ToolStripSeparator97"
        Me.ToolStripSeparator97.Size = New System.Drawing.Size(321, 6)
        '
        'MAIN7
        '
        Me.MAIN7.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MNUEMP, Me.ToolStripSeparator2, Me.MNUEMPSERCHPRNT, Me.ToolStripSeparator15, Me.MNUEXTRA, Me.ToolStripSeparator16, Me.MNUSALARY, Me.ToolStripSeparator17, Me.MNUEMPSRCHORNY, Me.ToolStripSeparator32, Me.MNURMPCOST, Me.ToolStripSeparator33})
        Me.MAIN7.ForeColor = System.Drawing.Color.White
        Me.MAIN7.Name = "MAIN7"
        Me.MAIN7.Size = New System.Drawing.Size(69, 23)
        Me.MAIN7.Text = "الموظفين"
        '
        'MNUEMP
        '
        Me.MNUEMP.Name = "MNUEMP"
        Me.MNUEMP.Size = New System.Drawing.Size(199, 24)
        Me.MNUEMP.Text = "الموظفين"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(196, 6)
        '
        'MNUEMPSERCHPRNT
        '
        Me.MNUEMPSERCHPRNT.Name = "MNUEMPSERCHPRNT"
        Me.MNUEMPSERCHPRNT.Size = New System.Drawing.Size(199, 24)
        Me.MNUEMPSERCHPRNT.Text = "الموظفين بحث و طباعة"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(196, 6)
        '
        'MNUEXTRA
        '
        Me.MNUEXTRA.Name = "MNUEXTRA"
        Me.MNUEXTRA.Size = New System.Drawing.Size(199, 24)
        Me.MNUEXTRA.Text = "الاضافى"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(196, 6)
        '
        'MNUSALARY
        '
        Me.MNUSALARY.Name = "MNUSALARY"
        Me.MNUSALARY.Size = New System.Drawing.Size(199, 24)
        Me.MNUSALARY.Text = "المرتبات"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(196, 6)
        '
        'MNUEMPSRCHORNY
        '
        Me.MNUEMPSRCHORNY.Name = "MNUEMPSRCHORNY"
        Me.MNUEMPSRCHORNY.Size = New System.Drawing.Size(199, 24)
        Me.MNUEMPSRCHORNY.Text = "المرتبات بحث و طباعة"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(196, 6)
        '
        'MNURMPCOST
        '
        Me.MNURMPCOST.Name = "MNURMPCOST"
        Me.MNURMPCOST.Size = New System.Drawing.Size(199, 24)
        Me.MNURMPCOST.Text = "حركة سلف الموظفين"
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(196, 6)
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MNUPLAYER, Me.ToolStripSeparator76, Me.MNUTRANSLATE, Me.ToolStripSeparator77, Me.MNURSS, Me.ToolStripSeparator78, Me.MNUDISPLAYRSS, Me.ToolStripSeparator98, Me.mnuaddsourcenews, Me.ToolStripSeparator99, Me.MNUSEARCHINTERNET, Me.ToolStripSeparator80, Me.MNUIPADDRESS, Me.ToolStripSeparator82, Me.MNULEARNBYINTERNET, Me.ToolStripSeparator84, Me.MNUNEWEMAIL, Me.ToolStripSeparator93, Me.MNUDOWNLOAD, Me.ToolStripSeparator43})
        Me.ToolStripMenuItem10.ForeColor = System.Drawing.Color.White
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(62, 23)
        Me.ToolStripMenuItem10.Text = "الانترنت"
        '
        'MNUPLAYER
        '
        Me.MNUPLAYER.Name = "MNUPLAYER"
        Me.MNUPLAYER.Size = New System.Drawing.Size(223, 24)
        Me.MNUPLAYER.Text = "ميديا بلاير"
        '
        'ToolStripSeparator76
        '
        Me.ToolStripSeparator76.Name = "ToolStripSeparator76"
        Me.ToolStripSeparator76.Size = New System.Drawing.Size(220, 6)
        '
        'MNUTRANSLATE
        '
        Me.MNUTRANSLATE.Name = "MNUTRANSLATE"
        Me.MNUTRANSLATE.Size = New System.Drawing.Size(223, 24)
        Me.MNUTRANSLATE.Text = "ترجمة التصوص"
        '
        'ToolStripSeparator77
        '
        Me.ToolStripSeparator77.Name = "ToolStripSeparator77"
        Me.ToolStripSeparator77.Size = New System.Drawing.Size(220, 6)
        '
        'MNURSS
        '
        Me.MNURSS.Name = "MNURSS"
        Me.MNURSS.Size = New System.Drawing.Size(223, 24)
        Me.MNURSS.Text = "شريط الأخبار"
        '
        'ToolStripSeparator78
        '
        Me.ToolStripSeparator78.Name = "ToolStripSeparator78"
        Me.ToolStripSeparator78.Size = New System.Drawing.Size(220, 6)
        '
        'MNUDISPLAYRSS
        '
        Me.MNUDISPLAYRSS.Name = "MNUDISPLAYRSS"
        Me.MNUDISPLAYRSS.Size = New System.Drawing.Size(223, 24)
        Me.MNUDISPLAYRSS.Text = "عارض عناوين الأخبار"
        '
        'ToolStripSeparator98
        '
        Me.ToolStripSeparator98.Name = "ToolStripSeparator98"
        Me.ToolStripSeparator98.Size = New System.Drawing.Size(220, 6)
        '
        'mnuaddsourcenews
        '
        Me.mnuaddsourcenews.Name = "mnuaddsourcenews"
        Me.mnuaddsourcenews.Size = New System.Drawing.Size(223, 24)
        Me.mnuaddsourcenews.Text = "أضافة مصدر اخبارى جديد"
        '
        'ToolStripSeparator99
        '
        Me.ToolStripSeparator99.Name = "ToolStripSeparator99"
        Me.ToolStripSeparator99.Size = New System.Drawing.Size(220, 6)
        '
        'MNUSEARCHINTERNET
        '
        Me.MNUSEARCHINTERNET.Name = "MNUSEARCHINTERNET"
        Me.MNUSEARCHINTERNET.ShowShortcutKeys = False
        Me.MNUSEARCHINTERNET.Size = New System.Drawing.Size(223, 24)
        Me.MNUSEARCHINTERNET.Text = "البحث على الانترنت"
        '
        'ToolStripSeparator80
        '
        Me.ToolStripSeparator80.Name = "ToolStripSeparator80"
        Me.ToolStripSeparator80.Size = New System.Drawing.Size(220, 6)
        '
        'MNUIPADDRESS
        '
        Me.MNUIPADDRESS.Name = "MNUIPADDRESS"
        Me.MNUIPADDRESS.Size = New System.Drawing.Size(223, 24)
        Me.MNUIPADDRESS.Text = "معرفة الأى بى أدرس"
        '
        'ToolStripSeparator82
        '
        Me.ToolStripSeparator82.Name = "ToolStripSeparator82"
        Me.ToolStripSeparator82.Size = New System.Drawing.Size(220, 6)
        '
        'MNULEARNBYINTERNET
        '
        Me.MNULEARNBYINTERNET.Name = "MNULEARNBYINTERNET"
        Me.MNULEARNBYINTERNET.Size = New System.Drawing.Size(223, 24)
        Me.MNULEARNBYINTERNET.Text = "موسوعة الأنترنت"
        '
        'ToolStripSeparator84
        '
        Me.ToolStripSeparator84.Name = "ToolStripSeparator84"
        Me.ToolStripSeparator84.Size = New System.Drawing.Size(220, 6)
        '
        'MNUNEWEMAIL
        '
        Me.MNUNEWEMAIL.Name = "MNUNEWEMAIL"
        Me.MNUNEWEMAIL.Size = New System.Drawing.Size(223, 24)
        Me.MNUNEWEMAIL.Text = "حركة الأيميلات"
        '
        'ToolStripSeparator93
        '
        Me.ToolStripSeparator93.Name = "ToolStripSeparator93"
        Me.ToolStripSeparator93.Size = New System.Drawing.Size(220, 6)
        '
        'MNUHELP
        '
        Me.MNUHELP.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator95, Me.MNUASLAMIC, Me.ToolStripSeparator114, Me.MNUCODE, Me.ToolStripSeparator100, Me.MNICONNECTUS, Me.ToolStripSeparator61, Me.MNUMOHASEB, Me.ToolStripSeparator96})
        Me.MNUHELP.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MNUHELP.ForeColor = System.Drawing.Color.White
        Me.MNUHELP.Name = "MNUHELP"
        Me.MNUHELP.Size = New System.Drawing.Size(61, 23)
        Me.MNUHELP.Text = "مساعدة"
        Me.MNUHELP.ToolTipText = "WelneNo2010"
        '
        'ToolStripSeparator95
        '
        Me.ToolStripSeparator95.Name = "ToolStripSeparator95"
        Me.ToolStripSeparator95.Size = New System.Drawing.Size(280, 6)
        '
        'MNUASLAMIC
        '
        Me.MNUASLAMIC.Name = "MNUASLAMIC"
        Me.MNUASLAMIC.Size = New System.Drawing.Size(283, 24)
        Me.MNUASLAMIC.Text = "المكتبة الشاملة"
        '
        'ToolStripSeparator114
        '
        Me.ToolStripSeparator114.Name = "ToolStripSeparator114"
        Me.ToolStripSeparator114.Size = New System.Drawing.Size(280, 6)
        '
        'MNUCODE
        '
        Me.MNUCODE.BackColor = System.Drawing.SystemColors.Control
        Me.MNUCODE.Name = "MNUCODE"
        Me.MNUCODE.Size = New System.Drawing.Size(283, 24)
        Me.MNUCODE.Text = "مكتلة أكواد برمجة فبجول بيسك دوت نت"
        Me.MNUCODE.ToolTipText = "WelneNo2010"
        '
        'ToolStripSeparator100
        '
        Me.ToolStripSeparator100.Name = "ToolStripSeparator100"
        Me.ToolStripSeparator100.Size = New System.Drawing.Size(280, 6)
        '
        'MNICONNECTUS
        '
        Me.MNICONNECTUS.Name = "MNICONNECTUS"
        Me.MNICONNECTUS.Size = New System.Drawing.Size(283, 24)
        Me.MNICONNECTUS.Text = "اتصل بنا"
        '
        'ToolStripSeparator61
        '
        Me.ToolStripSeparator61.Name = "ToolStripSeparator61"
        Me.ToolStripSeparator61.Size = New System.Drawing.Size(280, 6)
        '
        'MNUMOHASEB
        '
        Me.MNUMOHASEB.Name = "MNUMOHASEB"
        Me.MNUMOHASEB.Size = New System.Drawing.Size(283, 24)
        Me.MNUMOHASEB.Text = "حول البرنامج"
        '
        'ToolStripSeparator96
        '
        Me.ToolStripSeparator96.Name = "ToolStripSeparator96"
        Me.ToolStripSeparator96.Size = New System.Drawing.Size(280, 6)
        '
        'Timer4
        '
        Me.Timer4.Enabled = True
        Me.Timer4.Interval = 1000
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button1.Location = New System.Drawing.Point(525, 449)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(34, 27)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "فتح"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.UseVisualStyleBackColor = True
        '
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.Enabled = True
        Me.AxWindowsMediaPlayer1.Location = New System.Drawing.Point(0, 110)
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer1.Size = New System.Drawing.Size(790, 377)
        Me.AxWindowsMediaPlayer1.TabIndex = 10
        '
        'Timer5
        '
        Me.Timer5.Enabled = True
        Me.Timer5.Interval = 1000
        '
        'Timer6
        '
        Me.Timer6.Interval = 10000
        '
        'MNUDOWNLOAD
        '
        Me.MNUDOWNLOAD.Name = "MNUDOWNLOAD"
        Me.MNUDOWNLOAD.Size = New System.Drawing.Size(223, 24)
        Me.MNUDOWNLOAD.Text = "مدير تحميل الملفات من النت"
        '
        'ToolStripSeparator43
        '
        Me.ToolStripSeparator43.Name = "ToolStripSeparator43"
        Me.ToolStripSeparator43.Size = New System.Drawing.Size(220, 6)
        '
        'frmMAIN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(796, 540)
        Me.ContextMenuStrip = Me.MAIN5
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.AxWindowsMediaPlayer1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.MaximizeBox = False
        Me.Name = "frmMAIN"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "برنامج المحاسب 2011"
        Me.MAIN5.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
