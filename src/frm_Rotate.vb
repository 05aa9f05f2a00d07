''' <summary>
''' Rotates the image the caller puts in RImg, in place, so the caller's own picture shows it too.
''' </summary>
Public Class frm_Rotate

    Private Sub btnRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRight.Click
        RImg.Image.RotateFlip(RotateFlipType.Rotate90FlipNone)
        RImg.Refresh()
    End Sub

    Private Sub btnLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeft.Click
        RImg.Image.RotateFlip(RotateFlipType.Rotate270FlipNone)
        RImg.Refresh()
    End Sub

    Private Sub btn180_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn180.Click
        RImg.Image.RotateFlip(RotateFlipType.Rotate180FlipNone)
        RImg.Refresh()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub
End Class
