''' <summary>
''' One browser window: callers set the title and navigate WebBrowser1. Escape closes it.
''' </summary>
Public Class frmNewVerion
    Private Sub frmNewVerion_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        On Error Resume Next
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class
