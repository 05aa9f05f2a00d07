Partial Class frmJAWAL
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Picture1 As System.Windows.Forms.Panel
	Public WithEvents Timer1 As System.Windows.Forms.Timer
	Public WithEvents LABEL1 As System.Windows.Forms.Button
	Public WithEvents LABEL2 As System.Windows.Forms.Button
	Public WithEvents LABEL3 As System.Windows.Forms.Button
	Public WithEvents LABEL4 As System.Windows.Forms.Button
	Public WithEvents LABEL5 As System.Windows.Forms.Button
	Public WithEvents LABEL6 As System.Windows.Forms.Button
	Public WithEvents LABEL7 As System.Windows.Forms.Button
	Public WithEvents LABEL8 As System.Windows.Forms.Button
	Public WithEvents LABEL9 As System.Windows.Forms.Button
	Public WithEvents LABEL10 As System.Windows.Forms.Button
	Public WithEvents LABEL11 As System.Windows.Forms.Button
	Public WithEvents LABEL12 As System.Windows.Forms.Button
	Public WithEvents Label13 As System.Windows.Forms.TextBox
	Public WithEvents LABEL14 As System.Windows.Forms.Button
	Public WithEvents LABEL15 As System.Windows.Forms.Button
	Public WithEvents Label16 As System.Windows.Forms.TextBox
	Public WithEvents Label17 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmJAWAL))
Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
Me.LABEL10 = New System.Windows.Forms.Button
Me.LABEL1 = New System.Windows.Forms.Button
Me.LABEL2 = New System.Windows.Forms.Button
Me.LABEL3 = New System.Windows.Forms.Button
Me.LABEL4 = New System.Windows.Forms.Button
Me.LABEL5 = New System.Windows.Forms.Button
Me.LABEL6 = New System.Windows.Forms.Button
Me.LABEL7 = New System.Windows.Forms.Button
Me.LABEL8 = New System.Windows.Forms.Button
Me.LABEL9 = New System.Windows.Forms.Button
Me.LABEL14 = New System.Windows.Forms.Button
Me.LABEL15 = New System.Windows.Forms.Button
Me.Picture1 = New System.Windows.Forms.Panel
Me.Label13 = New System.Windows.Forms.TextBox
Me.Label16 = New System.Windows.Forms.TextBox
Me.Label17 = New System.Windows.Forms.Label
Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
Me.LABEL12 = New System.Windows.Forms.Button
Me.LABEL11 = New System.Windows.Forms.Button
Me.Picture1.SuspendLayout()
Me.SuspendLayout()
'
'LABEL10
'
Me.LABEL10.BackColor = System.Drawing.Color.Transparent
Me.LABEL10.Cursor = System.Windows.Forms.Cursors.Default
Me.LABEL10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.LABEL10.ForeColor = System.Drawing.Color.White
Me.LABEL10.Location = New System.Drawing.Point(8, 235)
Me.LABEL10.Name = "LABEL10"
Me.LABEL10.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LABEL10.Size = New System.Drawing.Size(49, 33)
Me.LABEL10.TabIndex = 16
Me.LABEL10.Text = "0"
Me.LABEL10.UseVisualStyleBackColor = False
'
'LABEL1
'
Me.LABEL1.BackColor = System.Drawing.Color.Transparent
Me.LABEL1.Cursor = System.Windows.Forms.Cursors.Default
Me.LABEL1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.LABEL1.ForeColor = System.Drawing.Color.White
Me.LABEL1.Location = New System.Drawing.Point(8, 136)
Me.LABEL1.Name = "LABEL1"
Me.LABEL1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LABEL1.Size = New System.Drawing.Size(49, 33)
Me.LABEL1.TabIndex = 15
Me.LABEL1.Text = "1"
Me.LABEL1.UseVisualStyleBackColor = False
'
'LABEL2
'
Me.LABEL2.BackColor = System.Drawing.Color.Transparent
Me.LABEL2.Cursor = System.Windows.Forms.Cursors.Default
Me.LABEL2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.LABEL2.ForeColor = System.Drawing.Color.White
Me.LABEL2.Location = New System.Drawing.Point(57, 136)
Me.LABEL2.Name = "LABEL2"
Me.LABEL2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LABEL2.Size = New System.Drawing.Size(49, 33)
Me.LABEL2.TabIndex = 14
Me.LABEL2.Text = "2"
Me.LABEL2.UseVisualStyleBackColor = False
'
'LABEL3
'
Me.LABEL3.BackColor = System.Drawing.Color.Transparent
Me.LABEL3.Cursor = System.Windows.Forms.Cursors.Default
Me.LABEL3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.LABEL3.ForeColor = System.Drawing.Color.White
Me.LABEL3.Location = New System.Drawing.Point(106, 136)
Me.LABEL3.Name = "LABEL3"
Me.LABEL3.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LABEL3.Size = New System.Drawing.Size(49, 33)
Me.LABEL3.TabIndex = 13
Me.LABEL3.Text = "3"
Me.LABEL3.UseVisualStyleBackColor = False
'
'LABEL4
'
Me.LABEL4.BackColor = System.Drawing.Color.Transparent
Me.LABEL4.Cursor = System.Windows.Forms.Cursors.Default
Me.LABEL4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.LABEL4.ForeColor = System.Drawing.Color.White
Me.LABEL4.Location = New System.Drawing.Point(8, 169)
Me.LABEL4.Name = "LABEL4"
Me.LABEL4.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LABEL4.Size = New System.Drawing.Size(49, 33)
Me.LABEL4.TabIndex = 12
Me.LABEL4.Text = "4"
Me.LABEL4.UseVisualStyleBackColor = False
'
'LABEL5
'
Me.LABEL5.BackColor = System.Drawing.Color.Transparent
Me.LABEL5.Cursor = System.Windows.Forms.Cursors.Default
Me.LABEL5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.LABEL5.ForeColor = System.Drawing.Color.White
Me.LABEL5.Location = New System.Drawing.Point(57, 169)
Me.LABEL5.Name = "LABEL5"
Me.LABEL5.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LABEL5.Size = New System.Drawing.Size(49, 33)
Me.LABEL5.TabIndex = 11
Me.LABEL5.Text = "5"
Me.LABEL5.UseVisualStyleBackColor = False
'
'LABEL6
'
Me.LABEL6.BackColor = System.Drawing.Color.Transparent
Me.LABEL6.Cursor = System.Windows.Forms.Cursors.Default
Me.LABEL6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.LABEL6.ForeColor = System.Drawing.Color.White
Me.LABEL6.Location = New System.Drawing.Point(106, 169)
Me.LABEL6.Name = "LABEL6"
Me.LABEL6.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LABEL6.Size = New System.Drawing.Size(49, 33)
Me.LABEL6.TabIndex = 10
Me.LABEL6.Text = "6"
Me.LABEL6.UseVisualStyleBackColor = False
'
'LABEL7
'
Me.LABEL7.BackColor = System.Drawing.Color.Transparent
Me.LABEL7.Cursor = System.Windows.Forms.Cursors.Default
Me.LABEL7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.LABEL7.ForeColor = System.Drawing.Color.White
Me.LABEL7.Location = New System.Drawing.Point(8, 202)
Me.LABEL7.Name = "LABEL7"
Me.LABEL7.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LABEL7.Size = New System.Drawing.Size(49, 33)
Me.LABEL7.TabIndex = 9
Me.LABEL7.Text = "7"
Me.LABEL7.UseVisualStyleBackColor = False
'
'LABEL8
'
Me.LABEL8.BackColor = System.Drawing.Color.Transparent
Me.LABEL8.Cursor = System.Windows.Forms.Cursors.Default
Me.LABEL8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.LABEL8.ForeColor = System.Drawing.Color.White
Me.LABEL8.Location = New System.Drawing.Point(57, 202)
Me.LABEL8.Name = "LABEL8"
Me.LABEL8.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LABEL8.Size = New System.Drawing.Size(49, 33)
Me.LABEL8.TabIndex = 8
Me.LABEL8.Text = "8"
Me.LABEL8.UseVisualStyleBackColor = False
'
'LABEL9
'
Me.LABEL9.BackColor = System.Drawing.Color.Transparent
Me.LABEL9.Cursor = System.Windows.Forms.Cursors.Default
Me.LABEL9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.LABEL9.ForeColor = System.Drawing.Color.White
Me.LABEL9.Location = New System.Drawing.Point(106, 202)
Me.LABEL9.Name = "LABEL9"
Me.LABEL9.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LABEL9.Size = New System.Drawing.Size(49, 33)
Me.LABEL9.TabIndex = 7
Me.LABEL9.Text = "9"
Me.LABEL9.UseVisualStyleBackColor = False
'
'LABEL14
'
Me.LABEL14.BackColor = System.Drawing.Color.Transparent
Me.LABEL14.Cursor = System.Windows.Forms.Cursors.Default
Me.LABEL14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.LABEL14.ForeColor = System.Drawing.Color.White
Me.LABEL14.Location = New System.Drawing.Point(155, 235)
Me.LABEL14.Name = "LABEL14"
Me.LABEL14.RightToLeft = System.Windows.Forms.RightToLeft.Yes
Me.LABEL14.Size = New System.Drawing.Size(80, 33)
Me.LABEL14.TabIndex = 6
Me.LABEL14.Text = "EMAIL"
Me.LABEL14.UseVisualStyleBackColor = False
'
'LABEL15
'
Me.LABEL15.BackColor = System.Drawing.Color.Transparent
Me.LABEL15.Cursor = System.Windows.Forms.Cursors.Default
Me.LABEL15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.LABEL15.ForeColor = System.Drawing.Color.White
Me.LABEL15.Location = New System.Drawing.Point(155, 202)
Me.LABEL15.Name = "LABEL15"
Me.LABEL15.RightToLeft = System.Windows.Forms.RightToLeft.Yes
Me.LABEL15.Size = New System.Drawing.Size(80, 33)
Me.LABEL15.TabIndex = 5
Me.LABEL15.Text = "NET"
Me.LABEL15.UseVisualStyleBackColor = False
'
'Picture1
'
Me.Picture1.BackColor = System.Drawing.Color.OliveDrab
Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
Me.Picture1.Controls.Add(Me.Label13)
Me.Picture1.Controls.Add(Me.Label16)
Me.Picture1.Controls.Add(Me.Label17)
Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
Me.Picture1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Picture1.ForeColor = System.Drawing.Color.WhiteSmoke
Me.Picture1.Location = New System.Drawing.Point(8, 2)
Me.Picture1.Name = "Picture1"
Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
Me.Picture1.Size = New System.Drawing.Size(227, 128)
Me.Picture1.TabIndex = 4
Me.Picture1.TabStop = True
'
'Label13
'
Me.Label13.AcceptsReturn = True
Me.Label13.BackColor = System.Drawing.Color.OliveDrab
Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.None
Me.Label13.Cursor = System.Windows.Forms.Cursors.IBeam
Me.Label13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
Me.Label13.ForeColor = System.Drawing.Color.WhiteSmoke
Me.Label13.Location = New System.Drawing.Point(0, 88)
Me.Label13.MaxLength = 0
Me.Label13.Name = "Label13"
Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Label13.Size = New System.Drawing.Size(200, 19)
Me.Label13.TabIndex = 19
Me.Label13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
'
'Label16
'
Me.Label16.AcceptsReturn = True
Me.Label16.BackColor = System.Drawing.Color.OliveDrab
Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.None
Me.Label16.Cursor = System.Windows.Forms.Cursors.IBeam
Me.Label16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
Me.Label16.ForeColor = System.Drawing.Color.WhiteSmoke
Me.Label16.Location = New System.Drawing.Point(0, 48)
Me.Label16.MaxLength = 0
Me.Label16.Name = "Label16"
Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Label16.Size = New System.Drawing.Size(200, 19)
Me.Label16.TabIndex = 17
Me.Label16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
'
'Label17
'
Me.Label17.BackColor = System.Drawing.Color.OliveDrab
Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
Me.Label17.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
Me.Label17.ForeColor = System.Drawing.Color.WhiteSmoke
Me.Label17.Location = New System.Drawing.Point(0, 8)
Me.Label17.Name = "Label17"
Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Label17.Size = New System.Drawing.Size(200, 32)
Me.Label17.TabIndex = 18
Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'Timer1
'
Me.Timer1.Enabled = True
Me.Timer1.Interval = 1000
'
'LABEL12
'
Me.LABEL12.BackColor = System.Drawing.Color.Transparent
Me.LABEL12.Cursor = System.Windows.Forms.Cursors.Default
Me.LABEL12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.LABEL12.ForeColor = System.Drawing.Color.White
Me.LABEL12.Location = New System.Drawing.Point(155, 169)
Me.LABEL12.Name = "LABEL12"
Me.LABEL12.RightToLeft = System.Windows.Forms.RightToLeft.Yes
Me.LABEL12.Size = New System.Drawing.Size(80, 33)
Me.LABEL12.TabIndex = 2
Me.LABEL12.Text = "DEL"
Me.LABEL12.UseVisualStyleBackColor = False
'
'LABEL11
'
Me.LABEL11.BackColor = System.Drawing.Color.Transparent
Me.LABEL11.Cursor = System.Windows.Forms.Cursors.Default
Me.LABEL11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.LABEL11.ForeColor = System.Drawing.Color.White
Me.LABEL11.Location = New System.Drawing.Point(155, 136)
Me.LABEL11.Name = "LABEL11"
Me.LABEL11.RightToLeft = System.Windows.Forms.RightToLeft.Yes
Me.LABEL11.Size = New System.Drawing.Size(80, 33)
Me.LABEL11.TabIndex = 0
Me.LABEL11.Text = "YES"
Me.LABEL11.UseVisualStyleBackColor = False
'
'frmJAWAL
'
Me.AutoScaleBaseSize = New System.Drawing.Size(10, 22)
Me.BackColor = System.Drawing.Color.FromArgb(192, 0, 0)
Me.ClientSize = New System.Drawing.Size(246, 276)
Me.Controls.Add(Me.LABEL10)
Me.Controls.Add(Me.LABEL1)
Me.Controls.Add(Me.LABEL2)
Me.Controls.Add(Me.LABEL3)
Me.Controls.Add(Me.LABEL4)
Me.Controls.Add(Me.LABEL5)
Me.Controls.Add(Me.LABEL6)
Me.Controls.Add(Me.LABEL7)
Me.Controls.Add(Me.LABEL8)
Me.Controls.Add(Me.LABEL9)
Me.Controls.Add(Me.LABEL14)
Me.Controls.Add(Me.LABEL15)
Me.Controls.Add(Me.Picture1)
Me.Controls.Add(Me.LABEL12)
Me.Controls.Add(Me.LABEL11)
Me.Cursor = System.Windows.Forms.Cursors.Default
Me.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
Me.ForeColor = System.Drawing.Color.Black
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.KeyPreview = True
Me.Location = New System.Drawing.Point(184, 250)
Me.MaximizeBox = False
Me.Name = "frmJAWAL"
Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
Me.Text = "الجوال  "
Me.Picture1.ResumeLayout(False)
Me.Picture1.PerformLayout()
Me.ResumeLayout(False)

End Sub
#End Region 
End Class
