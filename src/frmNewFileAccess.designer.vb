<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewFileAccess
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNewFileAccess))
        Me.ButtonNCREATEDATABASEACCESS = New PinkieControls.ButtonXP
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.Button1 = New PinkieControls.ButtonXP
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.List1 = New System.Windows.Forms.ListBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.ButtonSAVEDEFDATABASE = New PinkieControls.ButtonXP
        Me.SuspendLayout()
        '
        'ButtonNCREATEDATABASEACCESS
        '
        Me.ButtonNCREATEDATABASEACCESS.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonNCREATEDATABASEACCESS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonNCREATEDATABASEACCESS.DefaultScheme = True
        Me.ButtonNCREATEDATABASEACCESS.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonNCREATEDATABASEACCESS.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonNCREATEDATABASEACCESS.Hint = ""
        Me.ButtonNCREATEDATABASEACCESS.Location = New System.Drawing.Point(23, 162)
        Me.ButtonNCREATEDATABASEACCESS.Name = "ButtonNCREATEDATABASEACCESS"
        Me.ButtonNCREATEDATABASEACCESS.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonNCREATEDATABASEACCESS.Scheme = PinkieControls.ButtonXP.Schemes.Blue
        Me.ButtonNCREATEDATABASEACCESS.Size = New System.Drawing.Size(221, 38)
        Me.ButtonNCREATEDATABASEACCESS.TabIndex = 574
        Me.ButtonNCREATEDATABASEACCESS.Text = "أنشاء قاعدة بيانات أكسس للبرنامج"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.DefaultScheme = True
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.None
        Me.Button1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Button1.Hint = ""
        Me.Button1.Location = New System.Drawing.Point(23, 22)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Button1.Scheme = PinkieControls.ButtonXP.Schemes.Blue
        Me.Button1.Size = New System.Drawing.Size(39, 32)
        Me.Button1.TabIndex = 580
        Me.Button1.Text = "..."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(68, 35)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(164, 19)
        Me.Label5.TabIndex = 579
        Me.Label5.Text = "حدد اسم ومسار قاعدة البيانات"
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.HideSelection = False
        Me.TextBox3.Location = New System.Drawing.Point(23, 118)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox3.Size = New System.Drawing.Size(477, 26)
        Me.TextBox3.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(28, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 19)
        Me.Label1.TabIndex = 584
        Me.Label1.Text = "كلمة السر"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.HideSelection = False
        Me.TextBox1.Location = New System.Drawing.Point(23, 57)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox1.Size = New System.Drawing.Size(477, 26)
        Me.TextBox1.TabIndex = 1
        '
        'List1
        '
        Me.List1.BackColor = System.Drawing.Color.White
        Me.List1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.List1.DisplayMember = "CUSTOMERS.CUSTOMERNAME"
        Me.List1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.List1.ForeColor = System.Drawing.Color.Black
        Me.List1.ItemHeight = 19
        Me.List1.Location = New System.Drawing.Point(511, 63)
        Me.List1.Name = "List1"
        Me.List1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List1.Size = New System.Drawing.Size(249, 175)
        Me.List1.TabIndex = 587
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(507, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(151, 19)
        Me.Label2.TabIndex = 588
        Me.Label2.Text = "اسماء جداول قاعدة البيانات"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.ForeColor = System.Drawing.Color.Gold
        Me.ProgressBar1.Location = New System.Drawing.Point(23, 213)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(477, 31)
        Me.ProgressBar1.TabIndex = 589
        Me.ProgressBar1.Visible = False
        '
        'ButtonSAVEDEFDATABASE
        '
        Me.ButtonSAVEDEFDATABASE.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonSAVEDEFDATABASE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSAVEDEFDATABASE.DefaultScheme = True
        Me.ButtonSAVEDEFDATABASE.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonSAVEDEFDATABASE.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonSAVEDEFDATABASE.Hint = ""
        Me.ButtonSAVEDEFDATABASE.Location = New System.Drawing.Point(279, 162)
        Me.ButtonSAVEDEFDATABASE.Name = "ButtonSAVEDEFDATABASE"
        Me.ButtonSAVEDEFDATABASE.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonSAVEDEFDATABASE.Scheme = PinkieControls.ButtonXP.Schemes.Blue
        Me.ButtonSAVEDEFDATABASE.Size = New System.Drawing.Size(221, 38)
        Me.ButtonSAVEDEFDATABASE.TabIndex = 590
        Me.ButtonSAVEDEFDATABASE.Text = "الحفظ كقاعدة أفتراضية للبرنامج"
        '
        'frmNewFileAccess
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(772, 260)
        Me.Controls.Add(Me.ButtonSAVEDEFDATABASE)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.List1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ButtonNCREATEDATABASEACCESS)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.MaximizeBox = False
        Me.Name = "frmNewFileAccess"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ملف جديد - قاعدة بيانات أكسس للبرنامج"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonNCREATEDATABASEACCESS As PinkieControls.ButtonXP
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Button1 As PinkieControls.ButtonXP
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents List1 As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ButtonSAVEDEFDATABASE As PinkieControls.ButtonXP
End Class
