<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDelDataTable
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDelDataTable))
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Buttondeltabdatabase = New PinkieControls.ButtonXP()
        Me.Buttondeldatabase = New PinkieControls.ButtonXP()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Buttondeltab = New PinkieControls.ButtonXP()
        Me.Buttondelalltab = New PinkieControls.ButtonXP()
        Me.Buttonrentab = New PinkieControls.ButtonXP()
        Me.Buttondelcolum = New PinkieControls.ButtonXP()
        Me.Buttontypecolm = New PinkieControls.ButtonXP()
        Me.ButtonADDCOL = New PinkieControls.ButtonXP()
        Me.ButtonRENCOLM = New PinkieControls.ButtonXP()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Buttonmoddatabasename = New PinkieControls.ButtonXP()
        Me.ButtonPRIMAR = New PinkieControls.ButtonXP()
        Me.ButtonDELPRIMAR = New PinkieControls.ButtonXP()
        Me.Button2008 = New PinkieControls.ButtonXP()
        Me.Button2005 = New PinkieControls.ButtonXP()
        Me.Button2000 = New PinkieControls.ButtonXP()
        Me.ButtonLOGDATAVASE = New PinkieControls.ButtonXP()
        Me.ButtonXP1 = New PinkieControls.ButtonXP()
        Me.ButtonXP2 = New PinkieControls.ButtonXP()
        Me.ButtonXP3 = New PinkieControls.ButtonXP()
        Me.ButtonXP4 = New PinkieControls.ButtonXP()
        Me.ButtonXP5 = New PinkieControls.ButtonXP()
        Me.ButtonXP6 = New PinkieControls.ButtonXP()
        Me.SuspendLayout()
        '
        'ComboBox3
        '
        Me.ComboBox3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(108, 131)
        Me.ComboBox3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox3.Size = New System.Drawing.Size(324, 24)
        Me.ComboBox3.TabIndex = 581
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(104, 107)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 19)
        Me.Label4.TabIndex = 580
        Me.Label4.Text = "الجداول"
        '
        'Buttondeltabdatabase
        '
        Me.Buttondeltabdatabase.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Buttondeltabdatabase.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Buttondeltabdatabase.DefaultScheme = True
        Me.Buttondeltabdatabase.DialogResult = System.Windows.Forms.DialogResult.None
        Me.Buttondeltabdatabase.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Buttondeltabdatabase.Hint = ""
        Me.Buttondeltabdatabase.Location = New System.Drawing.Point(403, 277)
        Me.Buttondeltabdatabase.Name = "Buttondeltabdatabase"
        Me.Buttondeltabdatabase.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Buttondeltabdatabase.Scheme = CType(2, PinkieControls.ButtonXP.Schemes)
        Me.Buttondeltabdatabase.Size = New System.Drawing.Size(170, 32)
        Me.Buttondeltabdatabase.TabIndex = 579
        Me.Buttondeltabdatabase.Text = "حذف جدول من قاعدة البيانات"
        '
        'Buttondeldatabase
        '
        Me.Buttondeldatabase.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Buttondeldatabase.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Buttondeldatabase.DefaultScheme = True
        Me.Buttondeldatabase.DialogResult = System.Windows.Forms.DialogResult.None
        Me.Buttondeldatabase.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Buttondeldatabase.Hint = ""
        Me.Buttondeldatabase.Location = New System.Drawing.Point(403, 315)
        Me.Buttondeldatabase.Name = "Buttondeldatabase"
        Me.Buttondeldatabase.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Buttondeldatabase.Scheme = CType(2, PinkieControls.ButtonXP.Schemes)
        Me.Buttondeldatabase.Size = New System.Drawing.Size(170, 32)
        Me.Buttondeldatabase.TabIndex = 578
        Me.Buttondeldatabase.Text = "حذف قاعدة بيانات"
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(106, 25)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox1.Size = New System.Drawing.Size(326, 24)
        Me.ComboBox1.TabIndex = 569
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(102, 1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 19)
        Me.Label2.TabIndex = 570
        Me.Label2.Text = "السرفر"
        '
        'ComboBox2
        '
        Me.ComboBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(106, 78)
        Me.ComboBox2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox2.Size = New System.Drawing.Size(326, 24)
        Me.ComboBox2.TabIndex = 567
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(104, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 19)
        Me.Label1.TabIndex = 568
        Me.Label1.Text = "قواعد البيانات"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.ForeColor = System.Drawing.Color.Gold
        Me.ProgressBar1.Location = New System.Drawing.Point(41, 467)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(532, 31)
        Me.ProgressBar1.TabIndex = 585
        Me.ProgressBar1.Visible = False
        '
        'Buttondeltab
        '
        Me.Buttondeltab.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Buttondeltab.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Buttondeltab.DefaultScheme = True
        Me.Buttondeltab.DialogResult = System.Windows.Forms.DialogResult.None
        Me.Buttondeltab.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Buttondeltab.Hint = ""
        Me.Buttondeltab.Location = New System.Drawing.Point(41, 277)
        Me.Buttondeltab.Name = "Buttondeltab"
        Me.Buttondeltab.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Buttondeltab.Scheme = CType(2, PinkieControls.ButtonXP.Schemes)
        Me.Buttondeltab.Size = New System.Drawing.Size(170, 32)
        Me.Buttondeltab.TabIndex = 587
        Me.Buttondeltab.Text = "مسح بيانات جدول"
        '
        'Buttondelalltab
        '
        Me.Buttondelalltab.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Buttondelalltab.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Buttondelalltab.DefaultScheme = True
        Me.Buttondelalltab.DialogResult = System.Windows.Forms.DialogResult.None
        Me.Buttondelalltab.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Buttondelalltab.Hint = ""
        Me.Buttondelalltab.Location = New System.Drawing.Point(222, 277)
        Me.Buttondelalltab.Name = "Buttondelalltab"
        Me.Buttondelalltab.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Buttondelalltab.Scheme = CType(2, PinkieControls.ButtonXP.Schemes)
        Me.Buttondelalltab.Size = New System.Drawing.Size(170, 32)
        Me.Buttondelalltab.TabIndex = 586
        Me.Buttondelalltab.Text = "مسح بيانات كل الجداول"
        '
        'Buttonrentab
        '
        Me.Buttonrentab.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Buttonrentab.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Buttonrentab.DefaultScheme = True
        Me.Buttonrentab.DialogResult = System.Windows.Forms.DialogResult.None
        Me.Buttonrentab.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Buttonrentab.Hint = ""
        Me.Buttonrentab.Location = New System.Drawing.Point(41, 315)
        Me.Buttonrentab.Name = "Buttonrentab"
        Me.Buttonrentab.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Buttonrentab.Scheme = CType(2, PinkieControls.ButtonXP.Schemes)
        Me.Buttonrentab.Size = New System.Drawing.Size(170, 32)
        Me.Buttonrentab.TabIndex = 588
        Me.Buttonrentab.Text = "تغيير اسم الجدول"
        '
        'Buttondelcolum
        '
        Me.Buttondelcolum.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Buttondelcolum.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Buttondelcolum.DefaultScheme = True
        Me.Buttondelcolum.DialogResult = System.Windows.Forms.DialogResult.None
        Me.Buttondelcolum.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Buttondelcolum.Hint = ""
        Me.Buttondelcolum.Location = New System.Drawing.Point(222, 315)
        Me.Buttondelcolum.Name = "Buttondelcolum"
        Me.Buttondelcolum.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Buttondelcolum.Scheme = CType(2, PinkieControls.ButtonXP.Schemes)
        Me.Buttondelcolum.Size = New System.Drawing.Size(170, 32)
        Me.Buttondelcolum.TabIndex = 589
        Me.Buttondelcolum.Text = "حذف حقل"
        '
        'Buttontypecolm
        '
        Me.Buttontypecolm.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Buttontypecolm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Buttontypecolm.DefaultScheme = True
        Me.Buttontypecolm.DialogResult = System.Windows.Forms.DialogResult.None
        Me.Buttontypecolm.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Buttontypecolm.Hint = ""
        Me.Buttontypecolm.Location = New System.Drawing.Point(41, 353)
        Me.Buttontypecolm.Name = "Buttontypecolm"
        Me.Buttontypecolm.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Buttontypecolm.Scheme = CType(2, PinkieControls.ButtonXP.Schemes)
        Me.Buttontypecolm.Size = New System.Drawing.Size(170, 32)
        Me.Buttontypecolm.TabIndex = 590
        Me.Buttontypecolm.Text = "تعديل خصائص حقل"
        '
        'ButtonADDCOL
        '
        Me.ButtonADDCOL.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonADDCOL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonADDCOL.DefaultScheme = True
        Me.ButtonADDCOL.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonADDCOL.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonADDCOL.Hint = ""
        Me.ButtonADDCOL.Location = New System.Drawing.Point(222, 353)
        Me.ButtonADDCOL.Name = "ButtonADDCOL"
        Me.ButtonADDCOL.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonADDCOL.Scheme = CType(2, PinkieControls.ButtonXP.Schemes)
        Me.ButtonADDCOL.Size = New System.Drawing.Size(170, 32)
        Me.ButtonADDCOL.TabIndex = 591
        Me.ButtonADDCOL.Text = "اضافة حقل جديد"
        '
        'ButtonRENCOLM
        '
        Me.ButtonRENCOLM.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonRENCOLM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonRENCOLM.DefaultScheme = True
        Me.ButtonRENCOLM.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonRENCOLM.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonRENCOLM.Hint = ""
        Me.ButtonRENCOLM.Location = New System.Drawing.Point(403, 353)
        Me.ButtonRENCOLM.Name = "ButtonRENCOLM"
        Me.ButtonRENCOLM.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonRENCOLM.Scheme = CType(2, PinkieControls.ButtonXP.Schemes)
        Me.ButtonRENCOLM.Size = New System.Drawing.Size(170, 32)
        Me.ButtonRENCOLM.TabIndex = 592
        Me.ButtonRENCOLM.Text = "تغيير اسم حقل"
        '
        'ComboBox4
        '
        Me.ComboBox4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(108, 184)
        Me.ComboBox4.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox4.Size = New System.Drawing.Size(324, 24)
        Me.ComboBox4.TabIndex = 594
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(104, 160)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 19)
        Me.Label3.TabIndex = 593
        Me.Label3.Text = "الحقول"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(41, 245)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(170, 26)
        Me.TextBox1.TabIndex = 595
        '
        'ComboBox5
        '
        Me.ComboBox5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"", "bigint", "binary(50)", "bit", "char(10)", "datetime", "decimal(18, 0)", "float", "image", "int", "money", "nchar(10)", "ntext", "numeric(18, 0)", "nvarchar(50)", "nvarchar(MAX)", "real", "smalldatetime", "smallint", "smallmoney", "sql_variant", "text", "timestamp", "tinyint", "uniqueidentifier", "varbinary(50)", "varbinary(MAX)", "varchar(50)", "varchar(MAX)", "xml"})
        Me.ComboBox5.Location = New System.Drawing.Point(222, 245)
        Me.ComboBox5.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox5.Size = New System.Drawing.Size(170, 24)
        Me.ComboBox5.TabIndex = 596
        '
        'ComboBox6
        '
        Me.ComboBox6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {"NULL", "NOT NULL"})
        Me.ComboBox6.Location = New System.Drawing.Point(403, 245)
        Me.ComboBox6.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox6.Size = New System.Drawing.Size(170, 24)
        Me.ComboBox6.TabIndex = 597
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(37, 222)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(177, 16)
        Me.Label5.TabIndex = 598
        Me.Label5.Text = "الاسم الجديد للجدول أو الحقل أو القاعدة"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(255, 222)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 19)
        Me.Label6.TabIndex = 599
        Me.Label6.Text = "نوع الحقل"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(399, 222)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(158, 19)
        Me.Label7.TabIndex = 600
        Me.Label7.Text = "الحقل فارغ / يجب  ملئة دائماً"
        '
        'Buttonmoddatabasename
        '
        Me.Buttonmoddatabasename.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Buttonmoddatabasename.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Buttonmoddatabasename.DefaultScheme = True
        Me.Buttonmoddatabasename.DialogResult = System.Windows.Forms.DialogResult.None
        Me.Buttonmoddatabasename.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Buttonmoddatabasename.Hint = ""
        Me.Buttonmoddatabasename.Location = New System.Drawing.Point(41, 391)
        Me.Buttonmoddatabasename.Name = "Buttonmoddatabasename"
        Me.Buttonmoddatabasename.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Buttonmoddatabasename.Scheme = CType(2, PinkieControls.ButtonXP.Schemes)
        Me.Buttonmoddatabasename.Size = New System.Drawing.Size(170, 32)
        Me.Buttonmoddatabasename.TabIndex = 601
        Me.Buttonmoddatabasename.Text = "نغيير اسم القاعدة "
        '
        'ButtonPRIMAR
        '
        Me.ButtonPRIMAR.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonPRIMAR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonPRIMAR.DefaultScheme = True
        Me.ButtonPRIMAR.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonPRIMAR.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonPRIMAR.Hint = ""
        Me.ButtonPRIMAR.Location = New System.Drawing.Point(222, 391)
        Me.ButtonPRIMAR.Name = "ButtonPRIMAR"
        Me.ButtonPRIMAR.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonPRIMAR.Scheme = CType(2, PinkieControls.ButtonXP.Schemes)
        Me.ButtonPRIMAR.Size = New System.Drawing.Size(170, 32)
        Me.ButtonPRIMAR.TabIndex = 602
        Me.ButtonPRIMAR.Text = "مفتاح رئيسى للجدول"
        '
        'ButtonDELPRIMAR
        '
        Me.ButtonDELPRIMAR.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonDELPRIMAR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonDELPRIMAR.DefaultScheme = True
        Me.ButtonDELPRIMAR.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonDELPRIMAR.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonDELPRIMAR.Hint = ""
        Me.ButtonDELPRIMAR.Location = New System.Drawing.Point(403, 391)
        Me.ButtonDELPRIMAR.Name = "ButtonDELPRIMAR"
        Me.ButtonDELPRIMAR.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonDELPRIMAR.Scheme = CType(2, PinkieControls.ButtonXP.Schemes)
        Me.ButtonDELPRIMAR.Size = New System.Drawing.Size(170, 32)
        Me.ButtonDELPRIMAR.TabIndex = 603
        Me.ButtonDELPRIMAR.Text = "الغاء المفتاح الرئيسى"
        '
        'Button2008
        '
        Me.Button2008.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button2008.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2008.DefaultScheme = True
        Me.Button2008.DialogResult = System.Windows.Forms.DialogResult.None
        Me.Button2008.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Button2008.Hint = ""
        Me.Button2008.Location = New System.Drawing.Point(403, 429)
        Me.Button2008.Name = "Button2008"
        Me.Button2008.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Button2008.Scheme = CType(2, PinkieControls.ButtonXP.Schemes)
        Me.Button2008.Size = New System.Drawing.Size(170, 32)
        Me.Button2008.TabIndex = 606
        Me.Button2008.Text = "متوافقة مع سيكول 2008"
        '
        'Button2005
        '
        Me.Button2005.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button2005.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2005.DefaultScheme = True
        Me.Button2005.DialogResult = System.Windows.Forms.DialogResult.None
        Me.Button2005.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Button2005.Hint = ""
        Me.Button2005.Location = New System.Drawing.Point(222, 429)
        Me.Button2005.Name = "Button2005"
        Me.Button2005.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Button2005.Scheme = CType(2, PinkieControls.ButtonXP.Schemes)
        Me.Button2005.Size = New System.Drawing.Size(170, 32)
        Me.Button2005.TabIndex = 605
        Me.Button2005.Text = "متوافقة مع سيكول 2005"
        '
        'Button2000
        '
        Me.Button2000.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button2000.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2000.DefaultScheme = True
        Me.Button2000.DialogResult = System.Windows.Forms.DialogResult.None
        Me.Button2000.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Button2000.Hint = ""
        Me.Button2000.Location = New System.Drawing.Point(41, 429)
        Me.Button2000.Name = "Button2000"
        Me.Button2000.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Button2000.Scheme = CType(2, PinkieControls.ButtonXP.Schemes)
        Me.Button2000.Size = New System.Drawing.Size(170, 32)
        Me.Button2000.TabIndex = 604
        Me.Button2000.Text = "متوافقة مع سيكول 2000"
        '
        'ButtonLOGDATAVASE
        '
        Me.ButtonLOGDATAVASE.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonLOGDATAVASE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonLOGDATAVASE.DefaultScheme = True
        Me.ButtonLOGDATAVASE.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonLOGDATAVASE.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonLOGDATAVASE.Hint = ""
        Me.ButtonLOGDATAVASE.Location = New System.Drawing.Point(452, 51)
        Me.ButtonLOGDATAVASE.Name = "ButtonLOGDATAVASE"
        Me.ButtonLOGDATAVASE.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonLOGDATAVASE.Scheme = CType(2, PinkieControls.ButtonXP.Schemes)
        Me.ButtonLOGDATAVASE.Size = New System.Drawing.Size(121, 26)
        Me.ButtonLOGDATAVASE.TabIndex = 607
        Me.ButtonLOGDATAVASE.Text = "ضغط قاعدة البيانات"
        '
        'ButtonXP1
        '
        Me.ButtonXP1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonXP1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonXP1.DefaultScheme = True
        Me.ButtonXP1.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonXP1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonXP1.Hint = ""
        Me.ButtonXP1.Location = New System.Drawing.Point(452, 77)
        Me.ButtonXP1.Name = "ButtonXP1"
        Me.ButtonXP1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonXP1.Scheme = CType(2, PinkieControls.ButtonXP.Schemes)
        Me.ButtonXP1.Size = New System.Drawing.Size(121, 26)
        Me.ButtonXP1.TabIndex = 608
        Me.ButtonXP1.Text = "نسخة أحتياطية"
        '
        'ButtonXP2
        '
        Me.ButtonXP2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonXP2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonXP2.DefaultScheme = True
        Me.ButtonXP2.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonXP2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonXP2.Hint = ""
        Me.ButtonXP2.Location = New System.Drawing.Point(452, 103)
        Me.ButtonXP2.Name = "ButtonXP2"
        Me.ButtonXP2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonXP2.Scheme = CType(2, PinkieControls.ButtonXP.Schemes)
        Me.ButtonXP2.Size = New System.Drawing.Size(121, 26)
        Me.ButtonXP2.TabIndex = 609
        Me.ButtonXP2.Text = "أستعادة بيانات"
        '
        'ButtonXP3
        '
        Me.ButtonXP3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonXP3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonXP3.DefaultScheme = True
        Me.ButtonXP3.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonXP3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonXP3.Hint = ""
        Me.ButtonXP3.Location = New System.Drawing.Point(452, 129)
        Me.ButtonXP3.Name = "ButtonXP3"
        Me.ButtonXP3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonXP3.Scheme = CType(2, PinkieControls.ButtonXP.Schemes)
        Me.ButtonXP3.Size = New System.Drawing.Size(121, 26)
        Me.ButtonXP3.TabIndex = 610
        Me.ButtonXP3.Text = "دى أتاتش"
        '
        'ButtonXP4
        '
        Me.ButtonXP4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonXP4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonXP4.DefaultScheme = True
        Me.ButtonXP4.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonXP4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonXP4.Hint = ""
        Me.ButtonXP4.Location = New System.Drawing.Point(452, 25)
        Me.ButtonXP4.Name = "ButtonXP4"
        Me.ButtonXP4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonXP4.Scheme = CType(2, PinkieControls.ButtonXP.Schemes)
        Me.ButtonXP4.Size = New System.Drawing.Size(121, 26)
        Me.ButtonXP4.TabIndex = 611
        Me.ButtonXP4.Text = "أتاتش"
        '
        'ButtonXP5
        '
        Me.ButtonXP5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonXP5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonXP5.DefaultScheme = True
        Me.ButtonXP5.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonXP5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonXP5.Hint = ""
        Me.ButtonXP5.Location = New System.Drawing.Point(452, 155)
        Me.ButtonXP5.Name = "ButtonXP5"
        Me.ButtonXP5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonXP5.Scheme = CType(2, PinkieControls.ButtonXP.Schemes)
        Me.ButtonXP5.Size = New System.Drawing.Size(121, 26)
        Me.ButtonXP5.TabIndex = 612
        Me.ButtonXP5.Text = "فتح"
        '
        'ButtonXP6
        '
        Me.ButtonXP6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonXP6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonXP6.DefaultScheme = True
        Me.ButtonXP6.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonXP6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonXP6.Hint = ""
        Me.ButtonXP6.Location = New System.Drawing.Point(452, 181)
        Me.ButtonXP6.Name = "ButtonXP6"
        Me.ButtonXP6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonXP6.Scheme = CType(2, PinkieControls.ButtonXP.Schemes)
        Me.ButtonXP6.Size = New System.Drawing.Size(121, 26)
        Me.ButtonXP6.TabIndex = 613
        Me.ButtonXP6.Text = "أسكربت"
        '
        'frmDelDataTable
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(605, 497)
        Me.Controls.Add(Me.ButtonXP6)
        Me.Controls.Add(Me.ButtonXP5)
        Me.Controls.Add(Me.ButtonXP4)
        Me.Controls.Add(Me.ButtonXP3)
        Me.Controls.Add(Me.ButtonXP2)
        Me.Controls.Add(Me.ButtonXP1)
        Me.Controls.Add(Me.ButtonLOGDATAVASE)
        Me.Controls.Add(Me.Button2008)
        Me.Controls.Add(Me.Button2005)
        Me.Controls.Add(Me.Button2000)
        Me.Controls.Add(Me.ButtonDELPRIMAR)
        Me.Controls.Add(Me.ButtonPRIMAR)
        Me.Controls.Add(Me.Buttonmoddatabasename)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ComboBox6)
        Me.Controls.Add(Me.ComboBox5)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.ComboBox4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ButtonRENCOLM)
        Me.Controls.Add(Me.ButtonADDCOL)
        Me.Controls.Add(Me.Buttontypecolm)
        Me.Controls.Add(Me.Buttondelcolum)
        Me.Controls.Add(Me.Buttonrentab)
        Me.Controls.Add(Me.Buttondeltab)
        Me.Controls.Add(Me.Buttondelalltab)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Buttondeltabdatabase)
        Me.Controls.Add(Me.Buttondeldatabase)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Transparent
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.MaximizeBox = False
        Me.Name = "frmDelDataTable"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "صيانة قواعد بيانات سيكول"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Buttondeltabdatabase As PinkieControls.ButtonXP
    Friend WithEvents Buttondeldatabase As PinkieControls.ButtonXP
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Buttondeltab As PinkieControls.ButtonXP
    Friend WithEvents Buttondelalltab As PinkieControls.ButtonXP
    Friend WithEvents Buttonrentab As PinkieControls.ButtonXP
    Friend WithEvents Buttondelcolum As PinkieControls.ButtonXP
    Friend WithEvents Buttontypecolm As PinkieControls.ButtonXP
    Friend WithEvents ButtonADDCOL As PinkieControls.ButtonXP
    Friend WithEvents ButtonRENCOLM As PinkieControls.ButtonXP
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Buttonmoddatabasename As PinkieControls.ButtonXP
    Friend WithEvents ButtonPRIMAR As PinkieControls.ButtonXP
    Friend WithEvents ButtonDELPRIMAR As PinkieControls.ButtonXP
    Friend WithEvents Button2008 As PinkieControls.ButtonXP
    Friend WithEvents Button2005 As PinkieControls.ButtonXP
    Friend WithEvents Button2000 As PinkieControls.ButtonXP
    Friend WithEvents ButtonLOGDATAVASE As PinkieControls.ButtonXP
    Friend WithEvents ButtonXP1 As PinkieControls.ButtonXP
    Friend WithEvents ButtonXP2 As PinkieControls.ButtonXP
    Friend WithEvents ButtonXP3 As PinkieControls.ButtonXP
    Friend WithEvents ButtonXP4 As PinkieControls.ButtonXP
    Friend WithEvents ButtonXP5 As PinkieControls.ButtonXP
    Friend WithEvents ButtonXP6 As PinkieControls.ButtonXP
End Class
