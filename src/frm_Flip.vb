''' <summary>
''' Flips the image the caller puts in FImg, in place, so the caller's own picture shows it too.
''' </summary>
Public Class frm_Flip

    Private Sub btnHorizontal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHorizontal.Click
        FImg.Image.RotateFlip(RotateFlipType.RotateNoneFlipX)
        FImg.Refresh()
    End Sub

    Private Sub btnVertical_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVertical.Click
        FImg.Image.RotateFlip(RotateFlipType.RotateNoneFlipY)
        FImg.Refresh()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub
End Class
