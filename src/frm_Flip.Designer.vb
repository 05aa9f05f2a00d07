<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Flip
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
    Friend WithEvents FImg As System.Windows.Forms.PictureBox
    Friend WithEvents btnHorizontal As System.Windows.Forms.Button
    Friend WithEvents btnVertical As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.FImg = New System.Windows.Forms.PictureBox()
        Me.btnHorizontal = New System.Windows.Forms.Button()
        Me.btnVertical = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'FImg
        '
        Me.FImg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FImg.Location = New System.Drawing.Point(12, 12)
        Me.FImg.Size = New System.Drawing.Size(260, 200)
        Me.FImg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.FImg.Name = "FImg"
        '
        'btnHorizontal
        '
        Me.btnHorizontal.Location = New System.Drawing.Point(284, 12)
        Me.btnHorizontal.Size = New System.Drawing.Size(108, 28)
        Me.btnHorizontal.Text = "Horizontal"
        Me.btnHorizontal.Name = "btnHorizontal"
        Me.btnHorizontal.TabIndex = 1
        '
        'btnVertical
        '
        Me.btnVertical.Location = New System.Drawing.Point(284, 48)
        Me.btnVertical.Size = New System.Drawing.Size(108, 28)
        Me.btnVertical.Text = "Vertical"
        Me.btnVertical.Name = "btnVertical"
        Me.btnVertical.TabIndex = 2
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(284, 184)
        Me.btnClose.Size = New System.Drawing.Size(108, 28)
        Me.btnClose.Text = "&Close"
        Me.btnClose.Name = "btnClose"
        Me.btnClose.TabIndex = 3
        '
        'frm_Flip
        '
        Me.ClientSize = New System.Drawing.Size(404, 224)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnVertical)
        Me.Controls.Add(Me.btnHorizontal)
        Me.Controls.Add(Me.FImg)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Flip"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Flip"
        Me.ResumeLayout(False)

    End Sub
End Class
