''' <summary>
''' The greeting shown at start (SHOWMOMENT); frmMAIN writes Label1. Escape closes it.
''' </summary>
Public Class frmMoment
    Private Sub frmMoment_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        On Error Resume Next
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class
