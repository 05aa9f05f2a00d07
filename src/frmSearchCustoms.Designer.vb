<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSearchCustoms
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSearchCustoms))
        Me.CrystalReportViewer1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.Label6 = New System.Windows.Forms.Label
        Me.combo1 = New System.Windows.Forms.ComboBox
        Me.combo2 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.SEARCHBUTTON = New PinkieControls.ButtonXP
        Me.Buttoncalcluter = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'CrystalReportViewer1
        '
        Me.CrystalReportViewer1.ActiveViewIndex = -1
        Me.CrystalReportViewer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrystalReportViewer1.DisplayGroupTree = False
        Me.CrystalReportViewer1.Location = New System.Drawing.Point(1, 119)
        Me.CrystalReportViewer1.Name = "CrystalReportViewer1"
        Me.CrystalReportViewer1.SelectionFormula = ""
        Me.CrystalReportViewer1.Size = New System.Drawing.Size(759, 351)
        Me.CrystalReportViewer1.TabIndex = 0
        Me.CrystalReportViewer1.ViewTimeSelectionFormula = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(11, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 19)
        Me.Label6.TabIndex = 464
        Me.Label6.Text = "البحث بـ"
        '
        'combo1
        '
        Me.combo1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.combo1.ForeColor = System.Drawing.Color.Black
        Me.combo1.Items.AddRange(New Object() {"التوكيل الملاحى", "الجمرك المختص", "الشهر", "الصنف", "العملة", "العميل", "المورد", "رقم الاعتماد- التحويل", "رقم البوليصة", "رقم الشهادة", "عدد رسائل الحاويات", "عدد رسائل المخزن", "عرض الكل", "ناريخ الشهادة", "ادارة خدمة كبار العملاء", "نوع الطرود", "رصيد حركة الحاويات الشهري طوال العام", "رصيد حركة المخازن الشهري طوال العام"})
        Me.combo1.Location = New System.Drawing.Point(67, 12)
        Me.combo1.Name = "combo1"
        Me.combo1.Size = New System.Drawing.Size(274, 27)
        Me.combo1.TabIndex = 463
        '
        'combo2
        '
        Me.combo2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.combo2.ForeColor = System.Drawing.Color.Black
        Me.combo2.Location = New System.Drawing.Point(486, 12)
        Me.combo2.Name = "combo2"
        Me.combo2.Size = New System.Drawing.Size(274, 27)
        Me.combo2.TabIndex = 465
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(368, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 19)
        Me.Label1.TabIndex = 466
        Me.Label1.Text = "حدد معامل البحث"
        '
        'DateTimePicker4
        '
        Me.DateTimePicker4.Checked = False
        Me.DateTimePicker4.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePicker4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker4.Location = New System.Drawing.Point(486, 45)
        Me.DateTimePicker4.Name = "DateTimePicker4"
        Me.DateTimePicker4.RightToLeftLayout = True
        Me.DateTimePicker4.Size = New System.Drawing.Size(274, 26)
        Me.DateTimePicker4.TabIndex = 468
        '
        'DateTimePicker3
        '
        Me.DateTimePicker3.Checked = False
        Me.DateTimePicker3.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePicker3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker3.Location = New System.Drawing.Point(486, 77)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.RightToLeftLayout = True
        Me.DateTimePicker3.Size = New System.Drawing.Size(274, 26)
        Me.DateTimePicker3.TabIndex = 467
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(428, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(25, 19)
        Me.Label2.TabIndex = 469
        Me.Label2.Text = "من"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(427, 81)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(26, 19)
        Me.Label3.TabIndex = 470
        Me.Label3.Text = "الى"
        '
        'SEARCHBUTTON
        '
        Me.SEARCHBUTTON.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SEARCHBUTTON.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SEARCHBUTTON.DefaultScheme = True
        Me.SEARCHBUTTON.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.SEARCHBUTTON.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.SEARCHBUTTON.Hint = ""
        Me.SEARCHBUTTON.Location = New System.Drawing.Point(67, 57)
        Me.SEARCHBUTTON.Name = "SEARCHBUTTON"
        Me.SEARCHBUTTON.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SEARCHBUTTON.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.SEARCHBUTTON.Size = New System.Drawing.Size(172, 43)
        Me.SEARCHBUTTON.TabIndex = 471
        Me.SEARCHBUTTON.Text = "بحث وطباعة"
        '
        'Buttoncalcluter
        '
        Me.Buttoncalcluter.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Buttoncalcluter.BackgroundImage = Global.Mohaseb.My.Resources.Resources.calculator
        Me.Buttoncalcluter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Buttoncalcluter.Location = New System.Drawing.Point(239, 57)
        Me.Buttoncalcluter.Name = "Buttoncalcluter"
        Me.Buttoncalcluter.Size = New System.Drawing.Size(104, 43)
        Me.Buttoncalcluter.TabIndex = 519
        Me.Buttoncalcluter.UseVisualStyleBackColor = False
        '
        'frmSearchCustoms
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(764, 472)
        Me.Controls.Add(Me.Buttoncalcluter)
        Me.Controls.Add(Me.SEARCHBUTTON)
        Me.Controls.Add(Me.DateTimePicker4)
        Me.Controls.Add(Me.DateTimePicker3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.combo2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.combo1)
        Me.Controls.Add(Me.CrystalReportViewer1)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.MaximizeBox = False
        Me.Name = "frmSearchCustoms"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "البحث والطباعة"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CrystalReportViewer1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents combo1 As System.Windows.Forms.ComboBox
    Friend WithEvents combo2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents SEARCHBUTTON As PinkieControls.ButtonXP
    Friend WithEvents Buttoncalcluter As System.Windows.Forms.Button
End Class
