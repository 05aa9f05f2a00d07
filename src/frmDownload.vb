''' <summary>
''' Downloads the file at the address in TextBox1 into the file named in TextBox2.
''' </summary>
Public Class frmDownload
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error Resume Next
        SaveFileDialog1.FileName = IO.Path.GetFileName(New Uri(TextBox1.Text.Trim).LocalPath)
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then TextBox2.Text = SaveFileDialog1.FileName
    End Sub

    Private Sub ButtonDOWNLOAD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDOWNLOAD.Click
        Try
            If TextBox1.Text.Trim = "" Or TextBox2.Text.Trim = "" Then
                MessageBox.Show("من فضلك اكتب الرابط ومكان حفظ الملف", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading)
                Exit Sub
            End If
            Me.Cursor = Cursors.WaitCursor
            Using wc As New Net.WebClient
                wc.DownloadFile(TextBox1.Text.Trim, TextBox2.Text.Trim)
            End Using
            Me.Cursor = Cursors.Default
            MessageBox.Show("تم تحميل الملف", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub frmDownload_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        On Error Resume Next
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class
