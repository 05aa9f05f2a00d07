Imports System.Data.SqlClient
''' <summary>
''' Backs up a database of the local SQLEXPRESS instance to a file chosen by the user.
''' </summary>
Public Class frmBackup

    Private Sub LoadDataBase()
        Try
            Dim cn As New SqlConnection("Initial Catalog =master;Server =" & My.Computer.Name & "\SQLEXPRESS; Integrated Security = SSPI;")
            Dim cmd As New SqlCommand("SELECT sysdatabases.name FROM sysdatabases Where sysdatabases.dbid NOT IN(1,2,3,4)", cn)
            cn.Open()
            Dim rdr As SqlDataReader = cmd.ExecuteReader()
            ComboBox2.Items.Clear()
            While rdr.Read()
                ComboBox2.Items.Add(rdr("name"))
            End While
            rdr.Close()
            cn.Close()
            If ComboBox2.Items.Count > 0 Then ComboBox2.SelectedIndex = 0
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub frmBackup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call LoadDataBase()
    End Sub

    ' A new database choice proposes a dated file in the program's BACKUP folder.
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        TextBox1.Text = IO.Path.Combine(IO.Path.Combine(Application.StartupPath, "BACKUP"), ComboBox2.Text & Format(Now, "_yyyyMMdd_HHmmss") & ".bak")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        With SaveFileDialog1
            .Filter = "SQL Server Backup File(*.bak)|*.bak|All files (*.*)|*.*"
            .Title = "مسار النسخة الاحتياطية"
            .FileName = IO.Path.GetFileName(TextBox1.Text)
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK AndAlso Len(.FileName) > 0 Then TextBox1.Text = .FileName
        End With
    End Sub

    Private Sub ButtonBACKUP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBACKUP.Click
        If Len(ComboBox2.Text) = 0 Or Len(TextBox1.Text) = 0 Then
            MessageBox.Show("من فضلك حدد قاعدة البيانات ومسار النسخة الاحتياطية", "نسخة احتياطية", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        Try
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(TextBox1.Text))
            Using cn As New SqlConnection("Initial Catalog =master;Server =" & My.Computer.Name & "\SQLEXPRESS; Integrated Security = SSPI;")
                Dim cmd As New SqlCommand("BACKUP DATABASE [" & ComboBox2.Text.Replace("]", "]]") & "] TO DISK = @FILE WITH INIT", cn)
                cmd.Parameters.AddWithValue("@FILE", TextBox1.Text)
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
            MessageBox.Show("تم انشاء نسخه احتياطية من قاعدة البيانات فى المسار التالى  " & vbCrLf & vbCrLf & TextBox1.Text, "نسخة احتياطية", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "نسخة احتياطية", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Me.Cursor = Cursors.Default
    End Sub
End Class
