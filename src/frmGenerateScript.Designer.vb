<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGenerateScript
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGenerateScript))
        Me.BUTTONGenerateScript = New PinkieControls.ButtonXP
        Me.ButtonSaveFile = New PinkieControls.ButtonXP
        Me.ButtonGenerateScriptAll = New PinkieControls.ButtonXP
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Buttonopenfile = New PinkieControls.ButtonXP
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'BUTTONGenerateScript
        '
        Me.BUTTONGenerateScript.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BUTTONGenerateScript.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BUTTONGenerateScript.DefaultScheme = True
        Me.BUTTONGenerateScript.DialogResult = System.Windows.Forms.DialogResult.None
        Me.BUTTONGenerateScript.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BUTTONGenerateScript.Hint = ""
        Me.BUTTONGenerateScript.Location = New System.Drawing.Point(174, 325)
        Me.BUTTONGenerateScript.Name = "BUTTONGenerateScript"
        Me.BUTTONGenerateScript.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.BUTTONGenerateScript.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.BUTTONGenerateScript.Size = New System.Drawing.Size(160, 28)
        Me.BUTTONGenerateScript.TabIndex = 533
        Me.BUTTONGenerateScript.Text = "عرض اسكربت للجدول"
        '
        'ButtonSaveFile
        '
        Me.ButtonSaveFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonSaveFile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSaveFile.DefaultScheme = True
        Me.ButtonSaveFile.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonSaveFile.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonSaveFile.Hint = ""
        Me.ButtonSaveFile.Location = New System.Drawing.Point(336, 325)
        Me.ButtonSaveFile.Name = "ButtonSaveFile"
        Me.ButtonSaveFile.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonSaveFile.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.ButtonSaveFile.Size = New System.Drawing.Size(139, 28)
        Me.ButtonSaveFile.TabIndex = 535
        Me.ButtonSaveFile.Text = "حقظ ملف اسكربت"
        '
        'ButtonGenerateScriptAll
        '
        Me.ButtonGenerateScriptAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonGenerateScriptAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonGenerateScriptAll.DefaultScheme = True
        Me.ButtonGenerateScriptAll.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonGenerateScriptAll.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonGenerateScriptAll.Hint = ""
        Me.ButtonGenerateScriptAll.Location = New System.Drawing.Point(12, 325)
        Me.ButtonGenerateScriptAll.Name = "ButtonGenerateScriptAll"
        Me.ButtonGenerateScriptAll.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonGenerateScriptAll.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.ButtonGenerateScriptAll.Size = New System.Drawing.Size(160, 28)
        Me.ButtonGenerateScriptAll.TabIndex = 536
        Me.ButtonGenerateScriptAll.Text = "عرض اسكربت كل الجداول"
        '
        'TextBox1
        '
        Me.TextBox1.Enabled = False
        Me.TextBox1.ForeColor = System.Drawing.Color.Blue
        Me.TextBox1.Location = New System.Drawing.Point(12, 187)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox1.Size = New System.Drawing.Size(569, 132)
        Me.TextBox1.TabIndex = 537
        '
        'Buttonopenfile
        '
        Me.Buttonopenfile.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Buttonopenfile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Buttonopenfile.DefaultScheme = True
        Me.Buttonopenfile.DialogResult = System.Windows.Forms.DialogResult.None
        Me.Buttonopenfile.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Buttonopenfile.Hint = ""
        Me.Buttonopenfile.Location = New System.Drawing.Point(477, 325)
        Me.Buttonopenfile.Name = "Buttonopenfile"
        Me.Buttonopenfile.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Buttonopenfile.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.Buttonopenfile.Size = New System.Drawing.Size(105, 28)
        Me.Buttonopenfile.TabIndex = 538
        Me.Buttonopenfile.Text = "فتح ملف اسكربت"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ComboBox3
        '
        Me.ComboBox3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(121, 139)
        Me.ComboBox3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox3.Size = New System.Drawing.Size(324, 24)
        Me.ComboBox3.TabIndex = 559
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(117, 116)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 19)
        Me.Label3.TabIndex = 558
        Me.Label3.Text = "الجداول"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(115, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 19)
        Me.Label2.TabIndex = 557
        Me.Label2.Text = "السرفر"
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(119, 32)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox1.Size = New System.Drawing.Size(326, 24)
        Me.ComboBox1.TabIndex = 556
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(117, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 19)
        Me.Label1.TabIndex = 555
        Me.Label1.Text = "قواعد البيانات"
        '
        'ComboBox2
        '
        Me.ComboBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(119, 88)
        Me.ComboBox2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox2.Size = New System.Drawing.Size(326, 24)
        Me.ComboBox2.TabIndex = 554
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(16, 165)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 19)
        Me.Label4.TabIndex = 560
        Me.Label4.Text = "الاسكربت"
        '
        'frmGenerateScript
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(593, 365)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.Buttonopenfile)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.ButtonGenerateScriptAll)
        Me.Controls.Add(Me.ButtonSaveFile)
        Me.Controls.Add(Me.BUTTONGenerateScript)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.MaximizeBox = False
        Me.Name = "frmGenerateScript"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "عارض الاسكربت"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BUTTONGenerateScript As PinkieControls.ButtonXP
    Friend WithEvents ButtonSaveFile As PinkieControls.ButtonXP
    Friend WithEvents ButtonGenerateScriptAll As PinkieControls.ButtonXP
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Buttonopenfile As PinkieControls.ButtonXP
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
