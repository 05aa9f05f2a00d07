<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEgyPlayer
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEgyPlayer))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.MNU1000 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.MNU1001 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator
        Me.MNU1002 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator
        Me.MNU1003 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator
        Me.MNU2000 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.MNU2001 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.MNU2002 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.MNU2003 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.MNU2005 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.MNU3000 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.MNU3001 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.MNU3002 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.MNU3003 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.MNU3004 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.MNU3005 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.MNU3006 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.MNU3007 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.MNU3008 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.MNU3009 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.قنواتأخباريةToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MNU2006 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator
        Me.MNU2007 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.MNU2008 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.MNU2009 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator
        Me.شبكاتتليقزيونيةToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MNU2010 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator
        Me.MNU2011 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator
        Me.MNU2012 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator
        Me.MNU2013 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator
        Me.ListBox2 = New System.Windows.Forms.ListBox
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MNUPLAY = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUSTOP = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUCLEAR = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator
        Me.MNUCLEARALL = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator
        Me.TrackBar1 = New System.Windows.Forms.TrackBar
        Me.NextButton = New PinkieControls.ButtonXP
        Me.PreviousButton = New PinkieControls.ButtonXP
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.AddExtension = False
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Multiselect = True
        Me.OpenFileDialog1.RestoreDirectory = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ListBox1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 22
        Me.ListBox1.Location = New System.Drawing.Point(254, 418)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(229, 158)
        Me.ListBox1.TabIndex = 5
        Me.ListBox1.Visible = False
        '
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxWindowsMediaPlayer1.Enabled = True
        Me.AxWindowsMediaPlayer1.Location = New System.Drawing.Point(0, 0)
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer1.Size = New System.Drawing.Size(800, 526)
        Me.AxWindowsMediaPlayer1.TabIndex = 1
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MNU1000, Me.MNU2000, Me.MNU3000, Me.قنواتأخباريةToolStripMenuItem, Me.شبكاتتليقزيونيةToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(800, 30)
        Me.MenuStrip1.TabIndex = 7
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MNU1000
        '
        Me.MNU1000.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.MNU1001, Me.ToolStripSeparator24, Me.MNU1002, Me.ToolStripSeparator25, Me.MNU1003, Me.ToolStripSeparator30})
        Me.MNU1000.Name = "MNU1000"
        Me.MNU1000.Size = New System.Drawing.Size(48, 26)
        Me.MNU1000.Text = "ملف"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(238, 6)
        '
        'MNU1001
        '
        Me.MNU1001.Name = "MNU1001"
        Me.MNU1001.Size = New System.Drawing.Size(241, 26)
        Me.MNU1001.Text = "تشغيل ملف أوPlayList"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(238, 6)
        '
        'MNU1002
        '
        Me.MNU1002.Name = "MNU1002"
        Me.MNU1002.Size = New System.Drawing.Size(241, 26)
        Me.MNU1002.Text = "تشغيل رابط قناة او اذاعة"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(238, 6)
        '
        'MNU1003
        '
        Me.MNU1003.Name = "MNU1003"
        Me.MNU1003.Size = New System.Drawing.Size(241, 26)
        Me.MNU1003.Text = "تشغيل اخر PlayList"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(238, 6)
        '
        'MNU2000
        '
        Me.MNU2000.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator9, Me.MNU2001, Me.ToolStripSeparator3, Me.MNU2002, Me.ToolStripSeparator4, Me.MNU2003, Me.ToolStripSeparator5, Me.MNU2005, Me.ToolStripSeparator7, Me.ToolStripSeparator8})
        Me.MNU2000.Name = "MNU2000"
        Me.MNU2000.Size = New System.Drawing.Size(73, 26)
        Me.MNU2000.Text = "فضائيات"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(211, 6)
        '
        'MNU2001
        '
        Me.MNU2001.Name = "MNU2001"
        Me.MNU2001.Size = New System.Drawing.Size(214, 26)
        Me.MNU2001.Text = "القناة الاولى المصرية "
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(211, 6)
        '
        'MNU2002
        '
        Me.MNU2002.Name = "MNU2002"
        Me.MNU2002.Size = New System.Drawing.Size(214, 26)
        Me.MNU2002.Text = "قناة اخبار المستقبل"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(211, 6)
        '
        'MNU2003
        '
        Me.MNU2003.Name = "MNU2003"
        Me.MNU2003.Size = New System.Drawing.Size(214, 26)
        Me.MNU2003.Text = "قناة الجزيرة مباشر"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(211, 6)
        '
        'MNU2005
        '
        Me.MNU2005.Name = "MNU2005"
        Me.MNU2005.Size = New System.Drawing.Size(214, 26)
        Me.MNU2005.Text = "المنار"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(211, 6)
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(211, 6)
        '
        'MNU3000
        '
        Me.MNU3000.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator10, Me.MNU3001, Me.ToolStripSeparator11, Me.MNU3002, Me.ToolStripSeparator12, Me.MNU3003, Me.ToolStripSeparator13, Me.MNU3004, Me.ToolStripSeparator14, Me.MNU3005, Me.ToolStripSeparator15, Me.MNU3006, Me.ToolStripSeparator16, Me.MNU3007, Me.ToolStripSeparator17, Me.MNU3008, Me.ToolStripSeparator18, Me.MNU3009, Me.ToolStripSeparator19})
        Me.MNU3000.Name = "MNU3000"
        Me.MNU3000.Size = New System.Drawing.Size(55, 26)
        Me.MNU3000.Text = "راديو"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(148, 6)
        '
        'MNU3001
        '
        Me.MNU3001.Name = "MNU3001"
        Me.MNU3001.Size = New System.Drawing.Size(151, 26)
        Me.MNU3001.Text = "BBC"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(148, 6)
        '
        'MNU3002
        '
        Me.MNU3002.Name = "MNU3002"
        Me.MNU3002.Size = New System.Drawing.Size(151, 26)
        Me.MNU3002.Text = "مونت كارلو"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(148, 6)
        '
        'MNU3003
        '
        Me.MNU3003.Name = "MNU3003"
        Me.MNU3003.Size = New System.Drawing.Size(151, 26)
        Me.MNU3003.Text = "الاقصى"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(148, 6)
        '
        'MNU3004
        '
        Me.MNU3004.Name = "MNU3004"
        Me.MNU3004.Size = New System.Drawing.Size(151, 26)
        Me.MNU3004.Text = "مشارى"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(148, 6)
        '
        'MNU3005
        '
        Me.MNU3005.Name = "MNU3005"
        Me.MNU3005.Size = New System.Drawing.Size(151, 26)
        Me.MNU3005.Text = "نابلس"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(148, 6)
        '
        'MNU3006
        '
        Me.MNU3006.Name = "MNU3006"
        Me.MNU3006.Size = New System.Drawing.Size(151, 26)
        Me.MNU3006.Text = "السعودية"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(148, 6)
        '
        'MNU3007
        '
        Me.MNU3007.Name = "MNU3007"
        Me.MNU3007.Size = New System.Drawing.Size(151, 26)
        Me.MNU3007.Text = "مصر"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(148, 6)
        '
        'MNU3008
        '
        Me.MNU3008.Name = "MNU3008"
        Me.MNU3008.Size = New System.Drawing.Size(151, 26)
        Me.MNU3008.Text = "الشارقة"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(148, 6)
        '
        'MNU3009
        '
        Me.MNU3009.Name = "MNU3009"
        Me.MNU3009.Size = New System.Drawing.Size(151, 26)
        Me.MNU3009.Text = "القاهرة"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(148, 6)
        '
        'قنواتأخباريةToolStripMenuItem
        '
        Me.قنواتأخباريةToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MNU2006, Me.ToolStripSeparator27, Me.MNU2007, Me.ToolStripSeparator2, Me.MNU2008, Me.ToolStripSeparator6, Me.MNU2009, Me.ToolStripSeparator26})
        Me.قنواتأخباريةToolStripMenuItem.Name = "قنواتأخباريةToolStripMenuItem"
        Me.قنواتأخباريةToolStripMenuItem.Size = New System.Drawing.Size(107, 26)
        Me.قنواتأخباريةToolStripMenuItem.Text = "قنوات أخبارية"
        '
        'MNU2006
        '
        Me.MNU2006.Name = "MNU2006"
        Me.MNU2006.Size = New System.Drawing.Size(180, 26)
        Me.MNU2006.Text = "قناة النيل للاخبار"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(177, 6)
        '
        'MNU2007
        '
        Me.MNU2007.Name = "MNU2007"
        Me.MNU2007.Size = New System.Drawing.Size(180, 26)
        Me.MNU2007.Text = "قناة الجزيرة"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(177, 6)
        '
        'MNU2008
        '
        Me.MNU2008.Name = "MNU2008"
        Me.MNU2008.Size = New System.Drawing.Size(180, 26)
        Me.MNU2008.Text = "قناة العربية"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(177, 6)
        '
        'MNU2009
        '
        Me.MNU2009.Name = "MNU2009"
        Me.MNU2009.Size = New System.Drawing.Size(180, 26)
        Me.MNU2009.Text = "قناة بى بى سى"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(177, 6)
        '
        'شبكاتتليقزيونيةToolStripMenuItem
        '
        Me.شبكاتتليقزيونيةToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MNU2010, Me.ToolStripSeparator28, Me.MNU2011, Me.ToolStripSeparator29, Me.MNU2012, Me.ToolStripSeparator31, Me.MNU2013, Me.ToolStripSeparator32})
        Me.شبكاتتليقزيونيةToolStripMenuItem.Name = "شبكاتتليقزيونيةToolStripMenuItem"
        Me.شبكاتتليقزيونيةToolStripMenuItem.Size = New System.Drawing.Size(110, 26)
        Me.شبكاتتليقزيونيةToolStripMenuItem.Text = "قنوات اسلامية"
        '
        'MNU2010
        '
        Me.MNU2010.Name = "MNU2010"
        Me.MNU2010.Size = New System.Drawing.Size(151, 26)
        Me.MNU2010.Text = "قناة الرسالة"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(148, 6)
        '
        'MNU2011
        '
        Me.MNU2011.Name = "MNU2011"
        Me.MNU2011.Size = New System.Drawing.Size(151, 26)
        Me.MNU2011.Text = "قناة المجد"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(148, 6)
        '
        'MNU2012
        '
        Me.MNU2012.Name = "MNU2012"
        Me.MNU2012.Size = New System.Drawing.Size(151, 26)
        Me.MNU2012.Text = "قناة الناس"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(148, 6)
        '
        'MNU2013
        '
        Me.MNU2013.Name = "MNU2013"
        Me.MNU2013.Size = New System.Drawing.Size(151, 26)
        Me.MNU2013.Text = "قناة الرحمة"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(148, 6)
        '
        'ListBox2
        '
        Me.ListBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ListBox2.ContextMenuStrip = Me.ContextMenuStrip2
        Me.ListBox2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 22
        Me.ListBox2.Location = New System.Drawing.Point(254, 418)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(229, 158)
        Me.ListBox2.TabIndex = 8
        Me.ListBox2.Visible = False
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MNUPLAY, Me.ToolStripSeparator23, Me.MNUSTOP, Me.ToolStripSeparator22, Me.MNUCLEAR, Me.ToolStripSeparator20, Me.MNUCLEARALL, Me.ToolStripSeparator21})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(141, 132)
        '
        'MNUPLAY
        '
        Me.MNUPLAY.Name = "MNUPLAY"
        Me.MNUPLAY.Size = New System.Drawing.Size(140, 26)
        Me.MNUPLAY.Text = "تشغيل"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(137, 6)
        '
        'MNUSTOP
        '
        Me.MNUSTOP.Name = "MNUSTOP"
        Me.MNUSTOP.Size = New System.Drawing.Size(140, 26)
        Me.MNUSTOP.Text = "ايقاف"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(137, 6)
        '
        'MNUCLEAR
        '
        Me.MNUCLEAR.Name = "MNUCLEAR"
        Me.MNUCLEAR.Size = New System.Drawing.Size(140, 26)
        Me.MNUCLEAR.Text = "مسح"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(137, 6)
        '
        'MNUCLEARALL
        '
        Me.MNUCLEARALL.Name = "MNUCLEARALL"
        Me.MNUCLEARALL.Size = New System.Drawing.Size(140, 26)
        Me.MNUCLEARALL.Text = "مسح الكل"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(137, 6)
        '
        'TrackBar1
        '
        Me.TrackBar1.Location = New System.Drawing.Point(518, 519)
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(104, 45)
        Me.TrackBar1.TabIndex = 10
        Me.TrackBar1.Visible = False
        '
        'NextButton
        '
        Me.NextButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NextButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NextButton.DefaultScheme = True
        Me.NextButton.DialogResult = System.Windows.Forms.DialogResult.None
        Me.NextButton.Enabled = False
        Me.NextButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.NextButton.Hint = ""
        Me.NextButton.Location = New System.Drawing.Point(559, 497)
        Me.NextButton.Name = "NextButton"
        Me.NextButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.NextButton.Scheme = CType(2, PinkieControls.ButtonXP.Schemes)
        Me.NextButton.Size = New System.Drawing.Size(26, 32)
        Me.NextButton.TabIndex = 495
        Me.NextButton.Text = "<"
        Me.NextButton.TextColor = System.Drawing.Color.Blue
        '
        'PreviousButton
        '
        Me.PreviousButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PreviousButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PreviousButton.DefaultScheme = True
        Me.PreviousButton.DialogResult = System.Windows.Forms.DialogResult.None
        Me.PreviousButton.Enabled = False
        Me.PreviousButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.PreviousButton.Hint = ""
        Me.PreviousButton.Location = New System.Drawing.Point(533, 497)
        Me.PreviousButton.Name = "PreviousButton"
        Me.PreviousButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.PreviousButton.Scheme = CType(2, PinkieControls.ButtonXP.Schemes)
        Me.PreviousButton.Size = New System.Drawing.Size(26, 32)
        Me.PreviousButton.TabIndex = 494
        Me.PreviousButton.Text = "> "
        Me.PreviousButton.TextColor = System.Drawing.Color.Blue
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(0, 33)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(802, 431)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 496
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 33)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(802, 493)
        Me.WebBrowser1.TabIndex = 497
        Me.WebBrowser1.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripSplitButton1, Me.ToolStripProgressBar1})
        Me.ToolStrip1.Location = New System.Drawing.Point(548, 5)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(221, 26)
        Me.ToolStrip1.TabIndex = 499
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(49, 23)
        Me.ToolStripButton1.Text = "السابق"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(42, 23)
        Me.ToolStripButton2.Text = "التالى"
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.ToolStripSplitButton1.Image = CType(resources.GetObject("ToolStripSplitButton1.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(16, 23)
        Me.ToolStripSplitButton1.Text = "ToolStripSplitButton1"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.BackColor = System.Drawing.Color.White
        Me.ToolStripProgressBar1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(100, 23)
        '
        'frmEgyPlayer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 22.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(800, 526)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.NextButton)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.PreviousButton)
        Me.Controls.Add(Me.AxWindowsMediaPlayer1)
        Me.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.MaximizeBox = False
        Me.Name = "frmEgyPlayer"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ميديابلاير "
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ContextMenuStrip2.ResumeLayout(False)
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MNU1000 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MNU1001 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MNU2000 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MNU3000 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MNU2001 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MNU2002 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MNU2003 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MNU2005 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MNU3001 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MNU3002 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MNU3003 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MNU3004 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MNU3005 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MNU3006 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MNU3007 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MNU3008 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MNU3009 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MNUCLEAR As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MNUCLEARALL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents MNUPLAY As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MNUSTOP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MNU1002 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MNU1003 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NextButton As PinkieControls.ButtonXP
    Friend WithEvents PreviousButton As PinkieControls.ButtonXP
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents قنواتأخباريةToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MNU2006 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MNU2007 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MNU2008 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MNU2009 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents شبكاتتليقزيونيةToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MNU2010 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MNU2011 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MNU2012 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MNU2013 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator32 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar

End Class
