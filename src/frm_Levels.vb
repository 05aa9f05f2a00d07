''' <summary>
''' Shows a live preview of an image with its red, green, blue and alpha channels scaled and gamma
''' applied, and keeps the chosen settings on confirm. Each numeric control's change invalidates the
''' preview box. Its Paint handler then reloads the image from imgPath4mlvimgs, resamples it to the
''' box and draws it through a color matrix and gamma built from the current values. Button1 copies
''' those values into the img* variables, while Button3 closes without copying.
''' </summary>
Public Class frm_Levels
    Dim ed As New frm_Editor

    Private Sub nudB_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudB.ValueChanged
        On Error Resume Next
        Aimg.Invalidate()
    End Sub

    Private Sub nudC_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudR.ValueChanged
        On Error Resume Next
        Aimg.Invalidate()
    End Sub

    Private Sub nudG_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudG.ValueChanged
        On Error Resume Next
        Aimg.Invalidate()
    End Sub

    Sub Aimg_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Aimg.Paint
        On Error Resume Next
        AdjustImage(e)
    End Sub

    Sub AdjustImage(ByVal e As System.Windows.Forms.PaintEventArgs)
        On Error Resume Next
        ' The image is re-read from disk on every paint. The source bitmap is disposed once
        ' resampled, which releases its lock on the file.
        Dim Somebitmap As System.Drawing.Bitmap = New Bitmap(imgPath4mlvimgs)
        Dim bmp As System.Drawing.Bitmap = New Bitmap(Somebitmap, New Size(Aimg.Width, Aimg.Height))
        Somebitmap.Dispose()
        Dim imgAttr As New System.Drawing.Imaging.ImageAttributes
        Dim width As Integer = Aimg.Width
        Dim height As Integer = Aimg.Height
        ' A diagonal matrix multiplies each channel by its factor with no offset, so red 0.5 turns
        ' a red of 200 into 100.
        Dim colorMatrixElements As Single()() = { _
            New Single() {CSng(nudR.Value), 0, 0, 0, 0}, _
            New Single() {0, CSng(nudG.Value), 0, 0, 0}, _
            New Single() {0, 0, CSng(nudB.Value), 0, 0}, _
            New Single() {0, 0, 0, CSng(nudalpha.Value), 0}, _
            New Single() {0, 0, 0, 0, 1}}

        Dim wColorMatrix As New System.Drawing.Imaging.ColorMatrix(colorMatrixElements)

        imgAttr.SetColorMatrix(wColorMatrix, System.Drawing.Imaging.ColorMatrixFlag.Default, System.Drawing.Imaging.ColorAdjustType.Bitmap)
        imgAttr.SetGamma(CSng(nudgamma.Value), System.Drawing.Imaging.ColorAdjustType.Bitmap)

        ' The source rectangle matches the destination, so the already resized bitmap is drawn
        ' without further scaling.
        e.Graphics.DrawImage(bmp, New Rectangle(0, 0, width, height), 0, 0, width, height, _
                GraphicsUnit.Pixel, imgAttr)
        bmp.Dispose()
    End Sub

    Private Sub nudgamma_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudgamma.ValueChanged
        On Error Resume Next
        Aimg.Invalidate()
    End Sub

    Private Sub nudalpha_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudalpha.ValueChanged
        On Error Resume Next
        Aimg.Invalidate()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error Resume Next


        imgGreen = CSng(nudG.Value)
        imgRed = CSng(nudR.Value)
        imgBlue = CSng(nudB.Value)
        imgAlpha = CSng(nudalpha.Value)
        imgGamma = CSng(nudgamma.Value)
        Me.Close()

    End Sub

    ''' <summary>
    ''' Closing here leaves the img* values as they were.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        On Error Resume Next
        Me.Close()
    End Sub
End Class
