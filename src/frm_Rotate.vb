''' <summary>
''' Rotates the image the caller puts in RImg; the editor showing it shows the result.
''' </summary>
Public Class frm_Rotate

    Private Sub btnRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRight.Click
        Dim w As Integer = RImg.Image.Width, h As Integer = RImg.Image.Height
        ShowTurned(RImg, New Size(h, w), New Point(h, 0), New Point(h, w), New Point(0, 0))
    End Sub

    Private Sub btnLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeft.Click
        Dim w As Integer = RImg.Image.Width, h As Integer = RImg.Image.Height
        ShowTurned(RImg, New Size(h, w), New Point(0, w), New Point(0, 0), New Point(h, w))
    End Sub

    Private Sub btn180_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn180.Click
        Dim w As Integer = RImg.Image.Width, h As Integer = RImg.Image.Height
        ShowTurned(RImg, New Size(w, h), New Point(w, h), New Point(0, h), New Point(w, 0))
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub
End Class
