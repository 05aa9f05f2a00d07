<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Main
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
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents btnFolder As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnProperties As System.Windows.Forms.Button
    Friend WithEvents lvImgs As System.Windows.Forms.ListView
    Friend WithEvents picImg As System.Windows.Forms.PictureBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.btnFolder = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnProperties = New System.Windows.Forms.Button()
        Me.lvImgs = New System.Windows.Forms.ListView()
        Me.picImg = New System.Windows.Forms.PictureBox()
        Me.pnlTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.btnProperties)
        Me.pnlTop.Controls.Add(Me.btnEdit)
        Me.pnlTop.Controls.Add(Me.btnFolder)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(784, 40)
        '
        'btnFolder
        '
        Me.btnFolder.Location = New System.Drawing.Point(6, 6)
        Me.btnFolder.Name = "btnFolder"
        Me.btnFolder.Size = New System.Drawing.Size(110, 28)
        Me.btnFolder.TabIndex = 0
        Me.btnFolder.Text = "Open Folder"
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(122, 6)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(110, 28)
        Me.btnEdit.TabIndex = 1
        Me.btnEdit.Text = "Edit"
        '
        'btnProperties
        '
        Me.btnProperties.Location = New System.Drawing.Point(238, 6)
        Me.btnProperties.Name = "btnProperties"
        Me.btnProperties.Size = New System.Drawing.Size(110, 28)
        Me.btnProperties.TabIndex = 2
        Me.btnProperties.Text = "Properties"
        '
        'lvImgs
        '
        Me.lvImgs.Dock = System.Windows.Forms.DockStyle.Left
        Me.lvImgs.FullRowSelect = True
        Me.lvImgs.HideSelection = False
        Me.lvImgs.MultiSelect = False
        Me.lvImgs.Name = "lvImgs"
        Me.lvImgs.Size = New System.Drawing.Size(240, 520)
        Me.lvImgs.TabIndex = 3
        Me.lvImgs.View = System.Windows.Forms.View.List
        '
        'picImg
        '
        Me.picImg.BackColor = System.Drawing.Color.Black
        Me.picImg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picImg.Name = "picImg"
        Me.picImg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'frm_Main
        '
        Me.ClientSize = New System.Drawing.Size(784, 560)
        Me.Controls.Add(Me.picImg)
        Me.Controls.Add(Me.lvImgs)
        Me.Controls.Add(Me.pnlTop)
        Me.Name = "frm_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Image Viewer"
        Me.pnlTop.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
