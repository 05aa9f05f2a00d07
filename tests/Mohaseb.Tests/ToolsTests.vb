Imports System.Reflection

' The calculator (reached from frmMAIN's calculator item) and the image editor.
Public Class ToolsTests

    Private Shared Sub Click(ByVal target As Object, ByVal handler As String, Optional ByVal sender As Object = Nothing)
        target.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, New Object() {If(sender, target), EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub CalculatorAddsThroughItsButtons()
        Dim calc As New calculatorform
        Click(calc, "Digit_Click", calc.bt1)
        Click(calc, "Digit_Click", calc.bt2)
        Click(calc, "btperiod_Click")
        Click(calc, "Digit_Click", calc.bt5)
        Click(calc, "btadd_Click")
        Click(calc, "Digit_Click", calc.bt3)
        Click(calc, "Btequals_Click")
        Assert.Equal("15.5", calc.txtdisplay.Text)
        Click(calc, "Digit_Click", calc.bt4)
        Assert.Equal("4", calc.txtdisplay.Text)
        calc.Dispose()
    End Sub

    <Fact>
    Public Sub CalculatorKeepsFractionsUnderACommaLocaleAndRefusesAnEmptyCubeRoot()
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            Dim calc As New calculatorform
            Click(calc, "Digit_Click", calc.bt1)
            Click(calc, "btperiod_Click")
            Click(calc, "Digit_Click", calc.bt5)
            Click(calc, "btadd_Click")
            Click(calc, "Digit_Click", calc.bt1)
            Click(calc, "Btequals_Click")
            Click(calc, "btadd_Click")
            Click(calc, "Digit_Click", calc.bt1)
            Click(calc, "Btequals_Click")
            Assert.Equal("3.5", calc.txtdisplay.Text)
            calc.txtdisplay.Text = "2.25"
            Click(calc, "bt2ndroot_Click")
            Assert.Equal("1.5", calc.txtdisplay.Text)
            calc.txtdisplay.Clear()
            Click(calc, "bt3rdroot_Click")
            Assert.Equal("invalid input", calc.lblstatdisplayer.Text)
            calc.Dispose()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub CalculatorStartupButtonRemovesTheRunEntryWhereThereIsNone()
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\Microsoft\Windows\CurrentVersion\Run", False)
        Dim calc As New calculatorform
        Click(calc, "Button1_Click")
        Assert.Null(Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run").GetValue("Mohaseb1"))
        calc.Dispose()
    End Sub

    <Fact>
    Public Sub CalculatorMemoryStoresRecallsAndKeepsAcrossRuns()
        calculatorform.m1 = 0 : calculatorform.m2 = 0 : calculatorform.m3 = 0 : calculatorform.m4 = 0
        Dim calc As New calculatorform
        calc.Show()
        calc.txtdisplay.Text = "42"
        Click(calc, "btshift_Click")
        Click(calc, "btm2_Click")
        Assert.Equal(42.0, calculatorform.m2)
        ' A full slot refuses a second store.
        calc.txtdisplay.Text = "7"
        Click(calc, "btshift_Click")
        Click(calc, "btm2_Click")
        Assert.Equal(42.0, calculatorform.m2)
        Click(calc, "btclear_Click")
        Click(calc, "btm2_Click")
        Assert.Equal("42", calc.txtdisplay.Text)
        Dim stat As New memstatform
        stat.Show()
        Assert.Equal("m2 = 42", stat.lblm2.Text)
        stat.Close()
        ' F12 closes the calculator, which saves the slots; the next calculator's Load reads them back.
        calc.GetType().GetMethod("calculatorform_KeyUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(calc, New Object() {calc, New KeyEventArgs(Keys.F12)})
        Assert.False(calc.Visible)
        calculatorform.m2 = 0
        Dim calc2 As New calculatorform
        calc2.Show()
        Assert.Equal(42.0, calculatorform.m2)
        ' shift, ce, then the slot empties it.
        Click(calc2, "btshift_Click")
        Click(calc2, "btce_Click")
        Click(calc2, "btm2_Click")
        Assert.Equal(0.0, calculatorform.m2)
        calc2.Close()
    End Sub

    ' A folder of its own with one 24-bit picture: left half red, right half blue.
    Private Shared Function MakeImage(ByVal name As String) As String
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "mohaseb-tools-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        Dim path As String = IO.Path.Combine(dir, name)
        Using bmp As New Bitmap(40, 20, Imaging.PixelFormat.Format24bppRgb)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.FillRectangle(Brushes.Red, 0, 0, 20, 20)
                g.FillRectangle(Brushes.Blue, 20, 0, 20, 20)
            End Using
            bmp.Save(path, Imaging.ImageFormat.Bmp)
        End Using
        Return path
    End Function

    Private Shared Function OpenForm(Of T As Form)() As T
        For Each f As Form In Application.OpenForms
            If TypeOf f Is T Then Return f
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub ImageOpenedFromViewerRotatedAndSavedReadsBackRotated()
        Dim path As String = MakeImage("pic.bmp")
        Dim viewer As New frm_Main
        viewer.Show()
        viewer.ListImages(IO.Path.GetDirectoryName(path))
        Assert.Equal(1, viewer.lvImgs.Items.Count)
        viewer.lvImgs.Items(0).Selected = True
        Assert.Equal(path, imgPath4mlvimgs)
        Click(viewer, "btnEdit_Click")
        Dim ed As frm_Editor = OpenForm(Of frm_Editor)()
        ed.Refresh()
        Assert.Equal("pic.bmp", ed.pnlName.Text)
        Assert.Equal("40 x 20", ed.pnldimension.Text)

        ' The rotate dialog is modal: a timer presses its "90° Right" and closes it.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim r As frm_Rotate = OpenForm(Of frm_Rotate)()
                               If r Is Nothing Then Exit Sub
                               t.Stop()
                               r.btnRight.PerformClick()
                               r.btnClose.PerformClick()
                           End Sub
        t.Start()
        ed.GetType().GetMethod("ToolBar1_ButtonClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(ed, New Object() {ed.tb, New ToolBarButtonClickEventArgs(ed.rotate)})
        Assert.False(t.Enabled)

        ' Export with the PNG entry chosen: what the save dialog's OK leads to.
        Dim saved As String = IO.Path.Combine(IO.Path.GetDirectoryName(path), "rotated.png")
        ed.Dimg.Image.Save(saved, Imaging.ImageFormat.Png)
        Using back As New Bitmap(saved)
            Assert.Equal(20, back.Width)
            Assert.Equal(40, back.Height)
            Assert.Equal(Color.Red.ToArgb(), back.GetPixel(10, 5).ToArgb())
            Assert.Equal(Color.Blue.ToArgb(), back.GetPixel(10, 35).ToArgb())
        End Using
        ed.Close()
        viewer.Close()
    End Sub

    ' The picture listed in the viewer and opened in the editor, as the viewer's Edit button does.
    Private Shared Function EditorFromViewer(ByVal path As String, ByRef viewer As frm_Main) As frm_Editor
        viewer = New frm_Main
        viewer.Show()
        viewer.ListImages(IO.Path.GetDirectoryName(path))
        viewer.lvImgs.Items(0).Selected = True
        Click(viewer, "btnEdit_Click")
        Return OpenForm(Of frm_Editor)()
    End Function

    <Fact>
    Public Sub ImageDeletedInTheEditorLeavesTheViewerPaintingAndListsTheFolderAgain()
        Dim path As String = MakeImage("gone.bmp")
        Dim viewer As frm_Main = Nothing
        Dim ed As frm_Editor = EditorFromViewer(path, viewer)
        ' The editor asks before it deletes: a timer answers Yes.
        Dim t As Timer = MainWindowTests.Answering(DialogResult.Yes)
        ed.GetType().GetMethod("ToolBar1_ButtonClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(ed, New Object() {ed.tb, New ToolBarButtonClickEventArgs(ed.btnDelete)})
        t.Stop()
        Assert.False(IO.File.Exists(path))
        Using shot As New Bitmap(viewer.picImg.Width, viewer.picImg.Height)
            viewer.picImg.DrawToBitmap(shot, New Rectangle(0, 0, shot.Width, shot.Height))
        End Using
        ed.Close()
        Assert.Equal(0, viewer.lvImgs.Items.Count)
        viewer.Close()
    End Sub

    <Fact>
    Public Sub CropOfTheFittedImageKeepsTheSelectedRegion()
        Dim path As String = MakeImage("crop.bmp")
        Dim viewer As frm_Main = Nothing
        Dim ed As frm_Editor = EditorFromViewer(path, viewer)
        ' Fitted to the window, then the user drags over the middle of the blue right half as the editor shows it.
        Click(ed, "MenuItem4_Click")
        ed.crop.Pushed = True
        Dim w As Integer = ed.Dimg.ClientSize.Width, h As Integer = ed.Dimg.ClientSize.Height
        Dim mouse = Sub(handler As String, x As Integer, y As Integer) ed.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(ed, New Object() {ed.Dimg, New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
        mouse("Dimg_MouseDown", w * 6 \ 10, h \ 4)
        mouse("Dimg_MouseMove", w * 9 \ 10, h * 3 \ 4)
        Click(ed, "mnuCropTraget_Click")
        Dim b As Bitmap = ed.Dimg.Image
        Assert.Equal(Color.Blue.ToArgb(), b.GetPixel(30, 10).ToArgb())
        Assert.Equal(0, b.GetPixel(30, 2).A)
        Assert.Equal(0, b.GetPixel(10, 10).A)
        ed.Close()
        viewer.Close()
    End Sub

    <Fact>
    Public Sub LevelsScaleTheChannelTheyName()
        imgPath4mlvimgs = MakeImage("white.bmp")
        Using bmp As New Bitmap(imgPath4mlvimgs)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.White)
            End Using
            bmp.Save(imgPath4mlvimgs & ".tmp", Imaging.ImageFormat.Bmp)
        End Using
        IO.File.Copy(imgPath4mlvimgs & ".tmp", imgPath4mlvimgs, True)
        Dim lv As New frm_Levels
        lv.nudR.Value = 0.5D
        lv.nudB.Value = 0.2D
        ' The preview.
        Using shot As New Bitmap(lv.Aimg.Width, lv.Aimg.Height)
            Using g As Graphics = Graphics.FromImage(shot)
                lv.AdjustImage(New PaintEventArgs(g, New Rectangle(0, 0, shot.Width, shot.Height)))
            End Using
            Dim p As Color = shot.GetPixel(5, 5)
            Assert.InRange(CInt(p.R), 120, 135)
            Assert.Equal(255, CInt(p.G))
            Assert.InRange(CInt(p.B), 45, 58)
        End Using
        ' OK hands them to the editor, which draws the file through them.
        Click(lv, "Button1_Click")
        Dim ed As New frm_Editor
        Using shot As New Bitmap(40, 20)
            Using g As Graphics = Graphics.FromImage(shot)
                ed.Dimg_Paint(ed.Dimg, New PaintEventArgs(g, New Rectangle(0, 0, 40, 20)))
            End Using
            Dim p As Color = shot.GetPixel(5, 5)
            Assert.InRange(CInt(p.R), 120, 135)
            Assert.Equal(255, CInt(p.G))
            Assert.InRange(CInt(p.B), 45, 58)
        End Using
        imgRed = 0 : imgGreen = 0 : imgBlue = 0 : imgAlpha = 0
        ed.Dispose()
    End Sub

    <Fact>
    Public Sub FlipMirrorsTheImage()
        Dim flip As New frm_Flip
        Using src As New Bitmap(MakeImage("flip.bmp"))
            flip.FImg.Image = New Bitmap(src)
        End Using
        Click(flip, "btnHorizontal_Click")
        Dim b As Bitmap = flip.FImg.Image
        Assert.Equal(Color.Blue.ToArgb(), b.GetPixel(5, 10).ToArgb())
        Assert.Equal(Color.Red.ToArgb(), b.GetPixel(35, 10).ToArgb())
        flip.Dispose()
    End Sub
End Class
