<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Levels
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Aimg As System.Windows.Forms.PictureBox
    Friend WithEvents Bimg As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents nudgamma As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents nudalpha As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents nudG As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudR As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudB As System.Windows.Forms.NumericUpDown

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frm_Levels))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.nudalpha = New System.Windows.Forms.NumericUpDown
        Me.Label6 = New System.Windows.Forms.Label
        Me.nudgamma = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.nudG = New System.Windows.Forms.NumericUpDown
        Me.nudR = New System.Windows.Forms.NumericUpDown
        Me.nudB = New System.Windows.Forms.NumericUpDown
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Bimg = New System.Windows.Forms.PictureBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Aimg = New System.Windows.Forms.PictureBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        CType(Me.nudalpha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudgamma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label7, Me.nudalpha, Me.Label6, Me.nudgamma, Me.Label3, Me.Label2, Me.Label1, Me.nudG, Me.nudR, Me.nudB})
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(344, 384)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Levels"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(24, 296)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Alpha"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudalpha
        '
        Me.nudalpha.DecimalPlaces = 2
        Me.nudalpha.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudalpha.Location = New System.Drawing.Point(24, 320)
        Me.nudalpha.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudalpha.Name = "nudalpha"
        Me.nudalpha.Size = New System.Drawing.Size(288, 20)
        Me.nudalpha.TabIndex = 12
        Me.nudalpha.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(24, 232)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Gamma"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudgamma
        '
        Me.nudgamma.DecimalPlaces = 2
        Me.nudgamma.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudgamma.Location = New System.Drawing.Point(24, 256)
        Me.nudgamma.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudgamma.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudgamma.Name = "nudgamma"
        Me.nudgamma.Size = New System.Drawing.Size(288, 20)
        Me.nudgamma.TabIndex = 10
        Me.nudgamma.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(24, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "BLUE"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(24, 168)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "GREEN"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(24, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "RED"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudG
        '
        Me.nudG.DecimalPlaces = 1
        Me.nudG.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudG.Location = New System.Drawing.Point(24, 190)
        Me.nudG.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudG.Name = "nudG"
        Me.nudG.Size = New System.Drawing.Size(288, 20)
        Me.nudG.TabIndex = 5
        Me.nudG.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudR
        '
        Me.nudR.DecimalPlaces = 1
        Me.nudR.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudR.Location = New System.Drawing.Point(24, 123)
        Me.nudR.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudR.Name = "nudR"
        Me.nudR.Size = New System.Drawing.Size(288, 20)
        Me.nudR.TabIndex = 4
        Me.nudR.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudB
        '
        Me.nudB.DecimalPlaces = 1
        Me.nudB.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudB.Location = New System.Drawing.Point(24, 56)
        Me.nudB.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudB.Name = "nudB"
        Me.nudB.Size = New System.Drawing.Size(288, 20)
        Me.nudB.TabIndex = 3
        Me.nudB.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Location = New System.Drawing.Point(456, 368)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(56, 23)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "O&K"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label5, Me.Bimg, Me.Label4, Me.Aimg})
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(368, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(208, 344)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Preview"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(16, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 16)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Before"
        '
        'Bimg
        '
        Me.Bimg.BackColor = System.Drawing.Color.Transparent
        Me.Bimg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Bimg.Location = New System.Drawing.Point(16, 32)
        Me.Bimg.Name = "Bimg"
        Me.Bimg.Size = New System.Drawing.Size(176, 136)
        Me.Bimg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Bimg.TabIndex = 12
        Me.Bimg.TabStop = False
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(16, 176)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 16)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "After"
        '
        'Aimg
        '
        Me.Aimg.BackColor = System.Drawing.Color.Transparent
        Me.Aimg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Aimg.Location = New System.Drawing.Point(16, 192)
        Me.Aimg.Name = "Aimg"
        Me.Aimg.Size = New System.Drawing.Size(176, 136)
        Me.Aimg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Aimg.TabIndex = 13
        Me.Aimg.TabStop = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Transparent
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button3.Location = New System.Drawing.Point(520, 368)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(56, 23)
        Me.Button3.TabIndex = 13
        Me.Button3.Text = "&Cancel"
        '
        'frm_Levels
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(586, 400)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button3, Me.GroupBox2, Me.Button1, Me.GroupBox1})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_Levels"
        Me.Text = "Levels"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.nudalpha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudgamma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
