<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmENG3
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmENG3))
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.WebBrowser5 = New System.Windows.Forms.WebBrowser
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.WebBrowser4 = New System.Windows.Forms.WebBrowser
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.WebBrowser6 = New System.Windows.Forms.WebBrowser
        Me.ButtonPRINT = New PinkieControls.ButtonXP
        Me.ButtonPRNTPREV = New PinkieControls.ButtonXP
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.ButtonSAVAS = New PinkieControls.ButtonXP
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.WebBrowser3 = New System.Windows.Forms.WebBrowser
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.ForwardButton = New PinkieControls.ButtonXP
        Me.BackButton = New PinkieControls.ButtonXP
        Me.ButtonPROPERTY = New PinkieControls.ButtonXP
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabPage5
        '
        Me.TabPage5.AutoScroll = True
        Me.TabPage5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage5.Controls.Add(Me.WebBrowser5)
        Me.TabPage5.Location = New System.Drawing.Point(4, 28)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(811, 385)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "المكتبة الخامسة"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'WebBrowser5
        '
        Me.WebBrowser5.Location = New System.Drawing.Point(-33, -13)
        Me.WebBrowser5.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.WebBrowser5.MinimumSize = New System.Drawing.Size(40, 34)
        Me.WebBrowser5.Name = "WebBrowser5"
        Me.WebBrowser5.Size = New System.Drawing.Size(801, 431)
        Me.WebBrowser5.TabIndex = 7
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(-6, -5)
        Me.WebBrowser1.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(40, 34)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(795, 431)
        Me.WebBrowser1.TabIndex = 6
        '
        'WebBrowser4
        '
        Me.WebBrowser4.Location = New System.Drawing.Point(-14, -13)
        Me.WebBrowser4.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.WebBrowser4.MinimumSize = New System.Drawing.Size(40, 34)
        Me.WebBrowser4.Name = "WebBrowser4"
        Me.WebBrowser4.Size = New System.Drawing.Size(795, 431)
        Me.WebBrowser4.TabIndex = 7
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.WebBrowser6)
        Me.TabPage6.Location = New System.Drawing.Point(4, 28)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(811, 385)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "المكتبة السادسة"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'WebBrowser6
        '
        Me.WebBrowser6.Location = New System.Drawing.Point(5, -24)
        Me.WebBrowser6.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.WebBrowser6.MinimumSize = New System.Drawing.Size(40, 34)
        Me.WebBrowser6.Name = "WebBrowser6"
        Me.WebBrowser6.Size = New System.Drawing.Size(801, 431)
        Me.WebBrowser6.TabIndex = 8
        '
        'ButtonPRINT
        '
        Me.ButtonPRINT.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonPRINT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonPRINT.DefaultScheme = True
        Me.ButtonPRINT.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonPRINT.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonPRINT.Hint = ""
        Me.ButtonPRINT.Location = New System.Drawing.Point(645, 2)
        Me.ButtonPRINT.Name = "ButtonPRINT"
        Me.ButtonPRINT.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonPRINT.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.ButtonPRINT.Size = New System.Drawing.Size(81, 47)
        Me.ButtonPRINT.TabIndex = 493
        Me.ButtonPRINT.Text = "طباعة"
        '
        'ButtonPRNTPREV
        '
        Me.ButtonPRNTPREV.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonPRNTPREV.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonPRNTPREV.DefaultScheme = True
        Me.ButtonPRNTPREV.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonPRNTPREV.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonPRNTPREV.Hint = ""
        Me.ButtonPRNTPREV.Location = New System.Drawing.Point(551, 2)
        Me.ButtonPRNTPREV.Name = "ButtonPRNTPREV"
        Me.ButtonPRNTPREV.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonPRNTPREV.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.ButtonPRNTPREV.Size = New System.Drawing.Size(94, 47)
        Me.ButtonPRNTPREV.TabIndex = 492
        Me.ButtonPRNTPREV.Text = "معاينة طباعة"
        '
        'TabPage4
        '
        Me.TabPage4.AutoScroll = True
        Me.TabPage4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage4.Controls.Add(Me.WebBrowser4)
        Me.TabPage4.Location = New System.Drawing.Point(4, 28)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(811, 385)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "المكتبة الرابعة"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'ButtonSAVAS
        '
        Me.ButtonSAVAS.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonSAVAS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSAVAS.DefaultScheme = True
        Me.ButtonSAVAS.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonSAVAS.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonSAVAS.Hint = ""
        Me.ButtonSAVAS.Location = New System.Drawing.Point(470, 2)
        Me.ButtonSAVAS.Name = "ButtonSAVAS"
        Me.ButtonSAVAS.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonSAVAS.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.ButtonSAVAS.Size = New System.Drawing.Size(81, 47)
        Me.ButtonSAVAS.TabIndex = 491
        Me.ButtonSAVAS.Text = "حفظ بأسم"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.HotTrack = True
        Me.TabControl1.Location = New System.Drawing.Point(-8, 55)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(819, 417)
        Me.TabControl1.TabIndex = 487
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage1.Controls.Add(Me.WebBrowser1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 28)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(811, 385)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "المكتبة الأولى"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage2.Controls.Add(Me.WebBrowser2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 28)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(811, 385)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "المكتبة الثانية"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'WebBrowser2
        '
        Me.WebBrowser2.Location = New System.Drawing.Point(-14, -13)
        Me.WebBrowser2.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.WebBrowser2.MinimumSize = New System.Drawing.Size(40, 34)
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.Size = New System.Drawing.Size(795, 431)
        Me.WebBrowser2.TabIndex = 7
        '
        'TabPage3
        '
        Me.TabPage3.AutoScroll = True
        Me.TabPage3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage3.Controls.Add(Me.WebBrowser3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 28)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(811, 385)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "المكتبة الثالثة"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'WebBrowser3
        '
        Me.WebBrowser3.Location = New System.Drawing.Point(-14, -13)
        Me.WebBrowser3.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.WebBrowser3.MinimumSize = New System.Drawing.Size(40, 34)
        Me.WebBrowser3.Name = "WebBrowser3"
        Me.WebBrowser3.Size = New System.Drawing.Size(795, 431)
        Me.WebBrowser3.TabIndex = 7
        '
        'ProgressBar1
        '
        Me.ProgressBar1.ForeColor = System.Drawing.Color.Lime
        Me.ProgressBar1.Location = New System.Drawing.Point(11, 2)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(291, 47)
        Me.ProgressBar1.TabIndex = 490
        '
        'ForwardButton
        '
        Me.ForwardButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ForwardButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ForwardButton.DefaultScheme = True
        Me.ForwardButton.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ForwardButton.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ForwardButton.Hint = ""
        Me.ForwardButton.Location = New System.Drawing.Point(389, 2)
        Me.ForwardButton.Name = "ForwardButton"
        Me.ForwardButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ForwardButton.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.ForwardButton.Size = New System.Drawing.Size(81, 47)
        Me.ForwardButton.TabIndex = 489
        Me.ForwardButton.Text = "<"
        '
        'BackButton
        '
        Me.BackButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BackButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BackButton.DefaultScheme = True
        Me.BackButton.DialogResult = System.Windows.Forms.DialogResult.None
        Me.BackButton.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BackButton.Hint = ""
        Me.BackButton.Location = New System.Drawing.Point(308, 2)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.BackButton.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.BackButton.Size = New System.Drawing.Size(81, 47)
        Me.BackButton.TabIndex = 488
        Me.BackButton.Text = ">"
        '
        'ButtonPROPERTY
        '
        Me.ButtonPROPERTY.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonPROPERTY.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonPROPERTY.DefaultScheme = True
        Me.ButtonPROPERTY.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonPROPERTY.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonPROPERTY.Hint = ""
        Me.ButtonPROPERTY.Location = New System.Drawing.Point(726, 2)
        Me.ButtonPROPERTY.Name = "ButtonPROPERTY"
        Me.ButtonPROPERTY.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonPROPERTY.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.ButtonPROPERTY.Size = New System.Drawing.Size(81, 47)
        Me.ButtonPROPERTY.TabIndex = 494
        Me.ButtonPROPERTY.Text = "المفضلة"
        '
        'frmENG3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(802, 474)
        Me.Controls.Add(Me.ButtonPRINT)
        Me.Controls.Add(Me.ButtonPRNTPREV)
        Me.Controls.Add(Me.ButtonSAVAS)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.ForwardButton)
        Me.Controls.Add(Me.BackButton)
        Me.Controls.Add(Me.ButtonPROPERTY)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.MaximizeBox = False
        Me.Name = "frmENG3"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "مكتبة المهندس المدنى الثانية"
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents WebBrowser5 As System.Windows.Forms.WebBrowser
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents WebBrowser4 As System.Windows.Forms.WebBrowser
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents WebBrowser6 As System.Windows.Forms.WebBrowser
    Friend WithEvents ButtonPRINT As PinkieControls.ButtonXP
    Friend WithEvents ButtonPRNTPREV As PinkieControls.ButtonXP
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents ButtonSAVAS As PinkieControls.ButtonXP
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents WebBrowser2 As System.Windows.Forms.WebBrowser
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents WebBrowser3 As System.Windows.Forms.WebBrowser
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ForwardButton As PinkieControls.ButtonXP
    Friend WithEvents BackButton As PinkieControls.ButtonXP
    Friend WithEvents ButtonPROPERTY As PinkieControls.ButtonXP
End Class
