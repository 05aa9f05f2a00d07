<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLOGIN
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLOGIN))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TEXTBOX1 = New System.Windows.Forms.TextBox()
        Me.TEXTBOX2 = New System.Windows.Forms.TextBox()
        Me.OKBUTTON = New PinkieControls.ButtonXP()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.COMBO1 = New System.Windows.Forms.ComboBox()
        Me.ButtonCHOOSEACCESSDATABASE = New PinkieControls.ButtonXP()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ButtonAttachDatabase = New PinkieControls.ButtonXP()
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(286, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 22)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "كلمة المرور"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(274, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 22)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "اسم المستخدم"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TEXTBOX1
        '
        Me.TEXTBOX1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TEXTBOX1.Location = New System.Drawing.Point(12, 11)
        Me.TEXTBOX1.Name = "TEXTBOX1"
        Me.TEXTBOX1.Size = New System.Drawing.Size(252, 29)
        Me.TEXTBOX1.TabIndex = 0
        Me.TEXTBOX1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TEXTBOX2
        '
        Me.TEXTBOX2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TEXTBOX2.Location = New System.Drawing.Point(12, 40)
        Me.TEXTBOX2.Name = "TEXTBOX2"
        Me.TEXTBOX2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TEXTBOX2.Size = New System.Drawing.Size(252, 29)
        Me.TEXTBOX2.TabIndex = 1
        Me.TEXTBOX2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OKBUTTON
        '
        Me.OKBUTTON.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OKBUTTON.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OKBUTTON.DefaultScheme = True
        Me.OKBUTTON.DialogResult = System.Windows.Forms.DialogResult.None
        Me.OKBUTTON.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.OKBUTTON.Hint = ""
        Me.OKBUTTON.Location = New System.Drawing.Point(12, 80)
        Me.OKBUTTON.Name = "OKBUTTON"
        Me.OKBUTTON.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OKBUTTON.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.OKBUTTON.Size = New System.Drawing.Size(68, 37)
        Me.OKBUTTON.TabIndex = 423
        Me.OKBUTTON.Text = "دخول"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 10
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 10
        '
        'Timer3
        '
        Me.Timer3.Interval = 10
        '
        'Timer4
        '
        Me.Timer4.Enabled = True
        Me.Timer4.Interval = 20000
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(95, 95)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(219, 22)
        Me.Label4.TabIndex = 542
        Me.Label4.Text = "قاعدة البيانات الافتراضية - سيكول"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'COMBO1
        '
        Me.COMBO1.ForeColor = System.Drawing.Color.Blue
        Me.COMBO1.FormattingEnabled = True
        Me.COMBO1.Location = New System.Drawing.Point(14, 127)
        Me.COMBO1.Name = "COMBO1"
        Me.COMBO1.Size = New System.Drawing.Size(345, 30)
        Me.COMBO1.TabIndex = 543
        '
        'ButtonCHOOSEACCESSDATABASE
        '
        Me.ButtonCHOOSEACCESSDATABASE.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonCHOOSEACCESSDATABASE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonCHOOSEACCESSDATABASE.DefaultScheme = True
        Me.ButtonCHOOSEACCESSDATABASE.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonCHOOSEACCESSDATABASE.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonCHOOSEACCESSDATABASE.Hint = ""
        Me.ButtonCHOOSEACCESSDATABASE.Location = New System.Drawing.Point(320, 163)
        Me.ButtonCHOOSEACCESSDATABASE.Name = "ButtonCHOOSEACCESSDATABASE"
        Me.ButtonCHOOSEACCESSDATABASE.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonCHOOSEACCESSDATABASE.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.ButtonCHOOSEACCESSDATABASE.Size = New System.Drawing.Size(39, 32)
        Me.ButtonCHOOSEACCESSDATABASE.TabIndex = 581
        Me.ButtonCHOOSEACCESSDATABASE.Text = "..."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.GreenYellow
        Me.Label3.Location = New System.Drawing.Point(2, 212)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 16)
        Me.Label3.TabIndex = 582
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(97, 173)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(217, 22)
        Me.Label5.TabIndex = 583
        Me.Label5.Text = "قاعدة البيانات الافتراضية - أكسس"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonAttachDatabase
        '
        Me.ButtonAttachDatabase.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonAttachDatabase.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonAttachDatabase.DefaultScheme = True
        Me.ButtonAttachDatabase.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonAttachDatabase.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonAttachDatabase.Hint = ""
        Me.ButtonAttachDatabase.Location = New System.Drawing.Point(320, 89)
        Me.ButtonAttachDatabase.Name = "ButtonAttachDatabase"
        Me.ButtonAttachDatabase.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonAttachDatabase.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.ButtonAttachDatabase.Size = New System.Drawing.Size(39, 32)
        Me.ButtonAttachDatabase.TabIndex = 584
        Me.ButtonAttachDatabase.Text = "..."
        '
        'Timer5
        '
        Me.Timer5.Enabled = True
        Me.Timer5.Interval = 2000
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Yellow
        Me.Label6.Location = New System.Drawing.Point(2, 212)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(0, 16)
        Me.Label6.TabIndex = 586
        '
        'LinkLabel1
        '
        Me.LinkLabel1.ActiveLinkColor = System.Drawing.Color.Gold
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.ForeColor = System.Drawing.Color.Lime
        Me.LinkLabel1.LinkColor = System.Drawing.Color.GreenYellow
        Me.LinkLabel1.Location = New System.Drawing.Point(66, 243)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(222, 22)
        Me.LinkLabel1.TabIndex = 587
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "تشغيل نسخة تجريبية لمدة 10 أيام"
        '
        'frmLOGIN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 22.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(391, 283)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ButtonAttachDatabase)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ButtonCHOOSEACCESSDATABASE)
        Me.Controls.Add(Me.COMBO1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.OKBUTTON)
        Me.Controls.Add(Me.TEXTBOX2)
        Me.Controls.Add(Me.TEXTBOX1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.MaximizeBox = False
        Me.Name = "frmLOGIN"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "برنامج المحاسب 2011"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label

    Friend WithEvents TEXTBOX1 As System.Windows.Forms.TextBox
    Friend WithEvents TEXTBOX2 As System.Windows.Forms.TextBox
    Friend WithEvents OKBUTTON As PinkieControls.ButtonXP
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents Timer2 As System.Windows.Forms.Timer
    Public WithEvents Timer3 As System.Windows.Forms.Timer
    Public WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents COMBO1 As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonCHOOSEACCESSDATABASE As PinkieControls.ButtonXP
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ButtonAttachDatabase As PinkieControls.ButtonXP
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
End Class
