<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLibraryCode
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLibraryCode))
        Me.NextButton = New PinkieControls.ButtonXP
        Me.LastButton = New PinkieControls.ButtonXP
        Me.PreviousButton = New PinkieControls.ButtonXP
        Me.FirstButton = New PinkieControls.ButtonXP
        Me.DeleteButton = New PinkieControls.ButtonXP
        Me.ButtonCancel = New PinkieControls.ButtonXP
        Me.SaveButton = New PinkieControls.ButtonXP
        Me.EditButton = New PinkieControls.ButtonXP
        Me.AddButton = New PinkieControls.ButtonXP
        Me.RecordLabel = New System.Windows.Forms.Label
        Me.ListBox = New System.Windows.Forms.ListBox
        Me.ComboBox = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Text2 = New System.Windows.Forms.TextBox
        Me.Text1 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnucopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnucut = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnupaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnusekall = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.copy2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cut2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.paste2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.selall2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ALIGN = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.RIGHT = New System.Windows.Forms.ToolStripMenuItem()
        Me.LEFT = New System.Windows.Forms.ToolStripMenuItem()
        Me.MIDDLE = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ALIGN2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RIGH2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.LEFT2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.MIDDLE2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'NextButton
        '
        Me.NextButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NextButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NextButton.DefaultScheme = True
        Me.NextButton.DialogResult = System.Windows.Forms.DialogResult.None
        Me.NextButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.NextButton.Hint = ""
        Me.NextButton.Location = New System.Drawing.Point(352, 490)
        Me.NextButton.Name = "NextButton"
        Me.NextButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.NextButton.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.NextButton.Size = New System.Drawing.Size(33, 32)
        Me.NextButton.TabIndex = 514
        Me.NextButton.Text = "<"
        '
        'LastButton
        '
        Me.LastButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LastButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LastButton.DefaultScheme = True
        Me.LastButton.DialogResult = System.Windows.Forms.DialogResult.None
        Me.LastButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LastButton.Hint = ""
        Me.LastButton.Location = New System.Drawing.Point(385, 490)
        Me.LastButton.Name = "LastButton"
        Me.LastButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LastButton.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.LastButton.Size = New System.Drawing.Size(33, 32)
        Me.LastButton.TabIndex = 513
        Me.LastButton.Text = "| <"
        '
        'PreviousButton
        '
        Me.PreviousButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PreviousButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PreviousButton.DefaultScheme = True
        Me.PreviousButton.DialogResult = System.Windows.Forms.DialogResult.None
        Me.PreviousButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.PreviousButton.Hint = ""
        Me.PreviousButton.Location = New System.Drawing.Point(102, 490)
        Me.PreviousButton.Name = "PreviousButton"
        Me.PreviousButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.PreviousButton.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.PreviousButton.Size = New System.Drawing.Size(33, 32)
        Me.PreviousButton.TabIndex = 512
        Me.PreviousButton.Text = "> "
        '
        'FirstButton
        '
        Me.FirstButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FirstButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FirstButton.DefaultScheme = True
        Me.FirstButton.DialogResult = System.Windows.Forms.DialogResult.None
        Me.FirstButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FirstButton.Hint = ""
        Me.FirstButton.Location = New System.Drawing.Point(69, 490)
        Me.FirstButton.Name = "FirstButton"
        Me.FirstButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.FirstButton.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.FirstButton.Size = New System.Drawing.Size(33, 32)
        Me.FirstButton.TabIndex = 511
        Me.FirstButton.Text = "> |"
        '
        'DeleteButton
        '
        Me.DeleteButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DeleteButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DeleteButton.DefaultScheme = True
        Me.DeleteButton.DialogResult = System.Windows.Forms.DialogResult.None
        Me.DeleteButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.DeleteButton.Hint = ""
        Me.DeleteButton.Location = New System.Drawing.Point(705, 490)
        Me.DeleteButton.Name = "DeleteButton"
        Me.DeleteButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DeleteButton.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.DeleteButton.Size = New System.Drawing.Size(71, 32)
        Me.DeleteButton.TabIndex = 510
        Me.DeleteButton.Text = "حذف"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonCancel.DefaultScheme = True
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonCancel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonCancel.Hint = ""
        Me.ButtonCancel.Location = New System.Drawing.Point(634, 490)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonCancel.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.ButtonCancel.Size = New System.Drawing.Size(71, 32)
        Me.ButtonCancel.TabIndex = 509
        Me.ButtonCancel.Text = "الغاء"
        '
        'SaveButton
        '
        Me.SaveButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SaveButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SaveButton.DefaultScheme = True
        Me.SaveButton.DialogResult = System.Windows.Forms.DialogResult.None
        Me.SaveButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.SaveButton.Hint = ""
        Me.SaveButton.Location = New System.Drawing.Point(492, 490)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SaveButton.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.SaveButton.Size = New System.Drawing.Size(71, 32)
        Me.SaveButton.TabIndex = 508
        Me.SaveButton.Text = "حفظ"
        '
        'EditButton
        '
        Me.EditButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.EditButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EditButton.DefaultScheme = True
        Me.EditButton.DialogResult = System.Windows.Forms.DialogResult.None
        Me.EditButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.EditButton.Hint = ""
        Me.EditButton.Location = New System.Drawing.Point(563, 490)
        Me.EditButton.Name = "EditButton"
        Me.EditButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.EditButton.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.EditButton.Size = New System.Drawing.Size(71, 32)
        Me.EditButton.TabIndex = 507
        Me.EditButton.Text = "تعديل"
        '
        'AddButton
        '
        Me.AddButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AddButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AddButton.DefaultScheme = True
        Me.AddButton.DialogResult = System.Windows.Forms.DialogResult.None
        Me.AddButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.AddButton.Hint = ""
        Me.AddButton.Location = New System.Drawing.Point(421, 490)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.AddButton.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.AddButton.Size = New System.Drawing.Size(71, 32)
        Me.AddButton.TabIndex = 506
        Me.AddButton.Text = "اضافة"
        '
        'RecordLabel
        '
        Me.RecordLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RecordLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.RecordLabel.ForeColor = System.Drawing.Color.White
        Me.RecordLabel.Location = New System.Drawing.Point(141, 490)
        Me.RecordLabel.Name = "RecordLabel"
        Me.RecordLabel.Size = New System.Drawing.Size(211, 32)
        Me.RecordLabel.TabIndex = 505
        Me.RecordLabel.Text = "عدد السجلات"
        Me.RecordLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListBox
        '
        Me.ListBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox.FormattingEnabled = True
        Me.ListBox.ItemHeight = 16
        Me.ListBox.Location = New System.Drawing.Point(336, 12)
        Me.ListBox.Name = "ListBox"
        Me.ListBox.Size = New System.Drawing.Size(440, 180)
        Me.ListBox.TabIndex = 500
        '
        'ComboBox
        '
        Me.ComboBox.FormattingEnabled = True
        Me.ComboBox.Location = New System.Drawing.Point(68, 44)
        Me.ComboBox.Name = "ComboBox"
        Me.ComboBox.Size = New System.Drawing.Size(262, 27)
        Me.ComboBox.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(0, 47)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 19)
        Me.Label4.TabIndex = 504
        Me.Label4.Text = "المجموعة"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(8, 342)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 19)
        Me.Label3.TabIndex = 503
        Me.Label3.Text = "الكود"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(0, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 19)
        Me.Label2.TabIndex = 502
        Me.Label2.Text = "العنوان"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(0, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 19)
        Me.Label1.TabIndex = 501
        Me.Label1.Text = "مسلسل"
        '
        'Text2
        '
        Me.Text2.Location = New System.Drawing.Point(69, 77)
        Me.Text2.Multiline = True
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(256, 115)
        Me.Text2.TabIndex = 3
        Me.Text2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text1
        '
        Me.Text1.Location = New System.Drawing.Point(68, 12)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(262, 26)
        Me.Text1.TabIndex = 1
        Me.Text1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(0, 198)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 19)
        Me.Label5.TabIndex = 517
        Me.Label5.Text = "الشرح"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnucopy, Me.ToolStripSeparator1, Me.mnucut, Me.ToolStripSeparator2, Me.mnupaste, Me.ToolStripSeparator3, Me.mnusekall, Me.ToolStripSeparator4, Me.ALIGN2})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(123, 138)
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator6, Me.copy2, Me.ToolStripSeparator9, Me.cut2, Me.ToolStripSeparator5, Me.paste2, Me.ToolStripSeparator7, Me.selall2, Me.ToolStripSeparator8, Me.ALIGN, Me.ToolStripSeparator10})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(123, 150)
        '
        'mnucopy
        '
        Me.mnucopy.Name = "mnucopy"
        Me.mnucopy.Size = New System.Drawing.Size(122, 22)
        Me.mnucopy.Text = "نسخ"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(119, 6)
        '
        'mnucut
        '
        Me.mnucut.Name = "mnucut"
        Me.mnucut.Size = New System.Drawing.Size(122, 22)
        Me.mnucut.Text = "قص"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(119, 6)
        '
        'mnupaste
        '
        Me.mnupaste.Name = "mnupaste"
        Me.mnupaste.Size = New System.Drawing.Size(122, 22)
        Me.mnupaste.Text = "لصق"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(119, 6)
        '
        'mnusekall
        '
        Me.mnusekall.Name = "mnusekall"
        Me.mnusekall.Size = New System.Drawing.Size(122, 22)
        Me.mnusekall.Text = "تحديد الكل"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(119, 6)
        '
        'copy2
        '
        Me.copy2.Name = "copy2"
        Me.copy2.Size = New System.Drawing.Size(122, 22)
        Me.copy2.Text = "نسخ"
        '
        'cut2
        '
        Me.cut2.Name = "cut2"
        Me.cut2.Size = New System.Drawing.Size(122, 22)
        Me.cut2.Text = "قص"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(119, 6)
        '
        'paste2
        '
        Me.paste2.Name = "paste2"
        Me.paste2.Size = New System.Drawing.Size(122, 22)
        Me.paste2.Text = "لصق"
        '
        'selall2
        '
        Me.selall2.Enabled = False
        Me.selall2.Name = "selall2"
        Me.selall2.Size = New System.Drawing.Size(122, 22)
        Me.selall2.Text = "تحديد الكل"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(119, 6)
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(119, 6)
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(119, 6)
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(119, 6)
        '
        'ALIGN
        '
        Me.ALIGN.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RIGHT, Me.ToolStripSeparator11, Me.LEFT, Me.ToolStripSeparator12, Me.MIDDLE, Me.ToolStripSeparator13})
        Me.ALIGN.Name = "ALIGN"
        Me.ALIGN.Size = New System.Drawing.Size(122, 22)
        Me.ALIGN.Text = "محاذاة"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(119, 6)
        '
        'RIGHT
        '
        Me.RIGHT.Name = "RIGHT"
        Me.RIGHT.Size = New System.Drawing.Size(152, 22)
        Me.RIGHT.Text = "يمين"
        '
        'LEFT
        '
        Me.LEFT.Name = "LEFT"
        Me.LEFT.Size = New System.Drawing.Size(152, 22)
        Me.LEFT.Text = "شمال"
        '
        'MIDDLE
        '
        Me.MIDDLE.Name = "MIDDLE"
        Me.MIDDLE.Size = New System.Drawing.Size(152, 22)
        Me.MIDDLE.Text = "وسط"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(149, 6)
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(149, 6)
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(149, 6)
        '
        'ALIGN2
        '
        Me.ALIGN2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RIGH2, Me.ToolStripSeparator14, Me.LEFT2, Me.ToolStripSeparator15, Me.MIDDLE2, Me.ToolStripSeparator16})
        Me.ALIGN2.Name = "ALIGN2"
        Me.ALIGN2.Size = New System.Drawing.Size(122, 22)
        Me.ALIGN2.Text = "محاذاة"
        '
        'RIGH2
        '
        Me.RIGH2.Name = "RIGH2"
        Me.RIGH2.Size = New System.Drawing.Size(152, 22)
        Me.RIGH2.Text = "يمين"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(149, 6)
        '
        'LEFT2
        '
        Me.LEFT2.Name = "LEFT2"
        Me.LEFT2.Size = New System.Drawing.Size(152, 22)
        Me.LEFT2.Text = "شمال"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(149, 6)
        '
        'MIDDLE2
        '
        Me.MIDDLE2.Name = "MIDDLE2"
        Me.MIDDLE2.Size = New System.Drawing.Size(152, 22)
        Me.MIDDLE2.Text = "وسط"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(149, 6)
        '
        'TextBox1
        '
        Me.TextBox1.ForeColor = System.Drawing.Color.Blue
        Me.TextBox1.Location = New System.Drawing.Point(68, 198)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox1.Size = New System.Drawing.Size(708, 135)
        Me.TextBox1.TabIndex = 4
        '
        'TextBox2
        '
        Me.TextBox2.ForeColor = System.Drawing.Color.Brown
        Me.TextBox2.Location = New System.Drawing.Point(69, 339)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox2.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox2.Size = New System.Drawing.Size(708, 135)
        Me.TextBox2.TabIndex = 5
        '
        'frmLibraryCode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(784, 530)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.NextButton)
        Me.Controls.Add(Me.LastButton)
        Me.Controls.Add(Me.PreviousButton)
        Me.Controls.Add(Me.FirstButton)
        Me.Controls.Add(Me.DeleteButton)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.EditButton)
        Me.Controls.Add(Me.AddButton)
        Me.Controls.Add(Me.RecordLabel)
        Me.Controls.Add(Me.ListBox)
        Me.Controls.Add(Me.ComboBox)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Text2)
        Me.Controls.Add(Me.Text1)
        Me.Controls.Add(Me.Label3)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.MaximizeBox = False
        Me.Name = "frmLibraryCode"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "مكتبة أكواد برمجية"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents NextButton As PinkieControls.ButtonXP
    Friend WithEvents LastButton As PinkieControls.ButtonXP
    Friend WithEvents PreviousButton As PinkieControls.ButtonXP
    Friend WithEvents FirstButton As PinkieControls.ButtonXP
    Friend WithEvents DeleteButton As PinkieControls.ButtonXP
    Friend WithEvents ButtonCancel As PinkieControls.ButtonXP
    Friend WithEvents SaveButton As PinkieControls.ButtonXP
    Friend WithEvents EditButton As PinkieControls.ButtonXP
    Friend WithEvents AddButton As PinkieControls.ButtonXP
    Friend WithEvents RecordLabel As System.Windows.Forms.Label
    Friend WithEvents ListBox As System.Windows.Forms.ListBox
    Friend WithEvents ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Text2 As System.Windows.Forms.TextBox
    Friend WithEvents Text1 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnucopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnucut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnupaste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnusekall As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents copy2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cut2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents paste2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents selall2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ALIGN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RIGHT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LEFT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MIDDLE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ALIGN2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RIGH2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LEFT2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MIDDLE2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
End Class
