<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewDatabase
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNewDatabase))
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.ButtonXP1 = New PinkieControls.ButtonXP
        Me.ButtonXP2 = New PinkieControls.ButtonXP
        Me.ButtonXP3 = New PinkieControls.ButtonXP
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ButtonXP4 = New PinkieControls.ButtonXP
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.ButtonXP5 = New PinkieControls.ButtonXP
        Me.ButtonXP6 = New PinkieControls.ButtonXP
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Button1 = New PinkieControls.ButtonXP
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ButtonXCreateTable = New PinkieControls.ButtonXP
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ButtonDekrecord = New PinkieControls.ButtonXP
        Me.ButtonDelall = New PinkieControls.ButtonXP
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(33, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 19)
        Me.Label2.TabIndex = 541
        Me.Label2.Text = "السرفر"
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(87, 14)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox1.Size = New System.Drawing.Size(198, 24)
        Me.ComboBox1.TabIndex = 540
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(293, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 19)
        Me.Label1.TabIndex = 539
        Me.Label1.Text = "قواعد البيانات"
        '
        'ComboBox2
        '
        Me.ComboBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(372, 13)
        Me.ComboBox2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox2.Size = New System.Drawing.Size(155, 24)
        Me.ComboBox2.TabIndex = 538
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(543, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(170, 19)
        Me.Label3.TabIndex = 543
        Me.Label3.Text = "ادخل اسم قاعدة البيانات الجديدة"
        '
        'ButtonXP1
        '
        Me.ButtonXP1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.ButtonXP1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonXP1.DefaultScheme = True
        Me.ButtonXP1.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonXP1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonXP1.Hint = ""
        Me.ButtonXP1.Location = New System.Drawing.Point(576, 84)
        Me.ButtonXP1.Name = "ButtonXP1"
        Me.ButtonXP1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonXP1.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.ButtonXP1.Size = New System.Drawing.Size(133, 60)
        Me.ButtonXP1.TabIndex = 546
        Me.ButtonXP1.Text = "قاعدة بيانات جديدة"
        '
        'ButtonXP2
        '
        Me.ButtonXP2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonXP2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonXP2.DefaultScheme = True
        Me.ButtonXP2.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonXP2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonXP2.Hint = ""
        Me.ButtonXP2.Location = New System.Drawing.Point(299, 492)
        Me.ButtonXP2.Name = "ButtonXP2"
        Me.ButtonXP2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonXP2.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.ButtonXP2.Size = New System.Drawing.Size(89, 32)
        Me.ButtonXP2.TabIndex = 547
        Me.ButtonXP2.Text = "تنفيذ الاسكربت"
        '
        'ButtonXP3
        '
        Me.ButtonXP3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonXP3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonXP3.DefaultScheme = True
        Me.ButtonXP3.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonXP3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonXP3.Hint = ""
        Me.ButtonXP3.Location = New System.Drawing.Point(102, 492)
        Me.ButtonXP3.Name = "ButtonXP3"
        Me.ButtonXP3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonXP3.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.ButtonXP3.Size = New System.Drawing.Size(106, 32)
        Me.ButtonXP3.TabIndex = 548
        Me.ButtonXP3.Text = "فتح ملف اسكربت"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ButtonXP4
        '
        Me.ButtonXP4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonXP4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonXP4.DefaultScheme = True
        Me.ButtonXP4.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonXP4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonXP4.Hint = ""
        Me.ButtonXP4.Location = New System.Drawing.Point(209, 492)
        Me.ButtonXP4.Name = "ButtonXP4"
        Me.ButtonXP4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonXP4.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.ButtonXP4.Size = New System.Drawing.Size(89, 32)
        Me.ButtonXP4.TabIndex = 549
        Me.ButtonXP4.Text = "حفظ الاسكربت"
        '
        'TextBox1
        '
        Me.TextBox1.ForeColor = System.Drawing.Color.Blue
        Me.TextBox1.Location = New System.Drawing.Point(12, 424)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox1.Size = New System.Drawing.Size(770, 59)
        Me.TextBox1.TabIndex = 550
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(20, 41)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(517, 26)
        Me.TextBox2.TabIndex = 551
        '
        'ButtonXP5
        '
        Me.ButtonXP5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonXP5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonXP5.DefaultScheme = True
        Me.ButtonXP5.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonXP5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonXP5.Hint = ""
        Me.ButtonXP5.Location = New System.Drawing.Point(389, 492)
        Me.ButtonXP5.Name = "ButtonXP5"
        Me.ButtonXP5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonXP5.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.ButtonXP5.Size = New System.Drawing.Size(108, 32)
        Me.ButtonXP5.TabIndex = 553
        Me.ButtonXP5.Text = "حذف قاعدة بيانات"
        '
        'ButtonXP6
        '
        Me.ButtonXP6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonXP6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonXP6.DefaultScheme = True
        Me.ButtonXP6.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonXP6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonXP6.Hint = ""
        Me.ButtonXP6.Location = New System.Drawing.Point(498, 492)
        Me.ButtonXP6.Name = "ButtonXP6"
        Me.ButtonXP6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonXP6.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.ButtonXP6.Size = New System.Drawing.Size(89, 32)
        Me.ButtonXP6.TabIndex = 554
        Me.ButtonXP6.Text = "حذف جدول"
        '
        'ComboBox3
        '
        Me.ComboBox3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(591, 13)
        Me.ComboBox3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox3.Size = New System.Drawing.Size(192, 24)
        Me.ComboBox3.TabIndex = 561
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(535, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 19)
        Me.Label4.TabIndex = 560
        Me.Label4.Text = "الجداول"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.DefaultScheme = True
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.None
        Me.Button1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Button1.Hint = ""
        Me.Button1.Location = New System.Drawing.Point(498, 84)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Button1.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.Button1.Size = New System.Drawing.Size(39, 32)
        Me.Button1.TabIndex = 564
        Me.Button1.Text = "..."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(236, 97)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(256, 19)
        Me.Label5.TabIndex = 563
        Me.Label5.Text = "حدد المجلد الذى سيتم علية تخزين قاعدة البيانات"
        '
        'TextBox3
        '
        Me.TextBox3.Enabled = False
        Me.TextBox3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.HideSelection = False
        Me.TextBox3.Location = New System.Drawing.Point(20, 122)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox3.Size = New System.Drawing.Size(517, 22)
        Me.TextBox3.TabIndex = 562
        '
        'ProgressBar1
        '
        Me.ProgressBar1.ForeColor = System.Drawing.Color.Gold
        Me.ProgressBar1.Location = New System.Drawing.Point(380, 220)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(403, 26)
        Me.ProgressBar1.TabIndex = 566
        Me.ProgressBar1.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.ButtonXP1)
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(16, 45)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(766, 169)
        Me.GroupBox1.TabIndex = 567
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "أنشاء قاعدى بيانات جديدة"
        '
        'ButtonXCreateTable
        '
        Me.ButtonXCreateTable.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonXCreateTable.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonXCreateTable.DefaultScheme = True
        Me.ButtonXCreateTable.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonXCreateTable.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonXCreateTable.Hint = ""
        Me.ButtonXCreateTable.Location = New System.Drawing.Point(12, 492)
        Me.ButtonXCreateTable.Name = "ButtonXCreateTable"
        Me.ButtonXCreateTable.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonXCreateTable.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.ButtonXCreateTable.Size = New System.Drawing.Size(89, 32)
        Me.ButtonXCreateTable.TabIndex = 568
        Me.ButtonXCreateTable.Text = "أنشىء جدول"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(122, 220)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(252, 26)
        Me.TextBox4.TabIndex = 565
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(14, 220)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(102, 19)
        Me.Label6.TabIndex = 569
        Me.Label6.Text = "اسم الجدول الجديد"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowDrop = True
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5})
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.Location = New System.Drawing.Point(12, 252)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RightToLeft = System.Windows.Forms.RightToLeft.No
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView1.Size = New System.Drawing.Size(770, 166)
        Me.DataGridView1.TabIndex = 570
        Me.DataGridView1.TabStop = False
        '
        'column1
        '
        DataGridViewCellStyle1 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.NullValue = Nothing
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.DeepPink
        Me.column1.DefaultCellStyle = DataGridViewCellStyle1
        Me.column1.HeaderText = "الرقم"
        Me.column1.Name = "column1"
        Me.column1.ReadOnly = True
        Me.column1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.column1.Width = 50
        '
        'Column2
        '
        DataGridViewCellStyle7 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.NullValue = False
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.DeepPink
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column2.FillWeight = 150.0!
        Me.Column2.HeaderText = "مفتاح رئيسى"
        Me.Column2.Name = "Column2"
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column2.Width = 150
        '
        'Column3
        '
        DataGridViewCellStyle8 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.NullValue = Nothing
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.DeepPink
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column3.FillWeight = 180.0!
        Me.Column3.HeaderText = "اسم الحقل"
        Me.Column3.Name = "Column3"
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column3.Width = 170
        '
        'Column4
        '
        DataGridViewCellStyle9 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.DeepPink
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column4.FillWeight = 200.0!
        Me.Column4.HeaderText = "نوع البيانات"
        Me.Column4.Items.AddRange(New Object() {"", "bigint", "binary(50)", "bit", "char(10)", "datetime", "decimal(18, 0)", "float", "image", "int", "INT IDENTITY(1,1)", "money", "nchar(10)", "ntext", "numeric(18, 0)", "nvarchar(50)", "nvarchar(MAX)", "real", "smalldatetime", "smallint", "smallmoney", "sql_variant", "text", "timestamp", "tinyint", "uniqueidentifier", "varbinary(50)", "varbinary(MAX)", "varchar(50)", "varchar(MAX)", "xml"})
        Me.Column4.Name = "Column4"
        Me.Column4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column4.Sorted = True
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column4.Width = 150
        '
        'Column5
        '
        DataGridViewCellStyle10 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.NullValue = False
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.DeepPink
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column5.FillWeight = 150.0!
        Me.Column5.HeaderText = "Null Or Not Null"
        Me.Column5.Name = "Column5"
        Me.Column5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column5.Width = 200
        '
        'ButtonDekrecord
        '
        Me.ButtonDekrecord.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonDekrecord.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonDekrecord.DefaultScheme = True
        Me.ButtonDekrecord.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonDekrecord.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonDekrecord.Hint = ""
        Me.ButtonDekrecord.Location = New System.Drawing.Point(588, 492)
        Me.ButtonDekrecord.Name = "ButtonDekrecord"
        Me.ButtonDekrecord.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonDekrecord.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.ButtonDekrecord.Size = New System.Drawing.Size(89, 32)
        Me.ButtonDekrecord.TabIndex = 571
        Me.ButtonDekrecord.Text = "حذف سجل"
        '
        'ButtonDelall
        '
        Me.ButtonDelall.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonDelall.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonDelall.DefaultScheme = True
        Me.ButtonDelall.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonDelall.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonDelall.Hint = ""
        Me.ButtonDelall.Location = New System.Drawing.Point(678, 492)
        Me.ButtonDelall.Name = "ButtonDelall"
        Me.ButtonDelall.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonDelall.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.ButtonDelall.Size = New System.Drawing.Size(105, 32)
        Me.ButtonDelall.TabIndex = 572
        Me.ButtonDelall.Text = "حذف كل السجلات"
        '
        'frmNewDatabase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(802, 536)
        Me.Controls.Add(Me.ButtonDelall)
        Me.Controls.Add(Me.ButtonDekrecord)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.ButtonXCreateTable)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ButtonXP6)
        Me.Controls.Add(Me.ButtonXP5)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.ButtonXP4)
        Me.Controls.Add(Me.ButtonXP3)
        Me.Controls.Add(Me.ButtonXP2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBox2)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.MaximizeBox = False
        Me.Name = "frmNewDatabase"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "قاعدة بيانات جديدة   "
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ButtonXP1 As PinkieControls.ButtonXP
    Friend WithEvents ButtonXP2 As PinkieControls.ButtonXP
    Friend WithEvents ButtonXP3 As PinkieControls.ButtonXP
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ButtonXP4 As PinkieControls.ButtonXP
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonXP5 As PinkieControls.ButtonXP
    Friend WithEvents ButtonXP6 As PinkieControls.ButtonXP
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button1 As PinkieControls.ButtonXP
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonXCreateTable As PinkieControls.ButtonXP
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ButtonDekrecord As PinkieControls.ButtonXP
    Friend WithEvents ButtonDelall As PinkieControls.ButtonXP
End Class
