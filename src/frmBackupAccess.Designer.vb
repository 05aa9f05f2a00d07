<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBackupAccess
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBackupAccess))
        Me.ButtonCOMPACT = New PinkieControls.ButtonXP
        Me.ButtonRESTORE = New PinkieControls.ButtonXP
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ButtonBACKUP = New PinkieControls.ButtonXP
        Me.BUTTON2 = New PinkieControls.ButtonXP
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Button1 = New PinkieControls.ButtonXP
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ButtonXP5 = New PinkieControls.ButtonXP
        Me.ButtonXP4 = New PinkieControls.ButtonXP
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.ButtonXP3 = New PinkieControls.ButtonXP
        Me.Label5 = New System.Windows.Forms.Label
        Me.ButtonXP2 = New PinkieControls.ButtonXP
        Me.ButtonXP1 = New PinkieControls.ButtonXP
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.ButtonXP6 = New PinkieControls.ButtonXP
        Me.ButtonXP7 = New PinkieControls.ButtonXP
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.ButtonXP8 = New PinkieControls.ButtonXP
        Me.ButtonXP9 = New PinkieControls.ButtonXP
        Me.ButtonXP10 = New PinkieControls.ButtonXP
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ButtonXP11 = New PinkieControls.ButtonXP
        Me.ButtonXP12 = New PinkieControls.ButtonXP
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.ButtonXP13 = New PinkieControls.ButtonXP
        Me.Label8 = New System.Windows.Forms.Label
        Me.ButtonXP14 = New PinkieControls.ButtonXP
        Me.ButtonXP15 = New PinkieControls.ButtonXP
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonCOMPACT
        '
        Me.ButtonCOMPACT.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonCOMPACT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonCOMPACT.DefaultScheme = True
        Me.ButtonCOMPACT.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonCOMPACT.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonCOMPACT.Hint = ""
        Me.ButtonCOMPACT.Location = New System.Drawing.Point(250, 192)
        Me.ButtonCOMPACT.Name = "ButtonCOMPACT"
        Me.ButtonCOMPACT.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonCOMPACT.Scheme = PinkieControls.ButtonXP.Schemes.ExtremeBlue
        Me.ButtonCOMPACT.Size = New System.Drawing.Size(199, 32)
        Me.ButtonCOMPACT.TabIndex = 536
        Me.ButtonCOMPACT.Text = "ضغط قاعدة البيانات"
        '
        'ButtonRESTORE
        '
        Me.ButtonRESTORE.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonRESTORE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonRESTORE.DefaultScheme = True
        Me.ButtonRESTORE.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonRESTORE.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonRESTORE.Hint = ""
        Me.ButtonRESTORE.Location = New System.Drawing.Point(455, 192)
        Me.ButtonRESTORE.Name = "ButtonRESTORE"
        Me.ButtonRESTORE.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonRESTORE.Scheme = PinkieControls.ButtonXP.Schemes.ExtremeBlue
        Me.ButtonRESTORE.Size = New System.Drawing.Size(148, 32)
        Me.ButtonRESTORE.TabIndex = 537
        Me.ButtonRESTORE.Text = "استعادة قاعدة البيانات"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.ForeColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Location = New System.Drawing.Point(45, 76)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(230, 23)
        Me.CheckBox1.TabIndex = 534
        Me.CheckBox1.Text = "اجعل البرنامج يسمى النسخة الاحتياطية"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.ForeColor = System.Drawing.Color.Gold
        Me.ProgressBar1.Location = New System.Drawing.Point(45, 164)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(558, 22)
        Me.ProgressBar1.TabIndex = 533
        Me.ProgressBar1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(85, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(133, 19)
        Me.Label2.TabIndex = 532
        Me.Label2.Text = "مسار النسخة الاحتياطية"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(85, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(111, 19)
        Me.Label1.TabIndex = 531
        Me.Label1.Text = "مسار قاعدة البيانات"
        '
        'ButtonBACKUP
        '
        Me.ButtonBACKUP.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonBACKUP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonBACKUP.DefaultScheme = True
        Me.ButtonBACKUP.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonBACKUP.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonBACKUP.Hint = ""
        Me.ButtonBACKUP.Location = New System.Drawing.Point(45, 192)
        Me.ButtonBACKUP.Name = "ButtonBACKUP"
        Me.ButtonBACKUP.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonBACKUP.Scheme = PinkieControls.ButtonXP.Schemes.ExtremeBlue
        Me.ButtonBACKUP.Size = New System.Drawing.Size(199, 32)
        Me.ButtonBACKUP.TabIndex = 530
        Me.ButtonBACKUP.Text = " نسخة احتياطية لقاعدة بيانات"
        '
        'BUTTON2
        '
        Me.BUTTON2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BUTTON2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BUTTON2.DefaultScheme = True
        Me.BUTTON2.DialogResult = System.Windows.Forms.DialogResult.None
        Me.BUTTON2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BUTTON2.Hint = ""
        Me.BUTTON2.Location = New System.Drawing.Point(45, 105)
        Me.BUTTON2.Name = "BUTTON2"
        Me.BUTTON2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.BUTTON2.Scheme = PinkieControls.ButtonXP.Schemes.ExtremeBlue
        Me.BUTTON2.Size = New System.Drawing.Size(40, 26)
        Me.BUTTON2.TabIndex = 529
        Me.BUTTON2.Text = "..."
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(45, 135)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox2.Size = New System.Drawing.Size(558, 22)
        Me.TextBox2.TabIndex = 528
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.DefaultScheme = True
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.None
        Me.Button1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Button1.Hint = ""
        Me.Button1.Location = New System.Drawing.Point(45, 8)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Button1.Scheme = PinkieControls.ButtonXP.Schemes.ExtremeBlue
        Me.Button1.Size = New System.Drawing.Size(40, 26)
        Me.Button1.TabIndex = 538
        Me.Button1.Text = "..."
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(45, 38)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox1.Size = New System.Drawing.Size(558, 22)
        Me.TextBox1.TabIndex = 539
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ButtonXP5)
        Me.GroupBox1.Controls.Add(Me.ButtonXP4)
        Me.GroupBox1.Controls.Add(Me.TextBox5)
        Me.GroupBox1.Controls.Add(Me.ButtonXP3)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.ButtonXP2)
        Me.GroupBox1.Controls.Add(Me.ButtonXP1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TextBox4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(45, 239)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(558, 203)
        Me.GroupBox1.TabIndex = 540
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "تغيير كلمة السر لقاعدة البيانات"
        '
        'ButtonXP5
        '
        Me.ButtonXP5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.ButtonXP5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonXP5.DefaultScheme = True
        Me.ButtonXP5.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonXP5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonXP5.Hint = ""
        Me.ButtonXP5.Location = New System.Drawing.Point(290, 140)
        Me.ButtonXP5.Name = "ButtonXP5"
        Me.ButtonXP5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonXP5.Scheme = PinkieControls.ButtonXP.Schemes.ExtremeBlue
        Me.ButtonXP5.Size = New System.Drawing.Size(130, 32)
        Me.ButtonXP5.TabIndex = 552
        Me.ButtonXP5.Text = "انشاء كلمة سر"
        '
        'ButtonXP4
        '
        Me.ButtonXP4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.ButtonXP4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonXP4.DefaultScheme = True
        Me.ButtonXP4.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonXP4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonXP4.Hint = ""
        Me.ButtonXP4.Location = New System.Drawing.Point(21, 12)
        Me.ButtonXP4.Name = "ButtonXP4"
        Me.ButtonXP4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonXP4.Scheme = PinkieControls.ButtonXP.Schemes.ExtremeBlue
        Me.ButtonXP4.Size = New System.Drawing.Size(40, 26)
        Me.ButtonXP4.TabIndex = 541
        Me.ButtonXP4.Text = "..."
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(21, 42)
        Me.TextBox5.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox5.Size = New System.Drawing.Size(505, 22)
        Me.TextBox5.TabIndex = 551
        '
        'ButtonXP3
        '
        Me.ButtonXP3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.ButtonXP3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonXP3.DefaultScheme = True
        Me.ButtonXP3.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonXP3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonXP3.Hint = ""
        Me.ButtonXP3.Location = New System.Drawing.Point(-11, 77)
        Me.ButtonXP3.Name = "ButtonXP3"
        Me.ButtonXP3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonXP3.Scheme = PinkieControls.ButtonXP.Schemes.ExtremeBlue
        Me.ButtonXP3.Size = New System.Drawing.Size(10, 26)
        Me.ButtonXP3.TabIndex = 550
        Me.ButtonXP3.Text = "..."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(65, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(111, 19)
        Me.Label5.TabIndex = 549
        Me.Label5.Text = "مسار قاعدة البيانات"
        '
        'ButtonXP2
        '
        Me.ButtonXP2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.ButtonXP2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonXP2.DefaultScheme = True
        Me.ButtonXP2.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonXP2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonXP2.Hint = ""
        Me.ButtonXP2.Location = New System.Drawing.Point(18, 140)
        Me.ButtonXP2.Name = "ButtonXP2"
        Me.ButtonXP2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonXP2.Scheme = PinkieControls.ButtonXP.Schemes.ExtremeBlue
        Me.ButtonXP2.Size = New System.Drawing.Size(136, 32)
        Me.ButtonXP2.TabIndex = 545
        Me.ButtonXP2.Text = "مسح كلمة السر"
        '
        'ButtonXP1
        '
        Me.ButtonXP1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.ButtonXP1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonXP1.DefaultScheme = True
        Me.ButtonXP1.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonXP1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonXP1.Hint = ""
        Me.ButtonXP1.Location = New System.Drawing.Point(154, 140)
        Me.ButtonXP1.Name = "ButtonXP1"
        Me.ButtonXP1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonXP1.Scheme = PinkieControls.ButtonXP.Schemes.ExtremeBlue
        Me.ButtonXP1.Size = New System.Drawing.Size(136, 32)
        Me.ButtonXP1.TabIndex = 544
        Me.ButtonXP1.Text = "تغيير كلمة السر"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(428, 114)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(101, 19)
        Me.Label4.TabIndex = 543
        Me.Label4.Text = "كلمة السر الجديدة"
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(21, 111)
        Me.TextBox4.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox4.Size = New System.Drawing.Size(399, 22)
        Me.TextBox4.TabIndex = 542
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(428, 82)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 19)
        Me.Label3.TabIndex = 541
        Me.Label3.Text = "كلمة السر القديمة"
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(21, 81)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox3.Size = New System.Drawing.Size(399, 22)
        Me.TextBox3.TabIndex = 540
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.ForeColor = System.Drawing.Color.Black
        Me.TextBox6.Location = New System.Drawing.Point(45, 135)
        Me.TextBox6.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox6.Size = New System.Drawing.Size(558, 22)
        Me.TextBox6.TabIndex = 2
        '
        'ButtonXP6
        '
        Me.ButtonXP6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonXP6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonXP6.DefaultScheme = True
        Me.ButtonXP6.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonXP6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonXP6.Hint = ""
        Me.ButtonXP6.Location = New System.Drawing.Point(45, 105)
        Me.ButtonXP6.Name = "ButtonXP6"
        Me.ButtonXP6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonXP6.Scheme = PinkieControls.ButtonXP.Schemes.ExtremeBlue
        Me.ButtonXP6.Size = New System.Drawing.Size(40, 26)
        Me.ButtonXP6.TabIndex = 529
        Me.ButtonXP6.Text = "..."
        '
        'ButtonXP7
        '
        Me.ButtonXP7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonXP7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonXP7.DefaultScheme = True
        Me.ButtonXP7.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonXP7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonXP7.Hint = ""
        Me.ButtonXP7.Location = New System.Drawing.Point(45, 192)
        Me.ButtonXP7.Name = "ButtonXP7"
        Me.ButtonXP7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonXP7.Scheme = PinkieControls.ButtonXP.Schemes.ExtremeBlue
        Me.ButtonXP7.Size = New System.Drawing.Size(199, 32)
        Me.ButtonXP7.TabIndex = 530
        Me.ButtonXP7.Text = " نسخة احتياطية لقاعدة بيانات"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(85, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(111, 19)
        Me.Label6.TabIndex = 531
        Me.Label6.Text = "مسار قاعدة البيانات"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(85, 112)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(133, 19)
        Me.Label7.TabIndex = 532
        Me.Label7.Text = "مسار النسخة الاحتياطية"
        '
        'ProgressBar2
        '
        Me.ProgressBar2.ForeColor = System.Drawing.Color.Gold
        Me.ProgressBar2.Location = New System.Drawing.Point(45, 164)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(558, 22)
        Me.ProgressBar2.TabIndex = 533
        Me.ProgressBar2.Visible = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.ForeColor = System.Drawing.Color.Transparent
        Me.CheckBox2.Location = New System.Drawing.Point(45, 76)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(230, 23)
        Me.CheckBox2.TabIndex = 534
        Me.CheckBox2.Text = "اجعل البرنامج يسمى النسخة الاحتياطية"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'ButtonXP8
        '
        Me.ButtonXP8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonXP8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonXP8.DefaultScheme = True
        Me.ButtonXP8.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonXP8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonXP8.Hint = ""
        Me.ButtonXP8.Location = New System.Drawing.Point(455, 192)
        Me.ButtonXP8.Name = "ButtonXP8"
        Me.ButtonXP8.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonXP8.Scheme = PinkieControls.ButtonXP.Schemes.ExtremeBlue
        Me.ButtonXP8.Size = New System.Drawing.Size(148, 32)
        Me.ButtonXP8.TabIndex = 537
        Me.ButtonXP8.Text = "استعادة قاعدة البيانات"
        '
        'ButtonXP9
        '
        Me.ButtonXP9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonXP9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonXP9.DefaultScheme = True
        Me.ButtonXP9.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonXP9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonXP9.Hint = ""
        Me.ButtonXP9.Location = New System.Drawing.Point(250, 192)
        Me.ButtonXP9.Name = "ButtonXP9"
        Me.ButtonXP9.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonXP9.Scheme = PinkieControls.ButtonXP.Schemes.ExtremeBlue
        Me.ButtonXP9.Size = New System.Drawing.Size(199, 32)
        Me.ButtonXP9.TabIndex = 536
        Me.ButtonXP9.Text = "ضغط قاعدة البيانات"
        '
        'ButtonXP10
        '
        Me.ButtonXP10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonXP10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonXP10.DefaultScheme = True
        Me.ButtonXP10.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonXP10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonXP10.Hint = ""
        Me.ButtonXP10.Location = New System.Drawing.Point(45, 8)
        Me.ButtonXP10.Name = "ButtonXP10"
        Me.ButtonXP10.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonXP10.Scheme = PinkieControls.ButtonXP.Schemes.ExtremeBlue
        Me.ButtonXP10.Size = New System.Drawing.Size(40, 26)
        Me.ButtonXP10.TabIndex = 538
        Me.ButtonXP10.Text = "..."
        '
        'TextBox7
        '
        Me.TextBox7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.ForeColor = System.Drawing.Color.Black
        Me.TextBox7.Location = New System.Drawing.Point(45, 38)
        Me.TextBox7.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox7.Size = New System.Drawing.Size(558, 22)
        Me.TextBox7.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ButtonXP11)
        Me.GroupBox2.Controls.Add(Me.ButtonXP12)
        Me.GroupBox2.Controls.Add(Me.TextBox8)
        Me.GroupBox2.Controls.Add(Me.ButtonXP13)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.ButtonXP14)
        Me.GroupBox2.Controls.Add(Me.ButtonXP15)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.TextBox9)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.TextBox10)
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(45, 239)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(558, 203)
        Me.GroupBox2.TabIndex = 540
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "تغيير كلمة السر لقاعدة البيانات"
        '
        'ButtonXP11
        '
        Me.ButtonXP11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.ButtonXP11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonXP11.DefaultScheme = True
        Me.ButtonXP11.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonXP11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonXP11.Hint = ""
        Me.ButtonXP11.Location = New System.Drawing.Point(290, 153)
        Me.ButtonXP11.Name = "ButtonXP11"
        Me.ButtonXP11.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonXP11.Scheme = PinkieControls.ButtonXP.Schemes.ExtremeBlue
        Me.ButtonXP11.Size = New System.Drawing.Size(130, 32)
        Me.ButtonXP11.TabIndex = 552
        Me.ButtonXP11.Text = "انشاء كلمة سر"
        '
        'ButtonXP12
        '
        Me.ButtonXP12.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.ButtonXP12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonXP12.DefaultScheme = True
        Me.ButtonXP12.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonXP12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonXP12.Hint = ""
        Me.ButtonXP12.Location = New System.Drawing.Point(21, 25)
        Me.ButtonXP12.Name = "ButtonXP12"
        Me.ButtonXP12.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonXP12.Scheme = PinkieControls.ButtonXP.Schemes.ExtremeBlue
        Me.ButtonXP12.Size = New System.Drawing.Size(40, 26)
        Me.ButtonXP12.TabIndex = 541
        Me.ButtonXP12.Text = "..."
        '
        'TextBox8
        '
        Me.TextBox8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.ForeColor = System.Drawing.Color.Black
        Me.TextBox8.Location = New System.Drawing.Point(21, 55)
        Me.TextBox8.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox8.Size = New System.Drawing.Size(505, 22)
        Me.TextBox8.TabIndex = 3
        '
        'ButtonXP13
        '
        Me.ButtonXP13.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.ButtonXP13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonXP13.DefaultScheme = True
        Me.ButtonXP13.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonXP13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonXP13.Hint = ""
        Me.ButtonXP13.Location = New System.Drawing.Point(-11, 77)
        Me.ButtonXP13.Name = "ButtonXP13"
        Me.ButtonXP13.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonXP13.Scheme = PinkieControls.ButtonXP.Schemes.ExtremeBlue
        Me.ButtonXP13.Size = New System.Drawing.Size(10, 26)
        Me.ButtonXP13.TabIndex = 550
        Me.ButtonXP13.Text = "..."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(65, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(111, 19)
        Me.Label8.TabIndex = 549
        Me.Label8.Text = "مسار قاعدة البيانات"
        '
        'ButtonXP14
        '
        Me.ButtonXP14.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.ButtonXP14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonXP14.DefaultScheme = True
        Me.ButtonXP14.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonXP14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonXP14.Hint = ""
        Me.ButtonXP14.Location = New System.Drawing.Point(18, 153)
        Me.ButtonXP14.Name = "ButtonXP14"
        Me.ButtonXP14.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonXP14.Scheme = PinkieControls.ButtonXP.Schemes.ExtremeBlue
        Me.ButtonXP14.Size = New System.Drawing.Size(136, 32)
        Me.ButtonXP14.TabIndex = 545
        Me.ButtonXP14.Text = "مسح كلمة السر"
        '
        'ButtonXP15
        '
        Me.ButtonXP15.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.ButtonXP15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonXP15.DefaultScheme = True
        Me.ButtonXP15.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonXP15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonXP15.Hint = ""
        Me.ButtonXP15.Location = New System.Drawing.Point(154, 153)
        Me.ButtonXP15.Name = "ButtonXP15"
        Me.ButtonXP15.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonXP15.Scheme = PinkieControls.ButtonXP.Schemes.ExtremeBlue
        Me.ButtonXP15.Size = New System.Drawing.Size(136, 32)
        Me.ButtonXP15.TabIndex = 544
        Me.ButtonXP15.Text = "تغيير كلمة السر"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(428, 127)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(101, 19)
        Me.Label9.TabIndex = 543
        Me.Label9.Text = "كلمة السر الجديدة"
        '
        'TextBox9
        '
        Me.TextBox9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.ForeColor = System.Drawing.Color.Black
        Me.TextBox9.Location = New System.Drawing.Point(21, 124)
        Me.TextBox9.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox9.Size = New System.Drawing.Size(399, 22)
        Me.TextBox9.TabIndex = 5
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(428, 95)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(102, 19)
        Me.Label10.TabIndex = 541
        Me.Label10.Text = "كلمة السر القديمة"
        '
        'TextBox10
        '
        Me.TextBox10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.ForeColor = System.Drawing.Color.Black
        Me.TextBox10.Location = New System.Drawing.Point(21, 94)
        Me.TextBox10.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox10.Size = New System.Drawing.Size(399, 22)
        Me.TextBox10.TabIndex = 4
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmBackupAccess
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(645, 478)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ButtonXP10)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.ButtonXP9)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ButtonXP8)
        Me.Controls.Add(Me.ButtonCOMPACT)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.ButtonRESTORE)
        Me.Controls.Add(Me.ProgressBar2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ButtonXP7)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ButtonXP6)
        Me.Controls.Add(Me.ButtonBACKUP)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.BUTTON2)
        Me.Controls.Add(Me.TextBox2)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.MaximizeBox = False
        Me.Name = "frmBackupAccess"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "صيانة قواعد بيانات أكسس"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonCOMPACT As PinkieControls.ButtonXP
    Friend WithEvents ButtonRESTORE As PinkieControls.ButtonXP
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonBACKUP As PinkieControls.ButtonXP
    Friend WithEvents BUTTON2 As PinkieControls.ButtonXP
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As PinkieControls.ButtonXP
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonXP2 As PinkieControls.ButtonXP
    Friend WithEvents ButtonXP1 As PinkieControls.ButtonXP
    Friend WithEvents ButtonXP4 As PinkieControls.ButtonXP
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonXP3 As PinkieControls.ButtonXP
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ButtonXP5 As PinkieControls.ButtonXP
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonXP6 As PinkieControls.ButtonXP
    Friend WithEvents ButtonXP7 As PinkieControls.ButtonXP
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonXP8 As PinkieControls.ButtonXP
    Friend WithEvents ButtonXP9 As PinkieControls.ButtonXP
    Friend WithEvents ButtonXP10 As PinkieControls.ButtonXP
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonXP11 As PinkieControls.ButtonXP
    Friend WithEvents ButtonXP12 As PinkieControls.ButtonXP
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonXP13 As PinkieControls.ButtonXP
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ButtonXP14 As PinkieControls.ButtonXP
    Friend WithEvents ButtonXP15 As PinkieControls.ButtonXP
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
End Class
