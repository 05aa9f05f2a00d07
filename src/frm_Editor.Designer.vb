<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Editor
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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Editor))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MenuItem12 = New System.Windows.Forms.MenuItem()
        Me.MenuItem13 = New System.Windows.Forms.MenuItem()
        Me.MenuItem8 = New System.Windows.Forms.MenuItem()
        Me.MenuItem9 = New System.Windows.Forms.MenuItem()
        Me.MenuItem10 = New System.Windows.Forms.MenuItem()
        Me.MenuItem11 = New System.Windows.Forms.MenuItem()
        Me.MenuItem14 = New System.Windows.Forms.MenuItem()
        Me.MenuItem15 = New System.Windows.Forms.MenuItem()
        Me.MenuItem16 = New System.Windows.Forms.MenuItem()
        Me.MenuItem17 = New System.Windows.Forms.MenuItem()
        Me.MenuItem18 = New System.Windows.Forms.MenuItem()
        Me.MenuItem19 = New System.Windows.Forms.MenuItem()
        Me.MenuItem20 = New System.Windows.Forms.MenuItem()
        Me.MenuItem21 = New System.Windows.Forms.MenuItem()
        Me.MenuItem22 = New System.Windows.Forms.MenuItem()
        Me.MenuItem23 = New System.Windows.Forms.MenuItem()
        Me.MenuItem24 = New System.Windows.Forms.MenuItem()
        Me.MenuItem25 = New System.Windows.Forms.MenuItem()
        Me.MenuItem26 = New System.Windows.Forms.MenuItem()
        Me.tb = New System.Windows.Forms.ToolBar()
        Me.btnopen = New System.Windows.Forms.ToolBarButton()
        Me.btnsave = New System.Windows.Forms.ToolBarButton()
        Me.btnprint = New System.Windows.Forms.ToolBarButton()
        Me.sep = New System.Windows.Forms.ToolBarButton()
        Me.zoomin = New System.Windows.Forms.ToolBarButton()
        Me.zoomout = New System.Windows.Forms.ToolBarButton()
        Me.zoom = New System.Windows.Forms.ToolBarButton()
        Me.Zmenu = New System.Windows.Forms.ContextMenu()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.sep2 = New System.Windows.Forms.ToolBarButton()
        Me.Scroll = New System.Windows.Forms.ToolBarButton()
        Me.crop = New System.Windows.Forms.ToolBarButton()
        Me.sep3 = New System.Windows.Forms.ToolBarButton()
        Me.btnresize = New System.Windows.Forms.ToolBarButton()
        Me.rotate = New System.Windows.Forms.ToolBarButton()
        Me.flip = New System.Windows.Forms.ToolBarButton()
        Me.sep4 = New System.Windows.Forms.ToolBarButton()
        Me.btnDelete = New System.Windows.Forms.ToolBarButton()
        Me.levels = New System.Windows.Forms.ToolBarButton()
        Me.sep5 = New System.Windows.Forms.ToolBarButton()
        Me.btnhelp = New System.Windows.Forms.ToolBarButton()
        Me.btnExit = New System.Windows.Forms.ToolBarButton()
        Me.Timglst = New System.Windows.Forms.ImageList(Me.components)
        Me.CropMenu = New System.Windows.Forms.ContextMenu()
        Me.mnuSD = New System.Windows.Forms.MenuItem()
        Me.Dimg = New System.Windows.Forms.PictureBox()
        Me.CropTarget = New System.Windows.Forms.ContextMenu()
        Me.mnuCropTarget = New System.Windows.Forms.MenuItem()
        Me.pnlimg = New System.Windows.Forms.Panel()
        Me.imgPD = New System.Drawing.Printing.PrintDocument()
        Me.StatusBar1 = New System.Windows.Forms.StatusBar()
        Me.pnlCount = New System.Windows.Forms.StatusBarPanel()
        Me.pnlName = New System.Windows.Forms.StatusBarPanel()
        Me.pnlSize = New System.Windows.Forms.StatusBarPanel()
        Me.pnldimension = New System.Windows.Forms.StatusBarPanel()
        Me.pnlLoaded = New System.Windows.Forms.StatusBarPanel()
        Me.pnlXY = New System.Windows.Forms.StatusBarPanel()
        Me.pnlHelp = New System.Windows.Forms.StatusBarPanel()
        CType(Me.Dimg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlimg.SuspendLayout()
        CType(Me.pnlCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnldimension, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlLoaded, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlXY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem14, Me.MenuItem19, Me.MenuItem23, Me.MenuItem25})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, Me.MenuItem12, Me.MenuItem13, Me.MenuItem8, Me.MenuItem9, Me.MenuItem10, Me.MenuItem11})
        Me.MenuItem1.Text = "&File          "
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.Text = "Open"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 1
        Me.MenuItem12.Text = "Close"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 2
        Me.MenuItem13.Text = "-"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 3
        Me.MenuItem8.Text = "Export"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 4
        Me.MenuItem9.Text = "Print"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 5
        Me.MenuItem10.Text = "-"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 6
        Me.MenuItem11.Text = "E&xit"
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 1
        Me.MenuItem14.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem15, Me.MenuItem16, Me.MenuItem17, Me.MenuItem18})
        Me.MenuItem14.Text = "&View          "
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 0
        Me.MenuItem15.Text = "Zoom In"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 1
        Me.MenuItem16.Text = "Zoom Out"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 2
        Me.MenuItem17.Text = "-"
        '
        'MenuItem18
        '
        Me.MenuItem18.Index = 3
        Me.MenuItem18.Text = "Best Fit"
        '
        'MenuItem19
        '
        Me.MenuItem19.Index = 2
        Me.MenuItem19.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem20, Me.MenuItem21, Me.MenuItem22})
        Me.MenuItem19.Text = "&Image          "
        '
        'MenuItem20
        '
        Me.MenuItem20.Index = 0
        Me.MenuItem20.Text = "Resize"
        '
        'MenuItem21
        '
        Me.MenuItem21.Index = 1
        Me.MenuItem21.Text = "Rotate"
        '
        'MenuItem22
        '
        Me.MenuItem22.Index = 2
        Me.MenuItem22.Text = "Flip"
        '
        'MenuItem23
        '
        Me.MenuItem23.Index = 3
        Me.MenuItem23.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem24})
        Me.MenuItem23.Text = "&Adjust          "
        '
        'MenuItem24
        '
        Me.MenuItem24.Index = 0
        Me.MenuItem24.Text = "&Levels"
        '
        'MenuItem25
        '
        Me.MenuItem25.Index = 4
        Me.MenuItem25.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem26})
        Me.MenuItem25.Text = "&Help          "
        Me.MenuItem25.Visible = False
        '
        'MenuItem26
        '
        Me.MenuItem26.Index = 0
        Me.MenuItem26.Text = "About"
        '
        'tb
        '
        Me.tb.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.tb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.btnopen, Me.btnsave, Me.btnprint, Me.sep, Me.zoomin, Me.zoomout, Me.zoom, Me.sep2, Me.Scroll, Me.crop, Me.sep3, Me.btnresize, Me.rotate, Me.flip, Me.sep4, Me.btnDelete, Me.levels, Me.sep5, Me.btnhelp, Me.btnExit})
        Me.tb.DropDownArrows = True
        Me.tb.ImageList = Me.Timglst
        Me.tb.Location = New System.Drawing.Point(0, 0)
        Me.tb.Name = "tb"
        Me.tb.ShowToolTips = True
        Me.tb.Size = New System.Drawing.Size(778, 67)
        Me.tb.TabIndex = 0
        '
        'btnopen
        '
        Me.btnopen.ImageIndex = 1
        Me.btnopen.Name = "btnopen"
        Me.btnopen.Text = "Open"
        '
        'btnsave
        '
        Me.btnsave.ImageIndex = 2
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Text = "Save"
        '
        'btnprint
        '
        Me.btnprint.ImageIndex = 3
        Me.btnprint.Name = "btnprint"
        Me.btnprint.Text = "Print"
        '
        'sep
        '
        Me.sep.Name = "sep"
        Me.sep.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'zoomin
        '
        Me.zoomin.ImageIndex = 11
        Me.zoomin.Name = "zoomin"
        Me.zoomin.Text = "Zoom In"
        '
        'zoomout
        '
        Me.zoomout.ImageIndex = 12
        Me.zoomout.Name = "zoomout"
        Me.zoomout.Text = "Zoom Out"
        '
        'zoom
        '
        Me.zoom.DropDownMenu = Me.Zmenu
        Me.zoom.ImageIndex = 15
        Me.zoom.Name = "zoom"
        Me.zoom.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.zoom.Text = "Zoom"
        '
        'Zmenu
        '
        Me.Zmenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem3, Me.MenuItem4, Me.MenuItem5, Me.MenuItem6, Me.MenuItem7})
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 0
        Me.MenuItem3.Text = "Full Image"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 1
        Me.MenuItem4.Text = "Fit Image"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 2
        Me.MenuItem5.Text = "Fit Width"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 3
        Me.MenuItem6.Text = "Fit Height"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 4
        Me.MenuItem7.Text = "Lock"
        '
        'sep2
        '
        Me.sep2.Name = "sep2"
        Me.sep2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'Scroll
        '
        Me.Scroll.ImageIndex = 10
        Me.Scroll.Name = "Scroll"
        Me.Scroll.Text = "Scroll"
        '
        'crop
        '
        Me.crop.ImageIndex = 8
        Me.crop.Name = "crop"
        Me.crop.Text = "Crop"
        '
        'sep3
        '
        Me.sep3.Name = "sep3"
        Me.sep3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'btnresize
        '
        Me.btnresize.ImageIndex = 9
        Me.btnresize.Name = "btnresize"
        Me.btnresize.Text = "Resize"
        '
        'rotate
        '
        Me.rotate.ImageIndex = 5
        Me.rotate.Name = "rotate"
        Me.rotate.Text = "Rotate"
        '
        'flip
        '
        Me.flip.ImageIndex = 7
        Me.flip.Name = "flip"
        Me.flip.Text = "Flip"
        '
        'sep4
        '
        Me.sep4.Name = "sep4"
        Me.sep4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'btnDelete
        '
        Me.btnDelete.ImageIndex = 4
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Text = "Delete"
        '
        'levels
        '
        Me.levels.ImageIndex = 6
        Me.levels.Name = "levels"
        Me.levels.Text = "Levels"
        '
        'sep5
        '
        Me.sep5.Name = "sep5"
        Me.sep5.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'btnhelp
        '
        Me.btnhelp.ImageIndex = 14
        Me.btnhelp.Name = "btnhelp"
        Me.btnhelp.Text = "About"
        '
        'btnExit
        '
        Me.btnExit.ImageIndex = 13
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Text = "Exit"
        '
        'Timglst
        '
        Me.Timglst.ImageStream = CType(resources.GetObject("Timglst.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Timglst.TransparentColor = System.Drawing.Color.Transparent
        Me.Timglst.Images.SetKeyName(0, "")
        Me.Timglst.Images.SetKeyName(1, "")
        Me.Timglst.Images.SetKeyName(2, "")
        Me.Timglst.Images.SetKeyName(3, "")
        Me.Timglst.Images.SetKeyName(4, "")
        Me.Timglst.Images.SetKeyName(5, "")
        Me.Timglst.Images.SetKeyName(6, "")
        Me.Timglst.Images.SetKeyName(7, "")
        Me.Timglst.Images.SetKeyName(8, "")
        Me.Timglst.Images.SetKeyName(9, "")
        Me.Timglst.Images.SetKeyName(10, "")
        Me.Timglst.Images.SetKeyName(11, "")
        Me.Timglst.Images.SetKeyName(12, "")
        Me.Timglst.Images.SetKeyName(13, "")
        Me.Timglst.Images.SetKeyName(14, "")
        Me.Timglst.Images.SetKeyName(15, "")
        '
        'CropMenu
        '
        Me.CropMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSD})
        '
        'mnuSD
        '
        Me.mnuSD.Index = 0
        Me.mnuSD.Text = "Set Dimensions"
        '
        'Dimg
        '
        Me.Dimg.BackColor = System.Drawing.Color.Black
        Me.Dimg.ContextMenu = Me.CropTarget
        Me.Dimg.Location = New System.Drawing.Point(248, 136)
        Me.Dimg.Name = "Dimg"
        Me.Dimg.Size = New System.Drawing.Size(280, 192)
        Me.Dimg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Dimg.TabIndex = 1
        Me.Dimg.TabStop = False
        '
        'CropTarget
        '
        Me.CropTarget.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuCropTarget})
        '
        'mnuCropTarget
        '
        Me.mnuCropTarget.Index = 0
        Me.mnuCropTarget.Text = "Crop"
        '
        'pnlimg
        '
        Me.pnlimg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlimg.AutoScroll = True
        Me.pnlimg.BackColor = System.Drawing.Color.Black
        Me.pnlimg.Controls.Add(Me.Dimg)
        Me.pnlimg.Location = New System.Drawing.Point(0, 56)
        Me.pnlimg.Name = "pnlimg"
        Me.pnlimg.Size = New System.Drawing.Size(778, 440)
        Me.pnlimg.TabIndex = 2
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 502)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.pnlCount, Me.pnlName, Me.pnlSize, Me.pnldimension, Me.pnlLoaded, Me.pnlXY, Me.pnlHelp})
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = New System.Drawing.Size(778, 22)
        Me.StatusBar1.TabIndex = 3
        '
        'pnlCount
        '
        Me.pnlCount.Name = "pnlCount"
        '
        'pnlName
        '
        Me.pnlName.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.pnlName.Name = "pnlName"
        Me.pnlName.Width = 10
        '
        'pnlSize
        '
        Me.pnlSize.Name = "pnlSize"
        '
        'pnldimension
        '
        Me.pnldimension.Name = "pnldimension"
        '
        'pnlLoaded
        '
        Me.pnlLoaded.Name = "pnlLoaded"
        '
        'pnlXY
        '
        Me.pnlXY.Name = "pnlXY"
        '
        'pnlHelp
        '
        Me.pnlHelp.Name = "pnlHelp"
        Me.pnlHelp.Width = 400
        '
        'frm_Editor
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(778, 524)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.pnlimg)
        Me.Controls.Add(Me.tb)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.MinimumSize = New System.Drawing.Size(784, 552)
        Me.Name = "frm_Editor"
        Me.Text = "Editor"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.Dimg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlimg.ResumeLayout(False)
        Me.pnlimg.PerformLayout()
        CType(Me.pnlCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnldimension, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlLoaded, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlXY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlHelp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents Timglst As System.Windows.Forms.ImageList
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents btnopen As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnsave As System.Windows.Forms.ToolBarButton
    Friend WithEvents sep As System.Windows.Forms.ToolBarButton
    Friend WithEvents zoomin As System.Windows.Forms.ToolBarButton
    Friend WithEvents zoomout As System.Windows.Forms.ToolBarButton
    Friend WithEvents zoom As System.Windows.Forms.ToolBarButton
    Friend WithEvents Zmenu As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents sep2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnprint As System.Windows.Forms.ToolBarButton
    Friend WithEvents Scroll As System.Windows.Forms.ToolBarButton
    Friend WithEvents crop As System.Windows.Forms.ToolBarButton
    Friend WithEvents sep3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents rotate As System.Windows.Forms.ToolBarButton
    Friend WithEvents flip As System.Windows.Forms.ToolBarButton
    Friend WithEvents sep4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents levels As System.Windows.Forms.ToolBarButton
    Friend WithEvents sep5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnExit As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnDelete As System.Windows.Forms.ToolBarButton
    Friend WithEvents tb As System.Windows.Forms.ToolBar
    Friend WithEvents pnlimg As System.Windows.Forms.Panel
    Friend WithEvents imgPD As System.Drawing.Printing.PrintDocument
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents pnlCount As System.Windows.Forms.StatusBarPanel
    Friend WithEvents pnlName As System.Windows.Forms.StatusBarPanel
    Friend WithEvents pnlSize As System.Windows.Forms.StatusBarPanel
    Friend WithEvents pnldimension As System.Windows.Forms.StatusBarPanel
    Friend WithEvents pnlLoaded As System.Windows.Forms.StatusBarPanel
    Friend WithEvents btnresize As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem19 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem21 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem22 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem23 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem24 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem25 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem26 As System.Windows.Forms.MenuItem
    Friend WithEvents Dimg As System.Windows.Forms.PictureBox
    Friend WithEvents pnlXY As System.Windows.Forms.StatusBarPanel
    Friend WithEvents CropMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuSD As System.Windows.Forms.MenuItem
    Friend WithEvents CropTarget As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuCropTarget As System.Windows.Forms.MenuItem
    Friend WithEvents pnlHelp As System.Windows.Forms.StatusBarPanel
    Friend WithEvents btnhelp As System.Windows.Forms.ToolBarButton
End Class
