<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Rotate
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents RImg As System.Windows.Forms.PictureBox
    Friend WithEvents btnRight As System.Windows.Forms.Button
    Friend WithEvents btnLeft As System.Windows.Forms.Button
    Friend WithEvents btn180 As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.RImg = New System.Windows.Forms.PictureBox()
        Me.btnRight = New System.Windows.Forms.Button()
        Me.btnLeft = New System.Windows.Forms.Button()
        Me.btn180 = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'RImg
        '
        Me.RImg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RImg.Location = New System.Drawing.Point(12, 12)
        Me.RImg.Size = New System.Drawing.Size(260, 200)
        Me.RImg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.RImg.Name = "RImg"
        '
        'btnRight
        '
        Me.btnRight.Location = New System.Drawing.Point(284, 12)
        Me.btnRight.Size = New System.Drawing.Size(108, 28)
        Me.btnRight.Text = "90° Right"
        Me.btnRight.Name = "btnRight"
        Me.btnRight.TabIndex = 1
        '
        'btnLeft
        '
        Me.btnLeft.Location = New System.Drawing.Point(284, 48)
        Me.btnLeft.Size = New System.Drawing.Size(108, 28)
        Me.btnLeft.Text = "90° Left"
        Me.btnLeft.Name = "btnLeft"
        Me.btnLeft.TabIndex = 2
        '
        'btn180
        '
        Me.btn180.Location = New System.Drawing.Point(284, 84)
        Me.btn180.Size = New System.Drawing.Size(108, 28)
        Me.btn180.Text = "180°"
        Me.btn180.Name = "btn180"
        Me.btn180.TabIndex = 3
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(284, 184)
        Me.btnClose.Size = New System.Drawing.Size(108, 28)
        Me.btnClose.Text = "&Close"
        Me.btnClose.Name = "btnClose"
        Me.btnClose.TabIndex = 4
        '
        'frm_Rotate
        '
        Me.ClientSize = New System.Drawing.Size(404, 224)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btn180)
        Me.Controls.Add(Me.btnLeft)
        Me.Controls.Add(Me.btnRight)
        Me.Controls.Add(Me.RImg)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Rotate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Rotate"
        Me.ResumeLayout(False)

    End Sub
End Class
