<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCreateDatabaseAccess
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
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCreateDatabaseAccess))
        Me.ButtonSAVEDEFDATABASE = New PinkieControls.ButtonXP()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.List1 = New System.Windows.Forms.ListBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Button1 = New PinkieControls.ButtonXP()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ButtonNCREATEDATABASEACCESS = New PinkieControls.ButtonXP()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonXP1 = New PinkieControls.ButtonXP()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.ButtonDelAll = New PinkieControls.ButtonXP()
        Me.ButtonDelRecord = New PinkieControls.ButtonXP()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ButtonOpenDatabaseAccess = New PinkieControls.ButtonXP()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonSAVEDEFDATABASE
        '
        Me.ButtonSAVEDEFDATABASE.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonSAVEDEFDATABASE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSAVEDEFDATABASE.DefaultScheme = True
        Me.ButtonSAVEDEFDATABASE.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonSAVEDEFDATABASE.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonSAVEDEFDATABASE.Hint = ""
        Me.ButtonSAVEDEFDATABASE.Location = New System.Drawing.Point(284, 143)
        Me.ButtonSAVEDEFDATABASE.Name = "ButtonSAVEDEFDATABASE"
        Me.ButtonSAVEDEFDATABASE.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonSAVEDEFDATABASE.Scheme = PinkieControls.ButtonXP.Schemes.BlueWhite
        Me.ButtonSAVEDEFDATABASE.Size = New System.Drawing.Size(217, 40)
        Me.ButtonSAVEDEFDATABASE.TabIndex = 602
        Me.ButtonSAVEDEFDATABASE.Text = "الحفظ كقاعدة أفتراضية للبرنامج"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.ForeColor = System.Drawing.Color.Gold
        Me.ProgressBar1.Location = New System.Drawing.Point(24, 464)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(304, 31)
        Me.ProgressBar1.TabIndex = 601
        Me.ProgressBar1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(508, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 19)
        Me.Label2.TabIndex = 600
        Me.Label2.Text = "الجداول"
        '
        'List1
        '
        Me.List1.BackColor = System.Drawing.Color.White
        Me.List1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.List1.DisplayMember = "CUSTOMERS.CUSTOMERNAME"
        Me.List1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.List1.ForeColor = System.Drawing.Color.Black
        Me.List1.ItemHeight = 19
        Me.List1.Location = New System.Drawing.Point(512, 46)
        Me.List1.Name = "List1"
        Me.List1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List1.Size = New System.Drawing.Size(249, 194)
        Me.List1.TabIndex = 599
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.HideSelection = False
        Me.TextBox1.Location = New System.Drawing.Point(24, 40)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox1.Size = New System.Drawing.Size(477, 26)
        Me.TextBox1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(29, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 19)
        Me.Label1.TabIndex = 596
        Me.Label1.Text = "كلمة السر"
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.HideSelection = False
        Me.TextBox3.Location = New System.Drawing.Point(24, 94)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox3.Size = New System.Drawing.Size(477, 26)
        Me.TextBox3.TabIndex = 3
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.DefaultScheme = True
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.None
        Me.Button1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Button1.Hint = ""
        Me.Button1.Location = New System.Drawing.Point(24, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Button1.Scheme = PinkieControls.ButtonXP.Schemes.BlueWhite
        Me.Button1.Size = New System.Drawing.Size(39, 32)
        Me.Button1.TabIndex = 593
        Me.Button1.Text = "..."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(69, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(164, 19)
        Me.Label5.TabIndex = 592
        Me.Label5.Text = "حدد اسم ومسار قاعدة البيانات"
        '
        'ButtonNCREATEDATABASEACCESS
        '
        Me.ButtonNCREATEDATABASEACCESS.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonNCREATEDATABASEACCESS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonNCREATEDATABASEACCESS.DefaultScheme = True
        Me.ButtonNCREATEDATABASEACCESS.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonNCREATEDATABASEACCESS.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonNCREATEDATABASEACCESS.Hint = ""
        Me.ButtonNCREATEDATABASEACCESS.Location = New System.Drawing.Point(24, 143)
        Me.ButtonNCREATEDATABASEACCESS.Name = "ButtonNCREATEDATABASEACCESS"
        Me.ButtonNCREATEDATABASEACCESS.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonNCREATEDATABASEACCESS.Scheme = PinkieControls.ButtonXP.Schemes.BlueWhite
        Me.ButtonNCREATEDATABASEACCESS.Size = New System.Drawing.Size(217, 40)
        Me.ButtonNCREATEDATABASEACCESS.TabIndex = 591
        Me.ButtonNCREATEDATABASEACCESS.Text = "انشاء قاعدة بيانات أكسس"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowDrop = True
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5})
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.Location = New System.Drawing.Point(24, 250)
        Me.DataGridView1.Name = "DataGridView1"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridView1.Size = New System.Drawing.Size(737, 206)
        Me.DataGridView1.TabIndex = 5
        Me.DataGridView1.TabStop = False
        '
        'column1
        '
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.NullValue = Nothing
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.DeepPink
        Me.column1.DefaultCellStyle = DataGridViewCellStyle10
        Me.column1.HeaderText = "الرقم"
        Me.column1.Name = "column1"
        Me.column1.ReadOnly = True
        Me.column1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.column1.Width = 50
        '
        'Column2
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.NullValue = False
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.DeepPink
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle11
        Me.Column2.HeaderText = "المفتاح"
        Me.Column2.Name = "Column2"
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column2.Width = 50
        '
        'Column3
        '
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.NullValue = Nothing
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.Color.DeepPink
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle12
        Me.Column3.HeaderText = "اسم الحقل"
        Me.Column3.Name = "Column3"
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column3.Width = 170
        '
        'Column4
        '
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.DeepPink
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle13
        Me.Column4.HeaderText = "نوع البيانات"
        Me.Column4.Items.AddRange(New Object() {"نص", "مذكرة", "رقم", "تاريخ/وقت", "عملة", "ترقيم تلقائي", "نعم/لا", "كائنOLE"})
        Me.Column4.Name = "Column4"
        Me.Column4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column4.Width = 150
        '
        'Column5
        '
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.DeepPink
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle14
        Me.Column5.HeaderText = "الوصف"
        Me.Column5.Name = "Column5"
        Me.Column5.Width = 270
        '
        'ButtonXP1
        '
        Me.ButtonXP1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonXP1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonXP1.DefaultScheme = True
        Me.ButtonXP1.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonXP1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonXP1.Hint = ""
        Me.ButtonXP1.Location = New System.Drawing.Point(659, 464)
        Me.ButtonXP1.Name = "ButtonXP1"
        Me.ButtonXP1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonXP1.Scheme = PinkieControls.ButtonXP.Schemes.BlueWhite
        Me.ButtonXP1.Size = New System.Drawing.Size(102, 38)
        Me.ButtonXP1.TabIndex = 604
        Me.ButtonXP1.Text = "انشىء الجدول"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(29, 192)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 19)
        Me.Label4.TabIndex = 605
        Me.Label4.Text = "اسم الجدول"
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.HideSelection = False
        Me.TextBox4.Location = New System.Drawing.Point(29, 214)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox4.Size = New System.Drawing.Size(477, 26)
        Me.TextBox4.TabIndex = 4
        '
        'ButtonDelAll
        '
        Me.ButtonDelAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonDelAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonDelAll.DefaultScheme = True
        Me.ButtonDelAll.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonDelAll.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonDelAll.Hint = ""
        Me.ButtonDelAll.Location = New System.Drawing.Point(557, 464)
        Me.ButtonDelAll.Name = "ButtonDelAll"
        Me.ButtonDelAll.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonDelAll.Scheme = PinkieControls.ButtonXP.Schemes.BlueWhite
        Me.ButtonDelAll.Size = New System.Drawing.Size(102, 38)
        Me.ButtonDelAll.TabIndex = 607
        Me.ButtonDelAll.Text = "حذف الكل"
        '
        'ButtonDelRecord
        '
        Me.ButtonDelRecord.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonDelRecord.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonDelRecord.DefaultScheme = True
        Me.ButtonDelRecord.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonDelRecord.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonDelRecord.Hint = ""
        Me.ButtonDelRecord.Location = New System.Drawing.Point(455, 464)
        Me.ButtonDelRecord.Name = "ButtonDelRecord"
        Me.ButtonDelRecord.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonDelRecord.Scheme = PinkieControls.ButtonXP.Schemes.BlueWhite
        Me.ButtonDelRecord.Size = New System.Drawing.Size(102, 38)
        Me.ButtonDelRecord.TabIndex = 608
        Me.ButtonDelRecord.Text = "حذف سجل"
        '
        'ButtonOpenDatabaseAccess
        '
        Me.ButtonOpenDatabaseAccess.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonOpenDatabaseAccess.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonOpenDatabaseAccess.DefaultScheme = True
        Me.ButtonOpenDatabaseAccess.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonOpenDatabaseAccess.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonOpenDatabaseAccess.Hint = ""
        Me.ButtonOpenDatabaseAccess.Location = New System.Drawing.Point(334, 464)
        Me.ButtonOpenDatabaseAccess.Name = "ButtonOpenDatabaseAccess"
        Me.ButtonOpenDatabaseAccess.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonOpenDatabaseAccess.Scheme = PinkieControls.ButtonXP.Schemes.BlueWhite
        Me.ButtonOpenDatabaseAccess.Size = New System.Drawing.Size(121, 38)
        Me.ButtonOpenDatabaseAccess.TabIndex = 609
        Me.ButtonOpenDatabaseAccess.Text = "فتح قاعدة بيانات"
        '
        'frmCreateDatabaseAccess
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(782, 507)
        Me.Controls.Add(Me.ButtonOpenDatabaseAccess)
        Me.Controls.Add(Me.ButtonDelRecord)
        Me.Controls.Add(Me.ButtonDelAll)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.ButtonXP1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.ButtonSAVEDEFDATABASE)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.List1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ButtonNCREATEDATABASEACCESS)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.MaximizeBox = False
        Me.Name = "frmCreateDatabaseAccess"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "انشاء قاعدة بيانات أكسس"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonSAVEDEFDATABASE As PinkieControls.ButtonXP
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents List1 As System.Windows.Forms.ListBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As PinkieControls.ButtonXP
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ButtonNCREATEDATABASEACCESS As PinkieControls.ButtonXP
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents ButtonXP1 As PinkieControls.ButtonXP
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonDelAll As PinkieControls.ButtonXP
    Friend WithEvents ButtonDelRecord As PinkieControls.ButtonXP
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ButtonOpenDatabaseAccess As PinkieControls.ButtonXP
    Friend WithEvents column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
