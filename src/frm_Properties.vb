''' <summary>
''' Clicking Button1 closes this form, and any error raised while closing is ignored.
''' </summary>
Public Class frm_Properties


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error Resume Next
        Close()
    End Sub

End Class
