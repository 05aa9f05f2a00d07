Imports System.Data.SqlClient
''' <summary>
''' Restores a database of the local SQLEXPRESS instance from a backup file. The name may be typed,
''' so a dropped database can be brought back under its old name.
''' </summary>
Public Class frmRestore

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
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub frmRestore_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call LoadDataBase()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        With OpenFileDialog1
            .Filter = "SQL Server Backup File(*.bak)|*.bak|All files (*.*)|*.*"
            .Title = "حدد مسار النسخة الاحتياطية"
            .InitialDirectory = IO.Path.Combine(Application.StartupPath, "BACKUP")
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK AndAlso Len(.FileName) > 0 Then TextBox1.Text = .FileName
        End With
    End Sub

    Private Sub ButtonRESTORE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRESTORE.Click
        If Len(ComboBox2.Text.Trim) = 0 Or Len(TextBox1.Text) = 0 Then
            MessageBox.Show("من فضلك حدد قاعدة البيانات ومسار النسخة الاحتياطية", "استعادة البيانات", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If MessageBox.Show("سيتم استبدال بيانات قاعدة البيانات  " & ComboBox2.Text.Trim & "  بالنسخة الاحتياطية" & vbCrLf & "هل تريد الاستمرار", "استعادة البيانات", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> System.Windows.Forms.DialogResult.Yes Then Exit Sub
        ' The database must have no open sessions while it is replaced.
        Call CloseAllConnection(ComboBox2.Text.Trim, Me)
        Me.Cursor = Cursors.WaitCursor
        Try
            Using cn As New SqlConnection("Initial Catalog =master;Server =" & My.Computer.Name & "\SQLEXPRESS; Integrated Security = SSPI;")
                Dim cmd As New SqlCommand("RESTORE DATABASE [" & ComboBox2.Text.Trim.Replace("]", "]]") & "] FROM DISK = @FILE WITH REPLACE", cn)
                cmd.Parameters.AddWithValue("@FILE", TextBox1.Text)
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
            Call LoadDataBase()
            MessageBox.Show("تمت العملية بنجاح", "استعادة البيانات", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "استعادة البيانات", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Me.Cursor = Cursors.Default
    End Sub
End Class
