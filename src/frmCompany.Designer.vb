<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCompany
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
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.ButtonSAVE = New PinkieControls.ButtonXP
        Me.ButtonDELETE = New PinkieControls.ButtonXP
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Location = New System.Drawing.Point(10, 10)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(600, 180)
        Me.DataGridView1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(510, 203)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 25)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "الكود"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(300, 200)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(200, 26)
        Me.TextBox1.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(510, 238)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 25)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "الاسم"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(10, 235)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(490, 26)
        Me.TextBox2.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(510, 273)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 25)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "العنوان"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(10, 270)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(490, 26)
        Me.TextBox3.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(510, 308)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 25)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "التليفون"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(300, 305)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(200, 26)
        Me.TextBox4.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(200, 308)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 25)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "الفاكس"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(10, 305)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(180, 26)
        Me.TextBox5.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(510, 343)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 25)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "البريد"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(10, 340)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(490, 26)
        Me.TextBox6.TabIndex = 12
        '
        'ButtonSAVE
        '
        Me.ButtonSAVE.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonSAVE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSAVE.DefaultScheme = True
        Me.ButtonSAVE.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonSAVE.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonSAVE.Hint = ""
        Me.ButtonSAVE.Location = New System.Drawing.Point(140, 378)
        Me.ButtonSAVE.Name = "ButtonSAVE"
        Me.ButtonSAVE.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonSAVE.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.ButtonSAVE.Size = New System.Drawing.Size(120, 35)
        Me.ButtonSAVE.TabIndex = 13
        Me.ButtonSAVE.Text = "حفظ"
        '
        'ButtonDELETE
        '
        Me.ButtonDELETE.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonDELETE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonDELETE.DefaultScheme = True
        Me.ButtonDELETE.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonDELETE.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonDELETE.Hint = ""
        Me.ButtonDELETE.Location = New System.Drawing.Point(10, 378)
        Me.ButtonDELETE.Name = "ButtonDELETE"
        Me.ButtonDELETE.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonDELETE.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.ButtonDELETE.Size = New System.Drawing.Size(120, 35)
        Me.ButtonDELETE.TabIndex = 14
        Me.ButtonDELETE.Text = "حذف"
        '
        'frmCompany
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(620, 420)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.ButtonSAVE)
        Me.Controls.Add(Me.ButtonDELETE)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "frmCompany"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "بيانات المنشأة"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSAVE As PinkieControls.ButtonXP
    Friend WithEvents ButtonDELETE As PinkieControls.ButtonXP
End Class
