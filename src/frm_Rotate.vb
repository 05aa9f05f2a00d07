''' <summary>
''' Rotates the image the caller puts in RImg and shows the result in the editor that holds it.
''' </summary>
Public Class frm_Rotate

    ' Mono's libgdiplus crashes rotating in place a 24-bit image that has been drawn (JPEG, BMP),
    ' so a 32-bit copy is rotated and put in the editor's picture instead of the image.
    Private Sub Turn(ByVal how As RotateFlipType)
        Dim turned As New Bitmap(RImg.Image)
        turned.RotateFlip(how)
        For Each f As Form In Application.OpenForms
            If TypeOf f Is frm_Editor AndAlso CType(f, frm_Editor).Dimg.Image Is RImg.Image Then
                CType(f, frm_Editor).Dimg.Image = turned
                CType(f, frm_Editor).FullImage()
            End If
        Next
        RImg.Image = turned
    End Sub

    Private Sub btnRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRight.Click
        Turn(RotateFlipType.Rotate90FlipNone)
    End Sub

    Private Sub btnLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeft.Click
        Turn(RotateFlipType.Rotate270FlipNone)
    End Sub

    Private Sub btn180_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn180.Click
        Turn(RotateFlipType.Rotate180FlipNone)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub
End Class
