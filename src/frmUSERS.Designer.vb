<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUSERS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUSERS))
        Me.TEXTBOX10 = New System.Windows.Forms.CheckBox
        Me.TEXTBOX9 = New System.Windows.Forms.CheckBox
        Me.TEXTBOX8 = New System.Windows.Forms.CheckBox
        Me.TEXTBOX7 = New System.Windows.Forms.CheckBox
        Me.TEXTBOX6 = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TEXTBOX1 = New System.Windows.Forms.TextBox
        Me.TEXTBOX5 = New System.Windows.Forms.CheckBox
        Me.TEXTBOX4 = New System.Windows.Forms.TextBox
        Me.TEXTBOX3 = New System.Windows.Forms.TextBox
        Me.TEXTBOX2 = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TEXTBOX16 = New System.Windows.Forms.CheckBox
        Me.TEXTBOX15 = New System.Windows.Forms.CheckBox
        Me.TEXTBOX14 = New System.Windows.Forms.CheckBox
        Me.TEXTBOX13 = New System.Windows.Forms.CheckBox
        Me.TEXTBOX12 = New System.Windows.Forms.CheckBox
        Me.TEXTBOX11 = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.NEXTBUTTON = New PinkieControls.ButtonXP
        Me.LASTBUTTON = New PinkieControls.ButtonXP
        Me.PREVIOUSBUTTON = New PinkieControls.ButtonXP
        Me.FIRSTBUTTON = New PinkieControls.ButtonXP
        Me.RECORDSLABEL = New System.Windows.Forms.Label
        Me.DELETEBUTTON = New PinkieControls.ButtonXP
        Me.BUTTONCANCEL = New PinkieControls.ButtonXP
        Me.SAVEBUTTON = New PinkieControls.ButtonXP
        Me.EDITBUTTON = New PinkieControls.ButtonXP
        Me.ADDBUTTON = New PinkieControls.ButtonXP
        Me.ButtonSELALL = New PinkieControls.ButtonXP
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TEXTBOX10
        '
        Me.TEXTBOX10.AutoSize = True
        Me.TEXTBOX10.ForeColor = System.Drawing.Color.White
        Me.TEXTBOX10.Location = New System.Drawing.Point(11, 79)
        Me.TEXTBOX10.Name = "TEXTBOX10"
        Me.TEXTBOX10.Size = New System.Drawing.Size(71, 23)
        Me.TEXTBOX10.TabIndex = 9
        Me.TEXTBOX10.Text = "زر حذف"
        '
        'TEXTBOX9
        '
        Me.TEXTBOX9.AutoSize = True
        Me.TEXTBOX9.ForeColor = System.Drawing.Color.White
        Me.TEXTBOX9.Location = New System.Drawing.Point(10, 52)
        Me.TEXTBOX9.Name = "TEXTBOX9"
        Me.TEXTBOX9.Size = New System.Drawing.Size(72, 23)
        Me.TEXTBOX9.TabIndex = 8
        Me.TEXTBOX9.Text = "زر تعديل"
        '
        'TEXTBOX8
        '
        Me.TEXTBOX8.AutoSize = True
        Me.TEXTBOX8.ForeColor = System.Drawing.Color.White
        Me.TEXTBOX8.Location = New System.Drawing.Point(15, 25)
        Me.TEXTBOX8.Name = "TEXTBOX8"
        Me.TEXTBOX8.Size = New System.Drawing.Size(67, 23)
        Me.TEXTBOX8.TabIndex = 7
        Me.TEXTBOX8.Text = "زر حفظ"
        '
        'TEXTBOX7
        '
        Me.TEXTBOX7.AutoSize = True
        Me.TEXTBOX7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TEXTBOX7.ForeColor = System.Drawing.Color.White
        Me.TEXTBOX7.Location = New System.Drawing.Point(321, 79)
        Me.TEXTBOX7.Name = "TEXTBOX7"
        Me.TEXTBOX7.Size = New System.Drawing.Size(91, 23)
        Me.TEXTBOX7.TabIndex = 6
        Me.TEXTBOX7.Text = "قائمة البنوك"
        Me.TEXTBOX7.UseVisualStyleBackColor = False
        '
        'TEXTBOX6
        '
        Me.TEXTBOX6.AutoSize = True
        Me.TEXTBOX6.ForeColor = System.Drawing.Color.White
        Me.TEXTBOX6.Location = New System.Drawing.Point(315, 52)
        Me.TEXTBOX6.Name = "TEXTBOX6"
        Me.TEXTBOX6.Size = New System.Drawing.Size(97, 23)
        Me.TEXTBOX6.TabIndex = 5
        Me.TEXTBOX6.Text = "قائمة العملاء"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(339, 97)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 19)
        Me.Label4.TabIndex = 337
        Me.Label4.Text = "تأكيد كلمة المرور"
        '
        'TEXTBOX1
        '
        Me.TEXTBOX1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TEXTBOX1.Location = New System.Drawing.Point(22, 16)
        Me.TEXTBOX1.Name = "TEXTBOX1"
        Me.TEXTBOX1.Size = New System.Drawing.Size(295, 26)
        Me.TEXTBOX1.TabIndex = 0
        Me.TEXTBOX1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TEXTBOX5
        '
        Me.TEXTBOX5.AutoSize = True
        Me.TEXTBOX5.ForeColor = System.Drawing.Color.White
        Me.TEXTBOX5.Location = New System.Drawing.Point(330, 25)
        Me.TEXTBOX5.Name = "TEXTBOX5"
        Me.TEXTBOX5.Size = New System.Drawing.Size(82, 23)
        Me.TEXTBOX5.TabIndex = 4
        Me.TEXTBOX5.Text = "قائمة ملف"
        '
        'TEXTBOX4
        '
        Me.TEXTBOX4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TEXTBOX4.Location = New System.Drawing.Point(22, 94)
        Me.TEXTBOX4.Name = "TEXTBOX4"
        Me.TEXTBOX4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TEXTBOX4.Size = New System.Drawing.Size(295, 26)
        Me.TEXTBOX4.TabIndex = 3
        Me.TEXTBOX4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TEXTBOX3
        '
        Me.TEXTBOX3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TEXTBOX3.Location = New System.Drawing.Point(22, 68)
        Me.TEXTBOX3.Name = "TEXTBOX3"
        Me.TEXTBOX3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TEXTBOX3.Size = New System.Drawing.Size(295, 26)
        Me.TEXTBOX3.TabIndex = 2
        Me.TEXTBOX3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TEXTBOX2
        '
        Me.TEXTBOX2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TEXTBOX2.Location = New System.Drawing.Point(22, 42)
        Me.TEXTBOX2.Name = "TEXTBOX2"
        Me.TEXTBOX2.Size = New System.Drawing.Size(295, 26)
        Me.TEXTBOX2.TabIndex = 1
        Me.TEXTBOX2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.TEXTBOX16)
        Me.GroupBox1.Controls.Add(Me.TEXTBOX15)
        Me.GroupBox1.Controls.Add(Me.TEXTBOX14)
        Me.GroupBox1.Controls.Add(Me.TEXTBOX13)
        Me.GroupBox1.Controls.Add(Me.TEXTBOX12)
        Me.GroupBox1.Controls.Add(Me.TEXTBOX11)
        Me.GroupBox1.Controls.Add(Me.TEXTBOX10)
        Me.GroupBox1.Controls.Add(Me.TEXTBOX9)
        Me.GroupBox1.Controls.Add(Me.TEXTBOX8)
        Me.GroupBox1.Controls.Add(Me.TEXTBOX7)
        Me.GroupBox1.Controls.Add(Me.TEXTBOX6)
        Me.GroupBox1.Controls.Add(Me.TEXTBOX5)
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(22, 129)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(438, 136)
        Me.GroupBox1.TabIndex = 326
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "تحديد صلاحية المستخدمين"
        '
        'TEXTBOX16
        '
        Me.TEXTBOX16.AutoSize = True
        Me.TEXTBOX16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TEXTBOX16.ForeColor = System.Drawing.Color.White
        Me.TEXTBOX16.Location = New System.Drawing.Point(4, 106)
        Me.TEXTBOX16.Name = "TEXTBOX16"
        Me.TEXTBOX16.Size = New System.Drawing.Size(78, 23)
        Me.TEXTBOX16.TabIndex = 15
        Me.TEXTBOX16.Text = "زر طباعة"
        Me.TEXTBOX16.UseVisualStyleBackColor = False
        '
        'TEXTBOX15
        '
        Me.TEXTBOX15.AutoSize = True
        Me.TEXTBOX15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TEXTBOX15.ForeColor = System.Drawing.Color.White
        Me.TEXTBOX15.Location = New System.Drawing.Point(171, 106)
        Me.TEXTBOX15.Name = "TEXTBOX15"
        Me.TEXTBOX15.Size = New System.Drawing.Size(100, 23)
        Me.TEXTBOX15.TabIndex = 14
        Me.TEXTBOX15.Text = "قائمة الانترنت"
        Me.TEXTBOX15.UseVisualStyleBackColor = False
        '
        'TEXTBOX14
        '
        Me.TEXTBOX14.AutoSize = True
        Me.TEXTBOX14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TEXTBOX14.ForeColor = System.Drawing.Color.White
        Me.TEXTBOX14.Location = New System.Drawing.Point(164, 79)
        Me.TEXTBOX14.Name = "TEXTBOX14"
        Me.TEXTBOX14.Size = New System.Drawing.Size(107, 23)
        Me.TEXTBOX14.TabIndex = 13
        Me.TEXTBOX14.Text = "قائمة الموظفين"
        Me.TEXTBOX14.UseVisualStyleBackColor = False
        '
        'TEXTBOX13
        '
        Me.TEXTBOX13.AutoSize = True
        Me.TEXTBOX13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TEXTBOX13.ForeColor = System.Drawing.Color.White
        Me.TEXTBOX13.Location = New System.Drawing.Point(133, 52)
        Me.TEXTBOX13.Name = "TEXTBOX13"
        Me.TEXTBOX13.Size = New System.Drawing.Size(138, 23)
        Me.TEXTBOX13.TabIndex = 12
        Me.TEXTBOX13.Text = "قائمة سيكول وأكسس"
        Me.TEXTBOX13.UseVisualStyleBackColor = False
        '
        'TEXTBOX12
        '
        Me.TEXTBOX12.AutoSize = True
        Me.TEXTBOX12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TEXTBOX12.ForeColor = System.Drawing.Color.White
        Me.TEXTBOX12.Location = New System.Drawing.Point(110, 25)
        Me.TEXTBOX12.Name = "TEXTBOX12"
        Me.TEXTBOX12.Size = New System.Drawing.Size(161, 23)
        Me.TEXTBOX12.TabIndex = 11
        Me.TEXTBOX12.Text = "قائمة الارشيف الالكترونى"
        Me.TEXTBOX12.UseVisualStyleBackColor = False
        '
        'TEXTBOX11
        '
        Me.TEXTBOX11.AutoSize = True
        Me.TEXTBOX11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TEXTBOX11.ForeColor = System.Drawing.Color.White
        Me.TEXTBOX11.Location = New System.Drawing.Point(319, 106)
        Me.TEXTBOX11.Name = "TEXTBOX11"
        Me.TEXTBOX11.Size = New System.Drawing.Size(93, 23)
        Me.TEXTBOX11.TabIndex = 10
        Me.TEXTBOX11.Text = "قائمة اادوات"
        Me.TEXTBOX11.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(366, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 19)
        Me.Label3.TabIndex = 329
        Me.Label3.Text = "كلمة المرور"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(357, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 19)
        Me.Label2.TabIndex = 328
        Me.Label2.Text = "اسم المستخدم"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(391, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 19)
        Me.Label1.TabIndex = 327
        Me.Label1.Text = "مسلسل"
        '
        'NEXTBUTTON
        '
        Me.NEXTBUTTON.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NEXTBUTTON.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NEXTBUTTON.DefaultScheme = True
        Me.NEXTBUTTON.DialogResult = System.Windows.Forms.DialogResult.None
        Me.NEXTBUTTON.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.NEXTBUTTON.Hint = ""
        Me.NEXTBUTTON.Location = New System.Drawing.Point(55, 280)
        Me.NEXTBUTTON.Name = "NEXTBUTTON"
        Me.NEXTBUTTON.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.NEXTBUTTON.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.NEXTBUTTON.Size = New System.Drawing.Size(33, 32)
        Me.NEXTBUTTON.TabIndex = 424
        Me.NEXTBUTTON.Text = "<"
        '
        'LASTBUTTON
        '
        Me.LASTBUTTON.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LASTBUTTON.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LASTBUTTON.DefaultScheme = True
        Me.LASTBUTTON.DialogResult = System.Windows.Forms.DialogResult.None
        Me.LASTBUTTON.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LASTBUTTON.Hint = ""
        Me.LASTBUTTON.Location = New System.Drawing.Point(22, 280)
        Me.LASTBUTTON.Name = "LASTBUTTON"
        Me.LASTBUTTON.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LASTBUTTON.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.LASTBUTTON.Size = New System.Drawing.Size(33, 32)
        Me.LASTBUTTON.TabIndex = 423
        Me.LASTBUTTON.Text = "| <"
        '
        'PREVIOUSBUTTON
        '
        Me.PREVIOUSBUTTON.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PREVIOUSBUTTON.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PREVIOUSBUTTON.DefaultScheme = True
        Me.PREVIOUSBUTTON.DialogResult = System.Windows.Forms.DialogResult.None
        Me.PREVIOUSBUTTON.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.PREVIOUSBUTTON.Hint = ""
        Me.PREVIOUSBUTTON.Location = New System.Drawing.Point(312, 280)
        Me.PREVIOUSBUTTON.Name = "PREVIOUSBUTTON"
        Me.PREVIOUSBUTTON.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.PREVIOUSBUTTON.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.PREVIOUSBUTTON.Size = New System.Drawing.Size(33, 32)
        Me.PREVIOUSBUTTON.TabIndex = 422
        Me.PREVIOUSBUTTON.Text = "> "
        '
        'FIRSTBUTTON
        '
        Me.FIRSTBUTTON.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FIRSTBUTTON.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FIRSTBUTTON.DefaultScheme = True
        Me.FIRSTBUTTON.DialogResult = System.Windows.Forms.DialogResult.None
        Me.FIRSTBUTTON.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FIRSTBUTTON.Hint = ""
        Me.FIRSTBUTTON.Location = New System.Drawing.Point(345, 280)
        Me.FIRSTBUTTON.Name = "FIRSTBUTTON"
        Me.FIRSTBUTTON.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.FIRSTBUTTON.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.FIRSTBUTTON.Size = New System.Drawing.Size(33, 32)
        Me.FIRSTBUTTON.TabIndex = 421
        Me.FIRSTBUTTON.Text = "> |"
        '
        'RECORDSLABEL
        '
        Me.RECORDSLABEL.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RECORDSLABEL.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.RECORDSLABEL.ForeColor = System.Drawing.Color.White
        Me.RECORDSLABEL.Location = New System.Drawing.Point(87, 280)
        Me.RECORDSLABEL.Name = "RECORDSLABEL"
        Me.RECORDSLABEL.Size = New System.Drawing.Size(220, 32)
        Me.RECORDSLABEL.TabIndex = 420
        Me.RECORDSLABEL.Text = "عدد السجلات"
        Me.RECORDSLABEL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DELETEBUTTON
        '
        Me.DELETEBUTTON.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DELETEBUTTON.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DELETEBUTTON.DefaultScheme = True
        Me.DELETEBUTTON.DialogResult = System.Windows.Forms.DialogResult.None
        Me.DELETEBUTTON.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.DELETEBUTTON.Hint = ""
        Me.DELETEBUTTON.Location = New System.Drawing.Point(23, 315)
        Me.DELETEBUTTON.Name = "DELETEBUTTON"
        Me.DELETEBUTTON.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DELETEBUTTON.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.DELETEBUTTON.Size = New System.Drawing.Size(71, 32)
        Me.DELETEBUTTON.TabIndex = 429
        Me.DELETEBUTTON.Text = "حذف"
        '
        'BUTTONCANCEL
        '
        Me.BUTTONCANCEL.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BUTTONCANCEL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BUTTONCANCEL.DefaultScheme = True
        Me.BUTTONCANCEL.DialogResult = System.Windows.Forms.DialogResult.None
        Me.BUTTONCANCEL.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BUTTONCANCEL.Hint = ""
        Me.BUTTONCANCEL.Location = New System.Drawing.Point(94, 315)
        Me.BUTTONCANCEL.Name = "BUTTONCANCEL"
        Me.BUTTONCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.BUTTONCANCEL.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.BUTTONCANCEL.Size = New System.Drawing.Size(71, 32)
        Me.BUTTONCANCEL.TabIndex = 428
        Me.BUTTONCANCEL.Text = "الغاء"
        '
        'SAVEBUTTON
        '
        Me.SAVEBUTTON.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SAVEBUTTON.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SAVEBUTTON.DefaultScheme = True
        Me.SAVEBUTTON.DialogResult = System.Windows.Forms.DialogResult.None
        Me.SAVEBUTTON.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.SAVEBUTTON.Hint = ""
        Me.SAVEBUTTON.Location = New System.Drawing.Point(236, 315)
        Me.SAVEBUTTON.Name = "SAVEBUTTON"
        Me.SAVEBUTTON.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SAVEBUTTON.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.SAVEBUTTON.Size = New System.Drawing.Size(71, 32)
        Me.SAVEBUTTON.TabIndex = 427
        Me.SAVEBUTTON.Text = "حفظ"
        '
        'EDITBUTTON
        '
        Me.EDITBUTTON.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.EDITBUTTON.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EDITBUTTON.DefaultScheme = True
        Me.EDITBUTTON.DialogResult = System.Windows.Forms.DialogResult.None
        Me.EDITBUTTON.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.EDITBUTTON.Hint = ""
        Me.EDITBUTTON.Location = New System.Drawing.Point(165, 315)
        Me.EDITBUTTON.Name = "EDITBUTTON"
        Me.EDITBUTTON.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.EDITBUTTON.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.EDITBUTTON.Size = New System.Drawing.Size(71, 32)
        Me.EDITBUTTON.TabIndex = 426
        Me.EDITBUTTON.Text = "تعديل"
        '
        'ADDBUTTON
        '
        Me.ADDBUTTON.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ADDBUTTON.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ADDBUTTON.DefaultScheme = True
        Me.ADDBUTTON.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ADDBUTTON.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ADDBUTTON.Hint = ""
        Me.ADDBUTTON.Location = New System.Drawing.Point(307, 315)
        Me.ADDBUTTON.Name = "ADDBUTTON"
        Me.ADDBUTTON.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ADDBUTTON.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.ADDBUTTON.Size = New System.Drawing.Size(71, 32)
        Me.ADDBUTTON.TabIndex = 425
        Me.ADDBUTTON.Text = "اضافة"
        '
        'ButtonSELALL
        '
        Me.ButtonSELALL.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonSELALL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSELALL.DefaultScheme = True
        Me.ButtonSELALL.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonSELALL.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonSELALL.Hint = ""
        Me.ButtonSELALL.Location = New System.Drawing.Point(378, 280)
        Me.ButtonSELALL.Name = "ButtonSELALL"
        Me.ButtonSELALL.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonSELALL.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.ButtonSELALL.Size = New System.Drawing.Size(82, 67)
        Me.ButtonSELALL.TabIndex = 430
        Me.ButtonSELALL.Text = "تحديد الكل"
        '
        'frmUSERS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(472, 370)
        Me.Controls.Add(Me.ButtonSELALL)
        Me.Controls.Add(Me.DELETEBUTTON)
        Me.Controls.Add(Me.BUTTONCANCEL)
        Me.Controls.Add(Me.SAVEBUTTON)
        Me.Controls.Add(Me.EDITBUTTON)
        Me.Controls.Add(Me.ADDBUTTON)
        Me.Controls.Add(Me.NEXTBUTTON)
        Me.Controls.Add(Me.LASTBUTTON)
        Me.Controls.Add(Me.PREVIOUSBUTTON)
        Me.Controls.Add(Me.FIRSTBUTTON)
        Me.Controls.Add(Me.RECORDSLABEL)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TEXTBOX1)
        Me.Controls.Add(Me.TEXTBOX4)
        Me.Controls.Add(Me.TEXTBOX3)
        Me.Controls.Add(Me.TEXTBOX2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.MaximizeBox = False
        Me.Name = "frmUSERS"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "صلاحية المستخدمين "
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TEXTBOX10 As System.Windows.Forms.CheckBox
    Friend WithEvents TEXTBOX9 As System.Windows.Forms.CheckBox
    Friend WithEvents TEXTBOX8 As System.Windows.Forms.CheckBox
    Friend WithEvents TEXTBOX7 As System.Windows.Forms.CheckBox
    Friend WithEvents TEXTBOX6 As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TEXTBOX1 As System.Windows.Forms.TextBox
    Friend WithEvents TEXTBOX5 As System.Windows.Forms.CheckBox
    Friend WithEvents TEXTBOX4 As System.Windows.Forms.TextBox
    Friend WithEvents TEXTBOX3 As System.Windows.Forms.TextBox
    Friend WithEvents TEXTBOX2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NEXTBUTTON As PinkieControls.ButtonXP
    Friend WithEvents LASTBUTTON As PinkieControls.ButtonXP
    Friend WithEvents PREVIOUSBUTTON As PinkieControls.ButtonXP
    Friend WithEvents FIRSTBUTTON As PinkieControls.ButtonXP
    Friend WithEvents RECORDSLABEL As System.Windows.Forms.Label
    Friend WithEvents DELETEBUTTON As PinkieControls.ButtonXP
    Friend WithEvents BUTTONCANCEL As PinkieControls.ButtonXP
    Friend WithEvents SAVEBUTTON As PinkieControls.ButtonXP
    Friend WithEvents EDITBUTTON As PinkieControls.ButtonXP
    Friend WithEvents ADDBUTTON As PinkieControls.ButtonXP
    Friend WithEvents TEXTBOX16 As System.Windows.Forms.CheckBox
    Friend WithEvents TEXTBOX15 As System.Windows.Forms.CheckBox
    Friend WithEvents TEXTBOX14 As System.Windows.Forms.CheckBox
    Friend WithEvents TEXTBOX13 As System.Windows.Forms.CheckBox
    Friend WithEvents TEXTBOX12 As System.Windows.Forms.CheckBox
    Friend WithEvents TEXTBOX11 As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonSELALL As PinkieControls.ButtonXP
End Class
