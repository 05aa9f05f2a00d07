''' <summary>
''' Resizes the image of the open editor (its callers pass nothing, so it takes the last
''' frm_Editor opened).
''' </summary>
Public Class frm_Resize
    Private ed As frm_Editor

    Private Sub frm_Resize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For Each f As Form In Application.OpenForms
            If TypeOf f Is frm_Editor Then ed = f
        Next
        If ed Is Nothing OrElse ed.Dimg.Image Is Nothing Then
            Close()
            Exit Sub
        End If
        nudWidth.Value = ed.Dimg.Image.Width
        nudHeight.Value = ed.Dimg.Image.Height
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ed.Dimg.Image = New Bitmap(ed.Dimg.Image, CInt(nudWidth.Value), CInt(nudHeight.Value))
        ed.FullImage()
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub
End Class
