' Runs an image editor window in which the picture box Dimg, inside the panel pnlimg, shows one
' image, and toolbar buttons and menu items call shared helpers to open, export, print, zoom, fit,
' crop or delete it, or to pass it to the resize, rotate, flip and levels dialogs. Most sizing
' paths first call FullImage, which reshapes Dimg to the image's aspect ratio, then change the
' size, and end with CenterImage. The variables imgPath4mlvimgs and imgName carry the current
' file, and the status panels, print pages and colour-adjusted painting read that file again from
' disk. Crop mode depends on a fixed order of events: MouseDown sets the selection anchor,
' MouseMove sets its size and repaints, and the crop menu item then cuts the image.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Public Class frm_Editor

#Region "Methods"

    ''' <summary>
    ''' One print preview form is created with the editor and reused by both print paths, so each
    ''' call only swaps its document and shows it again.
    ''' </summary>
    Private pp As New frm_PrintPreview
    ''' <summary>
    ''' Anchor of the crop selection, in Dimg client coordinates, set on a left-button MouseDown
    ''' while crop mode is on.
    ''' </summary>
    Private PrevPosX As Integer
    Private PrevPosY As Integer
    ''' <summary>
    ''' Size of the crop selection, measured from the anchor. It is negative when the drag goes left
    ''' or up from the anchor.
    ''' </summary>
    Private recW As Integer
    Private recH As Integer

    Public Sub ExportImage()
        ' With Resume Next, a failing save is skipped and then reported, for example when no
        ' image is loaded and Dimg.Image is Nothing.
        On Error Resume Next
        ' FilterIndex is 1-based and follows the filter order, so entry 3 (BMP) saves with
        ' ImageFormat.Bmp whatever extension the typed name has.
        Dim dlg As New SaveFileDialog

        With dlg
            .Title = "Export Image File"
            .Filter = "JPEG (*.jpg)|*.jpg|GIF (*.gif)|*.gif|BMP (*.bmp)|*.bmp|PNG (*.png)|*.png"
        End With

        If dlg.ShowDialog = DialogResult.OK Then
            Select Case dlg.FilterIndex
                Case 1
                    Dimg.Image.Save(dlg.FileName, Imaging.ImageFormat.Jpeg)
                Case 2
                    Dimg.Image.Save(dlg.FileName, Imaging.ImageFormat.Gif)
                Case 3
                    Dimg.Image.Save(dlg.FileName, Imaging.ImageFormat.Bmp)
                Case 4
                    Dimg.Image.Save(dlg.FileName, Imaging.ImageFormat.Png)
            End Select
            If Err.Number <> 0 Then MessageBox.Show(Err.Description, "Image Factory", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Public Sub FitImage()
        On Error Resume Next
        ' Stretches Dimg to the panel's full size without keeping the aspect ratio, so CenterImage
        ' then gives a position of 0,0.
        Dimg.Width = pnlimg.Width
        Dimg.Height = pnlimg.Height
        CenterImage()
    End Sub

    Public Sub FillPanels()
        On Error Resume Next
        pnlName.Text = imgName
        Dim Ext() As String
        ' The last Split part is taken as the extension. A name without a dot yields the whole
        ' name, which matches no case, so the icon stays unchanged. Mixed case such as "Jpg" also
        ' matches no case.
        Ext = Split(imgName, ".")
        Select Case Ext(UBound(Ext)).ToString
            Case "jpg", "JPG"
                pnlName.Icon = New Drawing.Icon(Application.StartupPath + "\jpg.ico")
            Case "gif", "GIF"
                pnlName.Icon = New Drawing.Icon(Application.StartupPath + "\gif.ico")
            Case "bmp", "BMP"
                pnlName.Icon = New Drawing.Icon(Application.StartupPath + "\bmp.ico")
            Case "png", "PNG"
                pnlName.Icon = New Drawing.Icon(Application.StartupPath + "\png.ico")
        End Select

        Dim objFI As New IO.FileInfo(imgPath4mlvimgs)
        Dim t As Integer
        ' Integer division of a Double rounds to even. A 1536-byte file gives 1.5, which becomes 2
        ' KB, and a 2560-byte file gives 2.5, which also becomes 2 KB.
        t = CInt(objFI.Length) / 1024
        pnlSize.Text = CStr(t) & " KB"

        ' The image is opened from the file path, not from Dimg.Image, so the dimensions are those
        ' of the file as stored. It is disposed at once so that the file is not held open.
        Dim bmpImg As New Bitmap(imgPath4mlvimgs)
        pnldimension.Text = bmpImg.Width.ToString & " x " & bmpImg.Height.ToString
        bmpImg.Dispose()

        ' The toolbar Open button and the Open menu item both clear this text again after calling
        ' FillPanels.
        pnlCount.Text = imgsCurnCnt

        Dim dimCheck As Date = Now
        Dim dimTimeSpan As TimeSpan = dimCheck.Subtract(StartTime)
        ' The elapsed time since StartTime is rounded to whole seconds: 2600 ms gives 2.6, which
        ' becomes "Loaded in 3 Secs".
        Dim milliTemp As Integer = CInt(dimTimeSpan.TotalMilliseconds)
        Dim rSecs As Integer = milliTemp / 1000
        pnlLoaded.Text = "Loaded in " & rSecs.ToString & " Secs"

    End Sub

    Public Sub DisplayImage()
        On Error Resume Next
        Dim dlg As New OpenFileDialog
        With dlg
            .Title = "Select Image File"
            .Filter = "Image Files (*.jpg;*.gif;*.bmp)|*.jpg;*.gif;*.bmp|All Files (*.*)|*.*"
            .Multiselect = False
        End With


        If dlg.ShowDialog = DialogResult.OK Then

            ' Image.FromFile keeps the file open while the image is alive. The delete button
            ' relies on this when it disposes the image before deleting.
            Dimg.Image = Image.FromFile(dlg.FileName)
            imgPath4mlvimgs = dlg.FileName
            Dim imgName_ As New IO.FileInfo(dlg.FileName)
            imgName = imgName_.Name
        End If
        ' CenterImage also runs when the dialog is cancelled, and it then only re-centres the
        ' image that is already shown.
        CenterImage()
    End Sub


    Public Sub ZoomInImage()
        On Error Resume Next
        ' FullImage first resets Dimg to the image's aspect ratio, so each zoom step starts from a
        ' proportional size.
        Call FullImage()
        ' Each step multiplies the size by 1.25 and rounds it to an integer: a width of 400
        ' becomes 500, and 401 becomes 501.25, then 501. Zooming out from 500 returns 400.
        Dimg.Width *= 1.25
        Dimg.Height *= 1.25
        ' StretchImage is set after FullImage because FullImage may have switched to CenterImage,
        ' which would not scale the picture to the new size.
        Dimg.SizeMode = PictureBoxSizeMode.StretchImage
        CenterImage()
    End Sub

    Public Sub ZoomOutImage()
        On Error Resume Next
        Call FullImage()
        Dimg.Width /= 1.25
        Dimg.Height /= 1.25
        Dimg.SizeMode = PictureBoxSizeMode.StretchImage
        CenterImage()
    End Sub

    Public Sub CenterImage()
        On Error Resume Next
        ' An image 500 wide in an 800-wide panel gets Left = 400 - 250 = 150. When Dimg is larger
        ' than the panel, the offset is negative and the edges fall outside the panel.
        Dimg.Left = pnlimg.Width / 2 - Dimg.Width / 2
        Dimg.Top = pnlimg.Height / 2 - Dimg.Height / 2
    End Sub

    Public Sub FullImage()
        On Error Resume Next
        ' Both dimensions must be smaller than Dimg. Only then is the picture shown at its own
        ' size in the middle of the box rather than scaled.
        If CType(Dimg.Image.Width < Dimg.Width, Boolean) And CType(Dimg.Image.Height < Dimg.Height, Boolean) Then
            Dimg.SizeMode = PictureBoxSizeMode.CenterImage
        End If
        Call CalculateAspectRatioAndSetDimensions()
        CenterImage()
    End Sub

    Private Function CalculateAspectRatioAndSetDimensions() As Double

        On Error Resume Next
        Dim AspectRatio As Double

        ' The longer side of the image picks which Dimg dimension is kept. For an 800x400 image
        ' the ratio is 2, so a Dimg 600 wide gets a height of 300. A portrait or square image
        ' keeps Dimg.Height and derives the width from it.
        If Dimg.Image.Width > Dimg.Image.Height Then

            AspectRatio = Dimg.Image.Width / Dimg.Image.Height
            Dimg.Height = Dimg.Width / AspectRatio
        Else

            AspectRatio = Dimg.Image.Height / Dimg.Image.Width
            Dimg.Width = Dimg.Height / AspectRatio
        End If
        Return AspectRatio
    End Function

#End Region

#Region "Events"
    Private Sub frm_Editor_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        On Error Resume Next
        ' Sets this flag on every close path, including a double-click on the image or the panel
        ' and the Exit button.
        ReceivedFocus4mEditor = True
    End Sub

    Private Sub MenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem20.Click
        On Error Resume Next
        Dim frmR As New frm_Resize
        frmR.ShowDialog()
    End Sub

    Private Sub Dimg_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Dimg.DoubleClick
        On Error Resume Next
        Me.Close()
    End Sub

    Private Sub ToolBar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tb.ButtonClick
        On Error Resume Next
        ' Buttons are identified by their position in the toolbar. Indexes 3, 7, 14 and 17 have no
        ' case and do nothing, and index 10 has an empty case. Most cases end by leaving crop and
        ' scroll mode and clearing the help text, because only one mode may be active at a time.
        Select Case tb.Buttons.IndexOf(e.Button)
            Case 0
                Dimg.Refresh()
                Call DisplayImage()
                Call FillPanels()
                pnlCount.Text = ""
                Me.Cursor = Cursors.Default
                crop.Pushed = False
                Scroll.Pushed = False
                pnlHelp.Text = ""
            Case 1
                Dimg.Refresh()
                Call ExportImage()
                Me.Cursor = Cursors.Default
                Scroll.Pushed = False
                crop.Pushed = False
                pnlHelp.Text = ""
            Case 2
                Dimg.Refresh()
                pp.ppc.Document = imgPD
                pp.ShowDialog()
                Me.Cursor = Cursors.Default
                Scroll.Pushed = False
                crop.Pushed = False
                pnlHelp.Text = ""
            Case 4
                Me.Cursor = Cursors.Default
                Dimg.Refresh()
                Call ZoomInImage()
                Scroll.Pushed = False
                crop.Pushed = False
                pnlHelp.Text = ""
            Case 5
                Dimg.Refresh()
                Me.Cursor = Cursors.Default
                Call ZoomOutImage()
                Scroll.Pushed = False
                crop.Pushed = False
                pnlHelp.Text = ""
            Case 6
                Dimg.Refresh()
                Me.Cursor = Cursors.Default
                Scroll.Pushed = False
                crop.Pushed = False
                pnlHelp.Text = ""
            Case 8
                Dimg.Refresh()
                If Not (Scroll.Pushed) Then
                    ' The cursor is loaded from scr.cur in the startup folder each time scroll
                    ' mode is switched on.
                    Me.Cursor = New Cursor(Application.StartupPath + "\scr.cur")
                    Scroll.Pushed = True
                Else
                    Me.Cursor = Cursors.Default
                    Scroll.Pushed = False
                End If
                crop.Pushed = False
                pnlHelp.Text = ""
            Case 9
                ' The button toggles crop mode. Switching it off repaints Dimg to remove the red
                ' selection box, and scroll mode is always cleared so that both modes are never
                ' active together.
                If (crop.Pushed = False) Then
                    crop.Pushed = True
                Else
                    crop.Pushed = False
                    Dimg.Refresh()
                End If
                Scroll.Pushed = False
                Me.Cursor = New Cursor(Application.StartupPath + "\crop.cur")
                pnlHelp.Text = "Click and Drag your mouse at desired part then right click and select Crop."
            Case 10

            Case 11
                Dim frmR As New frm_Resize
                frmR.ShowDialog()
                pnlHelp.Text = ""
            Case 12
                Dimg.Refresh()
                Dim frmR As New frm_Rotate
                ' The rotate, flip and levels dialogs get the same Image object that Dimg holds,
                ' not a copy.
                frmR.RImg.Image = Dimg.Image
                frmR.ShowDialog()
                Me.Cursor = Cursors.Default
                Scroll.Pushed = False
                crop.Pushed = False
                pnlHelp.Text = ""
            Case 13
                Dimg.Refresh()
                Dim frmF As New frm_Flip
                frmF.FImg.Image = Dimg.Image
                frmF.ShowDialog()
                Me.Cursor = Cursors.Default
                Scroll.Pushed = False
                crop.Pushed = False
                pnlHelp.Text = ""
            Case 15
                Dimg.Refresh()
                If MessageBox.Show("Do you really want to delete " + imgName + " ?", "Image Factory", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    ' Dimg's image, pimg and img are disposed before the delete, because an
                    ' image loaded from a file keeps that file locked while it is alive.
                    Dimg.Image.Dispose()
                    Dimg.Image = Nothing
                    pimg.Dispose()
                    img.Dispose()
                    IO.File.Delete(imgPath4mlvimgs)
                End If
                Me.Cursor = Cursors.Default
                crop.Pushed = False
                Scroll.Pushed = False
                pnlHelp.Text = ""
            Case 16
                Dimg.Refresh()
                Dim frmL As New frm_Levels
                frmL.Bimg.Image = Dimg.Image
                frmL.ShowDialog()
                Me.Cursor = Cursors.Default
                Scroll.Pushed = False
                crop.Pushed = False
                pnlHelp.Text = ""
            Case 18
                Dim Abt As New frm_About
                Abt.ShowDialog()
                pnlHelp.Text = ""
            Case 19
                Dimg.Refresh()
                Me.Close()
                Me.Cursor = Cursors.Default
                Scroll.Pushed = False
                crop.Pushed = False
        End Select

    End Sub

    ''' <summary>
    ''' On load the image is first fitted to its aspect ratio, then the status panels are filled,
    ''' and then the view is zoomed one step of 1.25.
    ''' </summary>
    Private Sub frm_Editor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        Call FullImage()
        Call FillPanels()
        Call ZoomInImage()
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Call FullImage()
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Call FitImage()
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        Call FullImage()
        ' Only the width is set to the panel width, so the height keeps the value that FullImage
        ' derived and the aspect ratio is no longer kept.
        Dimg.Width = pnlimg.Width
        Call CenterImage()
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        On Error Resume Next
        Call FullImage()
        ' The height now matches the panel, while the width keeps the value that FullImage
        ' derived.
        Dimg.Height = pnlimg.Height
        Call CenterImage()
    End Sub

    Private Sub frm_Editor_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        On Error Resume Next
        Dimg.Refresh()
        Dimg.Invalidate()
        Call CenterImage()
    End Sub

    Public Sub RefreshImage(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        On Error Resume Next
        ' Each printed page is drawn from the file as stored on disk, at the offset imgX, imgY,
        ' not from Dimg.Image.
        Dim b As Bitmap = New Bitmap(imgPath4mlvimgs)
        e.Graphics.DrawImage(b, New Point(imgX, imgY))
        b.Dispose()
        pp.Invalidate()
    End Sub

    Private Sub imgPD_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles imgPD.PrintPage
        On Error Resume Next
        RefreshImage(e)
    End Sub

    Private Sub frm_Editor_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        On Error Resume Next
        CenterImage()
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        On Error Resume Next
        DisplayImage()
        FillPanels()
        pnlCount.Text = ""
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        On Error Resume Next
        ExportImage()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        On Error Resume Next
        pp.ppc.Document = imgPD
        pp.ShowDialog()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        On Error Resume Next
        Me.Close()
    End Sub

    Private Sub MenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem15.Click
        ZoomInImage()
    End Sub

    Private Sub MenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem16.Click
        ZoomOutImage()
    End Sub

    Private Sub MenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem18.Click
        On Error Resume Next
        FitImage()
    End Sub

    Private Sub MenuItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem21.Click
        On Error Resume Next
        Dim frmRot As New frm_Rotate
        frmRot.RImg.Image = Dimg.Image
        frmRot.ShowDialog()
    End Sub

    Private Sub MenuItem22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem22.Click
        On Error Resume Next
        Dim frmFlip As New frm_Flip
        frmFlip.FImg.Image = Dimg.Image
        frmFlip.ShowDialog()
    End Sub

    Private Sub MenuItem24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem24.Click
        On Error Resume Next
        Dim levels As New frm_Levels
        levels.Bimg.Image = Dimg.Image
        levels.ShowDialog()
    End Sub

    Public Sub Dimg_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Dimg.Paint
        On Error Resume Next
        ' Brightness
        If (imgBlue > 0.0F) And (imgRed > 0.0F) And (imgGreen > 0.0F) Then
            Dim bmp As Bitmap = New Bitmap(imgPath4mlvimgs)
            Dim ia As New Imaging.ImageAttributes
            Dim Width, Height As Integer
            Width = bmp.Width
            Height = bmp.Height

            Dim matches As Single()() = New Single()() {New Single() {imgRed, 0.0F, 0.0F, 0.0F, 0.0F}, _
            New Single() {0.0F, imgGreen, 0.0F, 0.0F, 0.0F}, _
            New Single() {0.0F, 0.0F, imgBlue, 0.0F, 0.0F}, _
            New Single() {0.0F, 0.0F, 0.0F, imgAlpha, 0.0F}, _
            New Single() {0.0F, 0.0F, 0.0F, 0.0F, 1.0F}}
            Dim cm As New Imaging.ColorMatrix(matches)

            ia.SetColorMatrix(cm, Imaging.ColorMatrixFlag.Default, Imaging.ColorAdjustType.Bitmap)
            ia.SetGamma(imgGamma, Imaging.ColorAdjustType.Bitmap)
            e.Graphics.DrawImage(bmp, New Rectangle(0, 0, Width, Height), 0, 0, Width, Height, GraphicsUnit.Pixel, ia)
            bmp.Dispose()
        End If

        ' The red selection box is drawn only while the left button is held during a repaint, so
        ' it disappears once a later repaint runs with the button released.
        If MouseButtons = MouseButtons.Left Then
            If crop.Pushed Then
                Dim pen As Pen
                pen = New Pen(Color.Red, 2)
                Dim selectRect As New Rectangle(PrevPosX, PrevPosY, recW, recH)
                e.Graphics.DrawRectangle(pen, selectRect)
                pen.Dispose()
            End If
        End If

    End Sub

    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
        On Error Resume Next
        Dimg.Image = Nothing
    End Sub

    Private Sub pnlimg_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlimg.DoubleClick
        On Error Resume Next
        Me.Close()
    End Sub

    Private Sub Dimg_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Dimg.MouseMove
        On Error Resume Next
        pnlXY.Text = "X: " & e.X.ToString & " Y: " & e.Y.ToString

        If e.Button = MouseButtons.Left Then
            If crop.Pushed Then
                ' With the anchor at (50, 40) and the pointer at (150, 100), the selection becomes
                ' 100 x 60. Invalidate then repaints the box.
                recW = e.X - PrevPosX
                recH = e.Y - PrevPosY
                Dimg.Invalidate()
            ElseIf Scroll.Pushed Then
            End If
        End If

    End Sub

    Private Sub Dimg_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Dimg.MouseDown
        On Error Resume Next
        If e.Button = MouseButtons.Left Then
            If crop.Pushed Then
                PrevPosX = e.X
                PrevPosY = e.Y
            End If
        End If

    End Sub

    Private Sub mnuCropTraget_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCropTarget.Click
        On Error Resume Next
        Dim tmpW As Integer = recW
        Dim tmpH As Integer = recH

        If crop.Pushed Then
            Dim bm As Bitmap
            Dim g As Graphics
            Dim gp As GraphicsPath

            ' The result has the same size as the original. Drawing is clipped to the selection,
            ' so pixels outside it stay transparent in the new 32-bit ARGB bitmap.
            bm = New Bitmap(Dimg.Image.Width, Dimg.Image.Height)
            g = Graphics.FromImage(bm)
            gp = New GraphicsPath

            ' The selection is stored in Dimg client coordinates, taken from MouseDown and
            ' MouseMove. Dimg shows the image stretched to its size, so the selection is scaled
            ' to the image's pixels.
            Dim sx As Double = Dimg.Image.Width / Dimg.ClientSize.Width
            Dim sy As Double = Dimg.Image.Height / Dimg.ClientSize.Height
            ' For an image 1000 pixels wide shown in a 500-wide box, sx is 2, so an anchor at x =
            ' 50 maps to image pixel 100. The Double products are rounded when the Rectangle is
            ' built.
            gp.AddRectangle(New Rectangle(PrevPosX * sx, PrevPosY * sy, recW * sx, recH * sy))

            g.SetClip(gp)
            g.DrawImage(Dimg.Image, 0, 0, Dimg.Image.Width, Dimg.Image.Height)

            ' Dimg now shows the new bitmap, while the file on disk is left unchanged. Saving the
            ' crop therefore requires Export.
            Dimg.Image = bm
            Call Dimg.Invalidate()
            g.Dispose()
            gp.Dispose()

            Call CenterImage()
        End If
    End Sub

    Private Sub MenuItem26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem26.Click
        On Error Resume Next
        Dim Abt As New frm_About
        Abt.ShowDialog()
    End Sub
#End Region

End Class
