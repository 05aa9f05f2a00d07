<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGoogleSearch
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGoogleSearch))
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.FullButton = New PinkieControls.ButtonXP
        Me.TEXTBOX1 = New System.Windows.Forms.TextBox
        Me.ButtonXP1 = New PinkieControls.ButtonXP
        Me.ButtonXP2 = New PinkieControls.ButtonXP
        Me.ButtonXP3 = New PinkieControls.ButtonXP
        Me.ButtonFavourate = New PinkieControls.ButtonXP
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Buttonadvancesearch = New PinkieControls.ButtonXP
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(15, 98)
        Me.WebBrowser1.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(40, 34)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(772, 417)
        Me.WebBrowser1.TabIndex = 2
        '
        'FullButton
        '
        Me.FullButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FullButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FullButton.DefaultScheme = True
        Me.FullButton.DialogResult = System.Windows.Forms.DialogResult.None
        Me.FullButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FullButton.Hint = ""
        Me.FullButton.Location = New System.Drawing.Point(88, 51)
        Me.FullButton.Name = "FullButton"
        Me.FullButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.FullButton.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.FullButton.Size = New System.Drawing.Size(63, 41)
        Me.FullButton.TabIndex = 461
        Me.FullButton.Text = "فتح الكل"
        '
        'TEXTBOX1
        '
        Me.TEXTBOX1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TEXTBOX1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TEXTBOX1.ForeColor = System.Drawing.Color.Blue
        Me.TEXTBOX1.Location = New System.Drawing.Point(12, 12)
        Me.TEXTBOX1.Name = "TEXTBOX1"
        Me.TEXTBOX1.Size = New System.Drawing.Size(771, 29)
        Me.TEXTBOX1.TabIndex = 462
        Me.TEXTBOX1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonXP1
        '
        Me.ButtonXP1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonXP1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonXP1.DefaultScheme = True
        Me.ButtonXP1.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonXP1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonXP1.Hint = ""
        Me.ButtonXP1.Location = New System.Drawing.Point(151, 51)
        Me.ButtonXP1.Name = "ButtonXP1"
        Me.ButtonXP1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonXP1.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.ButtonXP1.Size = New System.Drawing.Size(55, 41)
        Me.ButtonXP1.TabIndex = 463
        Me.ButtonXP1.Text = "فتح"
        '
        'ButtonXP2
        '
        Me.ButtonXP2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonXP2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonXP2.DefaultScheme = True
        Me.ButtonXP2.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonXP2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonXP2.Hint = ""
        Me.ButtonXP2.Location = New System.Drawing.Point(206, 51)
        Me.ButtonXP2.Name = "ButtonXP2"
        Me.ButtonXP2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonXP2.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.ButtonXP2.Size = New System.Drawing.Size(55, 41)
        Me.ButtonXP2.TabIndex = 464
        Me.ButtonXP2.Text = "السايق"
        '
        'ButtonXP3
        '
        Me.ButtonXP3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonXP3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonXP3.DefaultScheme = True
        Me.ButtonXP3.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonXP3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonXP3.Hint = ""
        Me.ButtonXP3.Location = New System.Drawing.Point(261, 51)
        Me.ButtonXP3.Name = "ButtonXP3"
        Me.ButtonXP3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonXP3.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.ButtonXP3.Size = New System.Drawing.Size(55, 41)
        Me.ButtonXP3.TabIndex = 465
        Me.ButtonXP3.Text = "التالى"
        '
        'ButtonFavourate
        '
        Me.ButtonFavourate.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonFavourate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonFavourate.DefaultScheme = True
        Me.ButtonFavourate.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonFavourate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonFavourate.Hint = ""
        Me.ButtonFavourate.Location = New System.Drawing.Point(316, 51)
        Me.ButtonFavourate.Name = "ButtonFavourate"
        Me.ButtonFavourate.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonFavourate.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.ButtonFavourate.Size = New System.Drawing.Size(102, 41)
        Me.ButtonFavourate.TabIndex = 466
        Me.ButtonFavourate.Text = "أضف للمفضلة"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"عربى", "انجليزى"})
        Me.ComboBox1.Location = New System.Drawing.Point(491, 63)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 27)
        Me.ComboBox1.TabIndex = 467
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(425, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 19)
        Me.Label1.TabIndex = 468
        Me.Label1.Text = "لغة البحث"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(617, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 19)
        Me.Label2.TabIndex = 469
        Me.Label2.Text = "حدد عدد النتائج"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(682, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 19)
        Me.Label3.TabIndex = 470
        '
        'Buttonadvancesearch
        '
        Me.Buttonadvancesearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Buttonadvancesearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Buttonadvancesearch.DefaultScheme = True
        Me.Buttonadvancesearch.DialogResult = System.Windows.Forms.DialogResult.None
        Me.Buttonadvancesearch.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Buttonadvancesearch.Hint = ""
        Me.Buttonadvancesearch.Location = New System.Drawing.Point(12, 51)
        Me.Buttonadvancesearch.Name = "Buttonadvancesearch"
        Me.Buttonadvancesearch.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Buttonadvancesearch.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.Buttonadvancesearch.Size = New System.Drawing.Size(76, 41)
        Me.Buttonadvancesearch.TabIndex = 471
        Me.Buttonadvancesearch.Text = "بحث متقدم"
        '
        'ListView1
        '
        Me.ListView1.BackColor = System.Drawing.SystemColors.Info
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader1})
        Me.ListView1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.ForeColor = System.Drawing.Color.Brown
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(15, 98)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(772, 419)
        Me.ListView1.TabIndex = 472
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "الرابط"
        Me.ColumnHeader2.Width = 450
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "العنوان"
        Me.ColumnHeader1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader1.Width = 315
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDown1.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown1.Location = New System.Drawing.Point(710, 66)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(73, 26)
        Me.NumericUpDown1.TabIndex = 473
        Me.NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown1.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'ProgressBar1
        '
        Me.ProgressBar1.ForeColor = System.Drawing.Color.Lime
        Me.ProgressBar1.Location = New System.Drawing.Point(15, 517)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(191, 23)
        Me.ProgressBar1.TabIndex = 474
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Location = New System.Drawing.Point(212, 522)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(575, 13)
        Me.Panel1.TabIndex = 476
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(0, 16)
        Me.Label4.TabIndex = 476
        '
        'frmGoogleSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(800, 542)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.NumericUpDown1)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Buttonadvancesearch)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.ButtonFavourate)
        Me.Controls.Add(Me.ButtonXP3)
        Me.Controls.Add(Me.ButtonXP2)
        Me.Controls.Add(Me.ButtonXP1)
        Me.Controls.Add(Me.TEXTBOX1)
        Me.Controls.Add(Me.FullButton)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.MaximizeBox = False
        Me.Name = "frmGoogleSearch"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "البحث على الانترنت"
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents FullButton As PinkieControls.ButtonXP
    Friend WithEvents TEXTBOX1 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonXP1 As PinkieControls.ButtonXP
    Friend WithEvents ButtonXP2 As PinkieControls.ButtonXP
    Friend WithEvents ButtonXP3 As PinkieControls.ButtonXP
    Friend WithEvents ButtonFavourate As PinkieControls.ButtonXP
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Buttonadvancesearch As PinkieControls.ButtonXP
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
