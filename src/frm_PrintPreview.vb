''' <summary>
''' Shows the document the editor puts in ppc.
''' </summary>
Public Class frm_PrintPreview

    ' The editor shows this same instance again, maybe for another file: draw the pages anew then.
    Private Sub frm_PrintPreview_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ppc.InvalidatePreview()
    End Sub
End Class
