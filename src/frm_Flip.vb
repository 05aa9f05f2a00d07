''' <summary>
''' Flips the image the caller puts in FImg; the editor showing it shows the result.
''' </summary>
Public Class frm_Flip

    Private Sub btnHorizontal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHorizontal.Click
        Dim w As Integer = FImg.Image.Width, h As Integer = FImg.Image.Height
        ShowTurned(FImg, New Size(w, h), New Point(w, 0), New Point(0, 0), New Point(w, h))
    End Sub

    Private Sub btnVertical_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVertical.Click
        Dim w As Integer = FImg.Image.Width, h As Integer = FImg.Image.Height
        ShowTurned(FImg, New Size(w, h), New Point(0, h), New Point(w, h), New Point(0, 0))
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub
End Class
