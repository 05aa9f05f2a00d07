<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Properties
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
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lblLocation As System.Windows.Forms.Label
    Friend WithEvents lblAccessed As System.Windows.Forms.Label
    Friend WithEvents lblModified As System.Windows.Forms.Label
    Friend WithEvents lblCreated As System.Windows.Forms.Label
    Friend WithEvents lblSize As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtname As System.Windows.Forms.TextBox
    Friend WithEvents imgPB As System.Windows.Forms.PictureBox
    Friend WithEvents lblformat As System.Windows.Forms.Label
    Friend WithEvents lblfilesize As System.Windows.Forms.Label
    Friend WithEvents lblheight As System.Windows.Forms.Label
    Friend WithEvents lblwidth As System.Windows.Forms.Label
    Friend WithEvents chkHidden As System.Windows.Forms.CheckBox
    Friend WithEvents chkReadOnly As System.Windows.Forms.CheckBox
    Friend WithEvents chkArchieve As System.Windows.Forms.CheckBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkCompressed As System.Windows.Forms.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frm_Properties))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkHidden = New System.Windows.Forms.CheckBox
        Me.chkReadOnly = New System.Windows.Forms.CheckBox
        Me.chkArchieve = New System.Windows.Forms.CheckBox
        Me.lblLocation = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblAccessed = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblModified = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblCreated = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblSize = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.chkCompressed = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblformat = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.lblfilesize = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.lblheight = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.lblwidth = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.imgPB = New System.Windows.Forms.PictureBox
        Me.txtname = New System.Windows.Forms.TextBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.chkHidden, Me.chkReadOnly, Me.chkArchieve, Me.lblLocation, Me.Label2, Me.lblAccessed, Me.Label10, Me.lblModified, Me.Label8, Me.lblCreated, Me.Label6, Me.lblSize, Me.Label4, Me.Label21})
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(8, 72)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(280, 280)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "File Properties"
        '
        'chkHidden
        '
        Me.chkHidden.BackColor = System.Drawing.Color.Transparent
        Me.chkHidden.Enabled = False
        Me.chkHidden.ForeColor = System.Drawing.Color.White
        Me.chkHidden.Location = New System.Drawing.Point(104, 248)
        Me.chkHidden.Name = "chkHidden"
        Me.chkHidden.TabIndex = 28
        Me.chkHidden.Text = "Hidden"
        '
        'chkReadOnly
        '
        Me.chkReadOnly.BackColor = System.Drawing.Color.Transparent
        Me.chkReadOnly.Enabled = False
        Me.chkReadOnly.ForeColor = System.Drawing.Color.White
        Me.chkReadOnly.Location = New System.Drawing.Point(104, 224)
        Me.chkReadOnly.Name = "chkReadOnly"
        Me.chkReadOnly.TabIndex = 27
        Me.chkReadOnly.Text = "Read Only"
        '
        'chkArchieve
        '
        Me.chkArchieve.BackColor = System.Drawing.Color.Transparent
        Me.chkArchieve.Enabled = False
        Me.chkArchieve.ForeColor = System.Drawing.Color.White
        Me.chkArchieve.Location = New System.Drawing.Point(104, 200)
        Me.chkArchieve.Name = "chkArchieve"
        Me.chkArchieve.TabIndex = 26
        Me.chkArchieve.Text = "Archive"
        '
        'lblLocation
        '
        Me.lblLocation.BackColor = System.Drawing.Color.Transparent
        Me.lblLocation.ForeColor = System.Drawing.Color.White
        Me.lblLocation.Location = New System.Drawing.Point(104, 24)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(168, 23)
        Me.lblLocation.TabIndex = 25
        Me.lblLocation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(12, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 16)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Location :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAccessed
        '
        Me.lblAccessed.BackColor = System.Drawing.Color.Transparent
        Me.lblAccessed.ForeColor = System.Drawing.Color.White
        Me.lblAccessed.Location = New System.Drawing.Point(104, 176)
        Me.lblAccessed.Name = "lblAccessed"
        Me.lblAccessed.Size = New System.Drawing.Size(168, 24)
        Me.lblAccessed.TabIndex = 19
        Me.lblAccessed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(16, 176)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 16)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Accessed :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblModified
        '
        Me.lblModified.BackColor = System.Drawing.Color.Transparent
        Me.lblModified.ForeColor = System.Drawing.Color.White
        Me.lblModified.Location = New System.Drawing.Point(104, 144)
        Me.lblModified.Name = "lblModified"
        Me.lblModified.Size = New System.Drawing.Size(168, 24)
        Me.lblModified.TabIndex = 17
        Me.lblModified.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(16, 137)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 23)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Modified :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCreated
        '
        Me.lblCreated.BackColor = System.Drawing.Color.Transparent
        Me.lblCreated.ForeColor = System.Drawing.Color.White
        Me.lblCreated.Location = New System.Drawing.Point(104, 104)
        Me.lblCreated.Name = "lblCreated"
        Me.lblCreated.Size = New System.Drawing.Size(168, 24)
        Me.lblCreated.TabIndex = 15
        Me.lblCreated.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(16, 104)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 16)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Created :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSize
        '
        Me.lblSize.BackColor = System.Drawing.Color.Transparent
        Me.lblSize.ForeColor = System.Drawing.Color.White
        Me.lblSize.Location = New System.Drawing.Point(104, 64)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.Size = New System.Drawing.Size(168, 24)
        Me.lblSize.TabIndex = 13
        Me.lblSize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(16, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Size :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(16, 216)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(72, 16)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "Attributes :"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.BackgroundImage = CType(resources.GetObject("GroupBox2.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.chkCompressed, Me.Label1, Me.lblformat, Me.Label19, Me.lblfilesize, Me.Label14, Me.lblheight, Me.Label16, Me.lblwidth, Me.Label20})
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(304, 72)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(280, 280)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Image Attributes"
        '
        'chkCompressed
        '
        Me.chkCompressed.BackColor = System.Drawing.Color.Transparent
        Me.chkCompressed.Enabled = False
        Me.chkCompressed.ForeColor = System.Drawing.Color.White
        Me.chkCompressed.Location = New System.Drawing.Point(120, 176)
        Me.chkCompressed.Name = "chkCompressed"
        Me.chkCompressed.TabIndex = 33
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(8, 176)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "Compressed :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblformat
        '
        Me.lblformat.BackColor = System.Drawing.Color.Transparent
        Me.lblformat.ForeColor = System.Drawing.Color.White
        Me.lblformat.Location = New System.Drawing.Point(120, 24)
        Me.lblformat.Name = "lblformat"
        Me.lblformat.Size = New System.Drawing.Size(144, 23)
        Me.lblformat.TabIndex = 31
        Me.lblformat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(8, 24)
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 30
        Me.Label19.Text = "Format :"
        '
        'lblfilesize
        '
        Me.lblfilesize.BackColor = System.Drawing.Color.Transparent
        Me.lblfilesize.ForeColor = System.Drawing.Color.White
        Me.lblfilesize.Location = New System.Drawing.Point(120, 144)
        Me.lblfilesize.Name = "lblfilesize"
        Me.lblfilesize.Size = New System.Drawing.Size(144, 23)
        Me.lblfilesize.TabIndex = 27
        Me.lblfilesize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(8, 144)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "File Size :"
        '
        'lblheight
        '
        Me.lblheight.BackColor = System.Drawing.Color.Transparent
        Me.lblheight.ForeColor = System.Drawing.Color.White
        Me.lblheight.Location = New System.Drawing.Point(120, 104)
        Me.lblheight.Name = "lblheight"
        Me.lblheight.Size = New System.Drawing.Size(144, 23)
        Me.lblheight.TabIndex = 25
        Me.lblheight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(8, 104)
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 24
        Me.Label16.Text = "Height :"
        '
        'lblwidth
        '
        Me.lblwidth.BackColor = System.Drawing.Color.Transparent
        Me.lblwidth.ForeColor = System.Drawing.Color.White
        Me.lblwidth.Location = New System.Drawing.Point(120, 64)
        Me.lblwidth.Name = "lblwidth"
        Me.lblwidth.Size = New System.Drawing.Size(144, 23)
        Me.lblwidth.TabIndex = 23
        Me.lblwidth.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(8, 64)
        Me.Label20.Name = "Label20"
        Me.Label20.TabIndex = 22
        Me.Label20.Text = "Width :"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Location = New System.Drawing.Point(504, 360)
        Me.Button1.Name = "Button1"
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "&OK"
        '
        'imgPB
        '
        Me.imgPB.BackColor = System.Drawing.Color.Transparent
        Me.imgPB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.imgPB.Location = New System.Drawing.Point(16, 8)
        Me.imgPB.Name = "imgPB"
        Me.imgPB.Size = New System.Drawing.Size(72, 50)
        Me.imgPB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPB.TabIndex = 3
        Me.imgPB.TabStop = False
        '
        'txtname
        '
        Me.txtname.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtname.Location = New System.Drawing.Point(96, 40)
        Me.txtname.Name = "txtname"
        Me.txtname.Size = New System.Drawing.Size(488, 20)
        Me.txtname.TabIndex = 4
        Me.txtname.Text = ""
        '
        'frm_Properties
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(592, 398)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtname, Me.imgPB, Me.Button1, Me.GroupBox1, Me.GroupBox2})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_Properties"
        Me.Text = "Properties for"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
