Partial Class calculatorform
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtdisplay As System.Windows.Forms.TextBox
    Friend WithEvents bt1 As System.Windows.Forms.Button
    Friend WithEvents bt2 As System.Windows.Forms.Button
    Friend WithEvents bt3 As System.Windows.Forms.Button
    Friend WithEvents bt4 As System.Windows.Forms.Button
    Friend WithEvents bt5 As System.Windows.Forms.Button
    Friend WithEvents bt6 As System.Windows.Forms.Button
    Friend WithEvents bt7 As System.Windows.Forms.Button
    Friend WithEvents bt8 As System.Windows.Forms.Button
    Friend WithEvents bt9 As System.Windows.Forms.Button
    Friend WithEvents btperiod As System.Windows.Forms.Button
    Friend WithEvents bt0 As System.Windows.Forms.Button
    Friend WithEvents btclear As System.Windows.Forms.Button
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents btdivide As System.Windows.Forms.Button
    Friend WithEvents btmultiply As System.Windows.Forms.Button
    Friend WithEvents btsubtract As System.Windows.Forms.Button
    Friend WithEvents btadd As System.Windows.Forms.Button
    Friend WithEvents btequals As System.Windows.Forms.Button
    Friend WithEvents btbackspace As System.Windows.Forms.Button
    Friend WithEvents btce As System.Windows.Forms.Button
    Friend WithEvents btinverse As System.Windows.Forms.Button
    Friend WithEvents btnegate As System.Windows.Forms.Button
    Friend WithEvents btm1 As System.Windows.Forms.Button
    Friend WithEvents btm2 As System.Windows.Forms.Button
    Friend WithEvents btm3 As System.Windows.Forms.Button
    Friend WithEvents btm4 As System.Windows.Forms.Button
    Friend WithEvents btshift As System.Windows.Forms.Button
    Friend WithEvents lblm4 As System.Windows.Forms.Label
    Friend WithEvents lblm3 As System.Windows.Forms.Label
    Friend WithEvents lblm2 As System.Windows.Forms.Label
    Friend WithEvents lblm1 As System.Windows.Forms.Label
    Friend WithEvents lbloperation As System.Windows.Forms.Label
    Friend WithEvents lblstatdisplayer As System.Windows.Forms.Label
    Friend WithEvents lblshift As System.Windows.Forms.Label
    Friend WithEvents mnucopy As System.Windows.Forms.MenuItem
    Friend WithEvents mnupaste As System.Windows.Forms.MenuItem
    Friend WithEvents mnucut As System.Windows.Forms.MenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents mnuclear As System.Windows.Forms.MenuItem
    Friend WithEvents Mnureset As System.Windows.Forms.MenuItem
    Friend WithEvents Mnuexit As System.Windows.Forms.MenuItem
    Friend WithEvents mnumemstat As System.Windows.Forms.MenuItem
    Friend WithEvents bt2ndroot As System.Windows.Forms.Button
    Friend WithEvents bt3rdroot As System.Windows.Forms.Button
    Friend WithEvents btpercent As System.Windows.Forms.Button
    Friend WithEvents btround As System.Windows.Forms.Button
    Friend WithEvents btlog As System.Windows.Forms.Button
    Friend WithEvents btlog10 As System.Windows.Forms.Button
    Friend WithEvents btpow As System.Windows.Forms.Button
    Friend WithEvents btrandom As System.Windows.Forms.Button
    Friend WithEvents mnufrmsize As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(calculatorform))
        Me.txtdisplay = New System.Windows.Forms.TextBox()
        Me.bt1 = New System.Windows.Forms.Button()
        Me.bt2 = New System.Windows.Forms.Button()
        Me.bt3 = New System.Windows.Forms.Button()
        Me.bt4 = New System.Windows.Forms.Button()
        Me.bt5 = New System.Windows.Forms.Button()
        Me.bt6 = New System.Windows.Forms.Button()
        Me.bt7 = New System.Windows.Forms.Button()
        Me.bt8 = New System.Windows.Forms.Button()
        Me.bt9 = New System.Windows.Forms.Button()
        Me.btperiod = New System.Windows.Forms.Button()
        Me.bt0 = New System.Windows.Forms.Button()
        Me.btclear = New System.Windows.Forms.Button()
        Me.btadd = New System.Windows.Forms.Button()
        Me.btinverse = New System.Windows.Forms.Button()
        Me.btdivide = New System.Windows.Forms.Button()
        Me.btmultiply = New System.Windows.Forms.Button()
        Me.btsubtract = New System.Windows.Forms.Button()
        Me.btnegate = New System.Windows.Forms.Button()
        Me.btequals = New System.Windows.Forms.Button()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.Mnureset = New System.Windows.Forms.MenuItem()
        Me.Mnuexit = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.mnucopy = New System.Windows.Forms.MenuItem()
        Me.mnupaste = New System.Windows.Forms.MenuItem()
        Me.mnucut = New System.Windows.Forms.MenuItem()
        Me.mnuclear = New System.Windows.Forms.MenuItem()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.mnufrmsize = New System.Windows.Forms.MenuItem()
        Me.mnumemstat = New System.Windows.Forms.MenuItem()
        Me.btbackspace = New System.Windows.Forms.Button()
        Me.btce = New System.Windows.Forms.Button()
        Me.btm1 = New System.Windows.Forms.Button()
        Me.btm2 = New System.Windows.Forms.Button()
        Me.btm3 = New System.Windows.Forms.Button()
        Me.btm4 = New System.Windows.Forms.Button()
        Me.btshift = New System.Windows.Forms.Button()
        Me.lblm4 = New System.Windows.Forms.Label()
        Me.lblm3 = New System.Windows.Forms.Label()
        Me.lblm2 = New System.Windows.Forms.Label()
        Me.lblm1 = New System.Windows.Forms.Label()
        Me.lbloperation = New System.Windows.Forms.Label()
        Me.lblstatdisplayer = New System.Windows.Forms.Label()
        Me.lblshift = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.bt2ndroot = New System.Windows.Forms.Button()
        Me.bt3rdroot = New System.Windows.Forms.Button()
        Me.btpercent = New System.Windows.Forms.Button()
        Me.btround = New System.Windows.Forms.Button()
        Me.btlog = New System.Windows.Forms.Button()
        Me.btlog10 = New System.Windows.Forms.Button()
        Me.btpow = New System.Windows.Forms.Button()
        Me.btrandom = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtdisplay
        '
        Me.txtdisplay.BackColor = System.Drawing.Color.Black
        Me.txtdisplay.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdisplay.ForeColor = System.Drawing.Color.Lime
        Me.txtdisplay.Location = New System.Drawing.Point(13, 8)
        Me.txtdisplay.MaxLength = 0
        Me.txtdisplay.Multiline = True
        Me.txtdisplay.Name = "txtdisplay"
        Me.txtdisplay.ReadOnly = True
        Me.txtdisplay.Size = New System.Drawing.Size(408, 56)
        Me.txtdisplay.TabIndex = 0
        Me.txtdisplay.TabStop = False
        '
        'bt1
        '
        Me.bt1.BackColor = System.Drawing.Color.Red
        Me.bt1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bt1.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.bt1.Location = New System.Drawing.Point(13, 180)
        Me.bt1.Name = "bt1"
        Me.bt1.Size = New System.Drawing.Size(32, 32)
        Me.bt1.TabIndex = 1
        Me.bt1.TabStop = False
        Me.bt1.Text = "1"
        Me.ToolTip1.SetToolTip(Me.bt1, "يكتب الرقم واحد")
        Me.bt1.UseVisualStyleBackColor = False
        '
        'bt2
        '
        Me.bt2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bt2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bt2.Location = New System.Drawing.Point(62, 180)
        Me.bt2.Name = "bt2"
        Me.bt2.Size = New System.Drawing.Size(32, 32)
        Me.bt2.TabIndex = 2
        Me.bt2.TabStop = False
        Me.bt2.Text = "2"
        Me.ToolTip1.SetToolTip(Me.bt2, "يكتب الرقم اثنين")
        '
        'bt3
        '
        Me.bt3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bt3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bt3.Location = New System.Drawing.Point(111, 180)
        Me.bt3.Name = "bt3"
        Me.bt3.Size = New System.Drawing.Size(32, 32)
        Me.bt3.TabIndex = 3
        Me.bt3.TabStop = False
        Me.bt3.Text = "3"
        Me.ToolTip1.SetToolTip(Me.bt3, "يكتب الرقم ثلاثة")
        '
        'bt4
        '
        Me.bt4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bt4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bt4.Location = New System.Drawing.Point(13, 130)
        Me.bt4.Name = "bt4"
        Me.bt4.Size = New System.Drawing.Size(32, 32)
        Me.bt4.TabIndex = 4
        Me.bt4.TabStop = False
        Me.bt4.Text = "4"
        Me.ToolTip1.SetToolTip(Me.bt4, "يكتب الرقم أربعة")
        '
        'bt5
        '
        Me.bt5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bt5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bt5.Location = New System.Drawing.Point(62, 130)
        Me.bt5.Name = "bt5"
        Me.bt5.Size = New System.Drawing.Size(32, 32)
        Me.bt5.TabIndex = 5
        Me.bt5.TabStop = False
        Me.bt5.Text = "5"
        Me.ToolTip1.SetToolTip(Me.bt5, "يكتب الرقم خمسة")
        '
        'bt6
        '
        Me.bt6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bt6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bt6.Location = New System.Drawing.Point(111, 130)
        Me.bt6.Name = "bt6"
        Me.bt6.Size = New System.Drawing.Size(32, 32)
        Me.bt6.TabIndex = 6
        Me.bt6.TabStop = False
        Me.bt6.Text = "6"
        Me.ToolTip1.SetToolTip(Me.bt6, "يكتب الرقم ستة")
        '
        'bt7
        '
        Me.bt7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bt7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bt7.Location = New System.Drawing.Point(13, 80)
        Me.bt7.Name = "bt7"
        Me.bt7.Size = New System.Drawing.Size(32, 32)
        Me.bt7.TabIndex = 7
        Me.bt7.TabStop = False
        Me.bt7.Text = "7"
        Me.ToolTip1.SetToolTip(Me.bt7, "يكتب الرقم سبعة")
        '
        'bt8
        '
        Me.bt8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bt8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bt8.Location = New System.Drawing.Point(62, 80)
        Me.bt8.Name = "bt8"
        Me.bt8.Size = New System.Drawing.Size(32, 32)
        Me.bt8.TabIndex = 8
        Me.bt8.TabStop = False
        Me.bt8.Text = "8"
        Me.ToolTip1.SetToolTip(Me.bt8, "يكتب الرقم ثمانية")
        '
        'bt9
        '
        Me.bt9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bt9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bt9.Location = New System.Drawing.Point(111, 80)
        Me.bt9.Name = "bt9"
        Me.bt9.Size = New System.Drawing.Size(32, 32)
        Me.bt9.TabIndex = 9
        Me.bt9.TabStop = False
        Me.bt9.Text = "9"
        Me.ToolTip1.SetToolTip(Me.bt9, "يكتب الرقم تسعة")
        '
        'btperiod
        '
        Me.btperiod.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btperiod.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btperiod.Font = New System.Drawing.Font("Verdana", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btperiod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btperiod.Location = New System.Drawing.Point(13, 230)
        Me.btperiod.Name = "btperiod"
        Me.btperiod.Size = New System.Drawing.Size(32, 32)
        Me.btperiod.TabIndex = 10
        Me.btperiod.TabStop = False
        Me.btperiod.Text = "."
        Me.btperiod.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.btperiod, "يكتب العلامة العشرية")
        '
        'bt0
        '
        Me.bt0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bt0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bt0.Location = New System.Drawing.Point(62, 230)
        Me.bt0.Name = "bt0"
        Me.bt0.Size = New System.Drawing.Size(32, 32)
        Me.bt0.TabIndex = 11
        Me.bt0.TabStop = False
        Me.bt0.Text = "0"
        Me.ToolTip1.SetToolTip(Me.bt0, "يكتب الرقم صفر")
        '
        'btclear
        '
        Me.btclear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btclear.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btclear.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btclear.Location = New System.Drawing.Point(111, 230)
        Me.btclear.Name = "btclear"
        Me.btclear.Size = New System.Drawing.Size(32, 32)
        Me.btclear.TabIndex = 12
        Me.btclear.TabStop = False
        Me.btclear.Text = "c"
        Me.ToolTip1.SetToolTip(Me.btclear, " c أو delete يمسح الشاشة و يقابله")
        '
        'btadd
        '
        Me.btadd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btadd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btadd.ForeColor = System.Drawing.Color.Red
        Me.btadd.Location = New System.Drawing.Point(248, 72)
        Me.btadd.Name = "btadd"
        Me.btadd.Size = New System.Drawing.Size(32, 32)
        Me.btadd.TabIndex = 13
        Me.btadd.TabStop = False
        Me.btadd.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btadd, "يجمع")
        '
        'btinverse
        '
        Me.btinverse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btinverse.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btinverse.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btinverse.ForeColor = System.Drawing.Color.Red
        Me.btinverse.Location = New System.Drawing.Point(344, 124)
        Me.btinverse.Name = "btinverse"
        Me.btinverse.Size = New System.Drawing.Size(32, 32)
        Me.btinverse.TabIndex = 17
        Me.btinverse.TabStop = False
        Me.btinverse.Text = "1/x"
        Me.ToolTip1.SetToolTip(Me.btinverse, "المعكوس الضربي")
        '
        'btdivide
        '
        Me.btdivide.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btdivide.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btdivide.ForeColor = System.Drawing.Color.Red
        Me.btdivide.Location = New System.Drawing.Point(296, 124)
        Me.btdivide.Name = "btdivide"
        Me.btdivide.Size = New System.Drawing.Size(32, 32)
        Me.btdivide.TabIndex = 16
        Me.btdivide.TabStop = False
        Me.btdivide.Text = "÷"
        Me.ToolTip1.SetToolTip(Me.btdivide, "يقسم")
        '
        'btmultiply
        '
        Me.btmultiply.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btmultiply.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btmultiply.ForeColor = System.Drawing.Color.Red
        Me.btmultiply.Location = New System.Drawing.Point(248, 124)
        Me.btmultiply.Name = "btmultiply"
        Me.btmultiply.Size = New System.Drawing.Size(32, 32)
        Me.btmultiply.TabIndex = 15
        Me.btmultiply.TabStop = False
        Me.btmultiply.Text = "x"
        Me.ToolTip1.SetToolTip(Me.btmultiply, "يضرب")
        '
        'btsubtract
        '
        Me.btsubtract.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btsubtract.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btsubtract.ForeColor = System.Drawing.Color.Red
        Me.btsubtract.Location = New System.Drawing.Point(295, 72)
        Me.btsubtract.Name = "btsubtract"
        Me.btsubtract.Size = New System.Drawing.Size(32, 32)
        Me.btsubtract.TabIndex = 14
        Me.btsubtract.TabStop = False
        Me.btsubtract.Text = "-"
        Me.ToolTip1.SetToolTip(Me.btsubtract, "يطرح")
        '
        'btnegate
        '
        Me.btnegate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnegate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnegate.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnegate.ForeColor = System.Drawing.Color.Red
        Me.btnegate.Location = New System.Drawing.Point(342, 72)
        Me.btnegate.Name = "btnegate"
        Me.btnegate.Size = New System.Drawing.Size(32, 32)
        Me.btnegate.TabIndex = 18
        Me.btnegate.TabStop = False
        Me.btnegate.Text = "+/-"
        Me.ToolTip1.SetToolTip(Me.btnegate, "المعكوس الجمعي")
        '
        'btequals
        '
        Me.btequals.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btequals.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btequals.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btequals.ForeColor = System.Drawing.Color.Red
        Me.btequals.Location = New System.Drawing.Point(248, 228)
        Me.btequals.Name = "btequals"
        Me.btequals.Size = New System.Drawing.Size(80, 32)
        Me.btequals.TabIndex = 19
        Me.btequals.TabStop = False
        Me.btequals.Text = "="
        Me.ToolTip1.SetToolTip(Me.btequals, "زر الناتج")
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem3, Me.MenuItem7})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Mnureset, Me.Mnuexit})
        Me.MenuItem1.Text = "File"
        '
        'Mnureset
        '
        Me.Mnureset.Index = 0
        Me.Mnureset.Text = "&Reset"
        '
        'Mnuexit
        '
        Me.Mnuexit.Index = 1
        Me.Mnuexit.Text = "&Exit"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 1
        Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnucopy, Me.mnupaste, Me.mnucut, Me.mnuclear})
        Me.MenuItem3.Text = "edit"
        '
        'mnucopy
        '
        Me.mnucopy.Index = 0
        Me.mnucopy.Text = "&Copy        ctrl + c"
        '
        'mnupaste
        '
        Me.mnupaste.Index = 1
        Me.mnupaste.Text = "&Paste       ctrl + v"
        '
        'mnucut
        '
        Me.mnucut.Index = 2
        Me.mnucut.Text = "Cu&t           ctrl + x"
        '
        'mnuclear
        '
        Me.mnuclear.Index = 3
        Me.mnuclear.Text = "Cle&ar         ctrl + s"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 2
        Me.MenuItem7.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnufrmsize, Me.mnumemstat})
        Me.MenuItem7.Text = "View"
        '
        'mnufrmsize
        '
        Me.mnufrmsize.Index = 0
        Me.mnufrmsize.Text = "Standard                ctrl+a"
        '
        'mnumemstat
        '
        Me.mnumemstat.Index = 1
        Me.mnumemstat.Text = "&Memory status      ctrl + m"
        '
        'btbackspace
        '
        Me.btbackspace.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btbackspace.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btbackspace.ForeColor = System.Drawing.Color.Red
        Me.btbackspace.Location = New System.Drawing.Point(296, 176)
        Me.btbackspace.Name = "btbackspace"
        Me.btbackspace.Size = New System.Drawing.Size(80, 32)
        Me.btbackspace.TabIndex = 20
        Me.btbackspace.TabStop = False
        Me.btbackspace.Text = "backspace"
        Me.ToolTip1.SetToolTip(Me.btbackspace, "يمسح اّخر رقم")
        '
        'btce
        '
        Me.btce.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btce.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btce.ForeColor = System.Drawing.Color.Red
        Me.btce.Location = New System.Drawing.Point(248, 176)
        Me.btce.Name = "btce"
        Me.btce.Size = New System.Drawing.Size(32, 32)
        Me.btce.TabIndex = 21
        Me.btce.TabStop = False
        Me.btce.Text = "ce"
        Me.ToolTip1.SetToolTip(Me.btce, "x يمسح الشاشة و جميع العمليات التي كانت تتم و يقابله ")
        '
        'btm1
        '
        Me.btm1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btm1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btm1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btm1.Location = New System.Drawing.Point(389, 72)
        Me.btm1.Name = "btm1"
        Me.btm1.Size = New System.Drawing.Size(32, 32)
        Me.btm1.TabIndex = 22
        Me.btm1.TabStop = False
        Me.btm1.Text = "m1"
        Me.ToolTip1.SetToolTip(Me.btm1, "زر مخزن الذاكرة الأول")
        '
        'btm2
        '
        Me.btm2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btm2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btm2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btm2.Location = New System.Drawing.Point(389, 124)
        Me.btm2.Name = "btm2"
        Me.btm2.Size = New System.Drawing.Size(32, 32)
        Me.btm2.TabIndex = 23
        Me.btm2.TabStop = False
        Me.btm2.Text = "m2"
        Me.ToolTip1.SetToolTip(Me.btm2, "زر مخزن الذاكرة الثاني")
        '
        'btm3
        '
        Me.btm3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btm3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btm3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btm3.Location = New System.Drawing.Point(389, 176)
        Me.btm3.Name = "btm3"
        Me.btm3.Size = New System.Drawing.Size(32, 32)
        Me.btm3.TabIndex = 24
        Me.btm3.TabStop = False
        Me.btm3.Text = "m3"
        Me.ToolTip1.SetToolTip(Me.btm3, "زر مخزن الذاكرة الثالث")
        '
        'btm4
        '
        Me.btm4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btm4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btm4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btm4.Location = New System.Drawing.Point(389, 228)
        Me.btm4.Name = "btm4"
        Me.btm4.Size = New System.Drawing.Size(32, 32)
        Me.btm4.TabIndex = 25
        Me.btm4.TabStop = False
        Me.btm4.Text = "m4"
        Me.ToolTip1.SetToolTip(Me.btm4, "زر مخزن الذاكرة الرابع")
        '
        'btshift
        '
        Me.btshift.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btshift.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btshift.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btshift.Location = New System.Drawing.Point(344, 228)
        Me.btshift.Name = "btshift"
        Me.btshift.Size = New System.Drawing.Size(32, 32)
        Me.btshift.TabIndex = 26
        Me.btshift.TabStop = False
        Me.btshift.Text = "shift"
        Me.ToolTip1.SetToolTip(Me.btshift, "زر التبديل ")
        '
        'lblm4
        '
        Me.lblm4.BackColor = System.Drawing.Color.Black
        Me.lblm4.ForeColor = System.Drawing.Color.Lime
        Me.lblm4.Location = New System.Drawing.Point(392, 40)
        Me.lblm4.Name = "lblm4"
        Me.lblm4.Size = New System.Drawing.Size(25, 16)
        Me.lblm4.TabIndex = 27
        Me.lblm4.Text = "M4"
        '
        'lblm3
        '
        Me.lblm3.BackColor = System.Drawing.Color.Black
        Me.lblm3.ForeColor = System.Drawing.Color.Lime
        Me.lblm3.Location = New System.Drawing.Point(360, 40)
        Me.lblm3.Name = "lblm3"
        Me.lblm3.Size = New System.Drawing.Size(25, 16)
        Me.lblm3.TabIndex = 28
        Me.lblm3.Text = "M3"
        '
        'lblm2
        '
        Me.lblm2.BackColor = System.Drawing.Color.Black
        Me.lblm2.ForeColor = System.Drawing.Color.Lime
        Me.lblm2.Location = New System.Drawing.Point(328, 40)
        Me.lblm2.Name = "lblm2"
        Me.lblm2.Size = New System.Drawing.Size(25, 16)
        Me.lblm2.TabIndex = 29
        Me.lblm2.Text = "M2"
        '
        'lblm1
        '
        Me.lblm1.BackColor = System.Drawing.Color.Black
        Me.lblm1.ForeColor = System.Drawing.Color.Lime
        Me.lblm1.Location = New System.Drawing.Point(296, 40)
        Me.lblm1.Name = "lblm1"
        Me.lblm1.Size = New System.Drawing.Size(25, 16)
        Me.lblm1.TabIndex = 30
        Me.lblm1.Text = "M1"
        '
        'lbloperation
        '
        Me.lbloperation.BackColor = System.Drawing.Color.Black
        Me.lbloperation.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbloperation.ForeColor = System.Drawing.Color.Lime
        Me.lbloperation.Location = New System.Drawing.Point(216, 40)
        Me.lbloperation.Name = "lbloperation"
        Me.lbloperation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbloperation.Size = New System.Drawing.Size(64, 16)
        Me.lbloperation.TabIndex = 31
        Me.lbloperation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblstatdisplayer
        '
        Me.lblstatdisplayer.BackColor = System.Drawing.Color.Black
        Me.lblstatdisplayer.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblstatdisplayer.ForeColor = System.Drawing.Color.Lime
        Me.lblstatdisplayer.Location = New System.Drawing.Point(16, 40)
        Me.lblstatdisplayer.Name = "lblstatdisplayer"
        Me.lblstatdisplayer.Size = New System.Drawing.Size(184, 16)
        Me.lblstatdisplayer.TabIndex = 32
        Me.lblstatdisplayer.Text = "ready"
        '
        'lblshift
        '
        Me.lblshift.BackColor = System.Drawing.Color.Black
        Me.lblshift.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblshift.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblshift.ForeColor = System.Drawing.Color.Lime
        Me.lblshift.Location = New System.Drawing.Point(176, 72)
        Me.lblshift.Name = "lblshift"
        Me.lblshift.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblshift.Size = New System.Drawing.Size(40, 16)
        Me.lblshift.TabIndex = 33
        Me.lblshift.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 10000
        Me.ToolTip1.InitialDelay = 1000
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.ShowAlways = True
        '
        'bt2ndroot
        '
        Me.bt2ndroot.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt2ndroot.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bt2ndroot.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.bt2ndroot.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt2ndroot.Location = New System.Drawing.Point(13, 296)
        Me.bt2ndroot.Name = "bt2ndroot"
        Me.bt2ndroot.Size = New System.Drawing.Size(90, 24)
        Me.bt2ndroot.TabIndex = 34
        Me.bt2ndroot.TabStop = False
        Me.bt2ndroot.Text = "x^1/2"
        Me.bt2ndroot.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.bt2ndroot, "الجذر التربيعي")
        '
        'bt3rdroot
        '
        Me.bt3rdroot.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt3rdroot.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bt3rdroot.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.bt3rdroot.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt3rdroot.Location = New System.Drawing.Point(120, 296)
        Me.bt3rdroot.Name = "bt3rdroot"
        Me.bt3rdroot.Size = New System.Drawing.Size(90, 24)
        Me.bt3rdroot.TabIndex = 35
        Me.bt3rdroot.TabStop = False
        Me.bt3rdroot.Text = "x^1/3"
        Me.bt3rdroot.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.bt3rdroot, "الجذر التكعيبي")
        '
        'btpercent
        '
        Me.btpercent.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btpercent.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btpercent.Font = New System.Drawing.Font("Courier New", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btpercent.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btpercent.Location = New System.Drawing.Point(227, 296)
        Me.btpercent.Name = "btpercent"
        Me.btpercent.Size = New System.Drawing.Size(90, 24)
        Me.btpercent.TabIndex = 36
        Me.btpercent.TabStop = False
        Me.btpercent.Text = "%"
        Me.btpercent.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.btpercent, "النسبة المئوية")
        '
        'btround
        '
        Me.btround.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btround.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btround.Font = New System.Drawing.Font("Courier New", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btround.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btround.Location = New System.Drawing.Point(334, 296)
        Me.btround.Name = "btround"
        Me.btround.Size = New System.Drawing.Size(90, 24)
        Me.btround.TabIndex = 37
        Me.btround.TabStop = False
        Me.btround.Text = "≈"
        Me.btround.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.btround, "زر التقريب (يمكنك الضغط عليه ثم الضغط علي أي رقم من 1 الي 9 للتقريب )")
        '
        'btlog
        '
        Me.btlog.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btlog.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btlog.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btlog.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btlog.Location = New System.Drawing.Point(13, 336)
        Me.btlog.Name = "btlog"
        Me.btlog.Size = New System.Drawing.Size(90, 24)
        Me.btlog.TabIndex = 38
        Me.btlog.TabStop = False
        Me.btlog.Text = "log"
        Me.btlog.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.btlog, "log")
        '
        'btlog10
        '
        Me.btlog10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btlog10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btlog10.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btlog10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btlog10.Location = New System.Drawing.Point(120, 336)
        Me.btlog10.Name = "btlog10"
        Me.btlog10.Size = New System.Drawing.Size(90, 24)
        Me.btlog10.TabIndex = 39
        Me.btlog10.TabStop = False
        Me.btlog10.Text = "log10"
        Me.btlog10.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.btlog10, "log10")
        '
        'btpow
        '
        Me.btpow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btpow.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btpow.Font = New System.Drawing.Font("Courier New", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btpow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btpow.Location = New System.Drawing.Point(227, 336)
        Me.btpow.Name = "btpow"
        Me.btpow.Size = New System.Drawing.Size(90, 24)
        Me.btpow.TabIndex = 40
        Me.btpow.TabStop = False
        Me.btpow.Text = "x^y"
        Me.btpow.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.btpow, "الرفع الي الأس")
        '
        'btrandom
        '
        Me.btrandom.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btrandom.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btrandom.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btrandom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btrandom.Location = New System.Drawing.Point(334, 336)
        Me.btrandom.Name = "btrandom"
        Me.btrandom.Size = New System.Drawing.Size(90, 24)
        Me.btrandom.TabIndex = 41
        Me.btrandom.TabStop = False
        Me.btrandom.Text = "RND"
        Me.btrandom.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.btrandom, "توليد أرقام عشوائية")
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(201, 121)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 32)
        Me.Button1.TabIndex = 42
        Me.Button1.TabStop = False
        Me.Button1.Text = "c"
        Me.ToolTip1.SetToolTip(Me.Button1, " c أو delete يمسح الشاشة و يقابله")
        '
        'calculatorform
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 17)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(434, 270)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btrandom)
        Me.Controls.Add(Me.btpow)
        Me.Controls.Add(Me.btlog10)
        Me.Controls.Add(Me.btlog)
        Me.Controls.Add(Me.btround)
        Me.Controls.Add(Me.btpercent)
        Me.Controls.Add(Me.bt3rdroot)
        Me.Controls.Add(Me.bt2ndroot)
        Me.Controls.Add(Me.lblshift)
        Me.Controls.Add(Me.lblstatdisplayer)
        Me.Controls.Add(Me.lbloperation)
        Me.Controls.Add(Me.lblm1)
        Me.Controls.Add(Me.lblm2)
        Me.Controls.Add(Me.lblm3)
        Me.Controls.Add(Me.lblm4)
        Me.Controls.Add(Me.btshift)
        Me.Controls.Add(Me.btm4)
        Me.Controls.Add(Me.btm3)
        Me.Controls.Add(Me.btm2)
        Me.Controls.Add(Me.btm1)
        Me.Controls.Add(Me.btce)
        Me.Controls.Add(Me.btbackspace)
        Me.Controls.Add(Me.btequals)
        Me.Controls.Add(Me.btnegate)
        Me.Controls.Add(Me.btsubtract)
        Me.Controls.Add(Me.btmultiply)
        Me.Controls.Add(Me.btdivide)
        Me.Controls.Add(Me.btinverse)
        Me.Controls.Add(Me.btadd)
        Me.Controls.Add(Me.btclear)
        Me.Controls.Add(Me.bt0)
        Me.Controls.Add(Me.btperiod)
        Me.Controls.Add(Me.bt9)
        Me.Controls.Add(Me.bt8)
        Me.Controls.Add(Me.bt7)
        Me.Controls.Add(Me.bt6)
        Me.Controls.Add(Me.bt5)
        Me.Controls.Add(Me.bt4)
        Me.Controls.Add(Me.bt3)
        Me.Controls.Add(Me.bt2)
        Me.Controls.Add(Me.bt1)
        Me.Controls.Add(Me.txtdisplay)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "calculatorform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " calculator"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
