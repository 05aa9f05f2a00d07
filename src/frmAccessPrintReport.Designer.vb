<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAccessPrintReport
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
        Me.ButtonSAVE = New PinkieControls.ButtonXP
        Me.ButtonPRINT = New PinkieControls.ButtonXP
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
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
        Me.DataGridView1.Size = New System.Drawing.Size(600, 200)
        Me.DataGridView1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(510, 225)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 25)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "العنوان"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(10, 222)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(490, 26)
        Me.TextBox1.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(510, 260)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 25)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "التقرير"
        '
        'TextBox2
        '
        Me.TextBox2.Multiline = True
        Me.TextBox2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox2.Location = New System.Drawing.Point(10, 257)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(490, 120)
        Me.TextBox2.TabIndex = 4
        '
        'ButtonSAVE
        '
        Me.ButtonSAVE.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonSAVE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSAVE.DefaultScheme = True
        Me.ButtonSAVE.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonSAVE.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonSAVE.Hint = ""
        Me.ButtonSAVE.Location = New System.Drawing.Point(140, 387)
        Me.ButtonSAVE.Name = "ButtonSAVE"
        Me.ButtonSAVE.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonSAVE.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.ButtonSAVE.Size = New System.Drawing.Size(120, 35)
        Me.ButtonSAVE.TabIndex = 5
        Me.ButtonSAVE.Text = "حفظ"
        '
        'ButtonPRINT
        '
        Me.ButtonPRINT.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonPRINT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonPRINT.DefaultScheme = True
        Me.ButtonPRINT.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonPRINT.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ButtonPRINT.Hint = ""
        Me.ButtonPRINT.Location = New System.Drawing.Point(10, 387)
        Me.ButtonPRINT.Name = "ButtonPRINT"
        Me.ButtonPRINT.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ButtonPRINT.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.ButtonPRINT.Size = New System.Drawing.Size(120, 35)
        Me.ButtonPRINT.TabIndex = 6
        Me.ButtonPRINT.Text = "طباعة"
        '
        'PrintDocument1
        '
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        '
        'frmAccessPrintReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(620, 430)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.ButtonSAVE)
        Me.Controls.Add(Me.ButtonPRINT)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "frmAccessPrintReport"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "طباعة التفارير فى الأكسس"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSAVE As PinkieControls.ButtonXP
    Friend WithEvents ButtonPRINT As PinkieControls.ButtonXP
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
End Class
