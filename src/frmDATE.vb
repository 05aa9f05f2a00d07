Imports System.Data.OleDb
''' <summary>
''' The agenda (TNote of the program's Access database): the appointments due up to today, and a
''' new appointment saved with its date (FIELD2), its text (FIELD3) and when it was written (FIELD4).
''' </summary>
Public Class frmDATE
    Private Sub frmDATE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        FILLNOTES()
    End Sub

    Private Sub FILLNOTES()
        On Error Resume Next
        Dim ds As New DataSet
        Dim ad As New OleDbDataAdapter("SELECT FIELD1, FIELD2, FIELD3 FROM TNote ORDER BY FIELD2", New OleDbConnection(constring6))
        ad.Fill(ds, "TNote")
        For Each row As DataRow In ds.Tables("TNote").Select()
            If CDate(row("FIELD2")) >= Date.Today.AddDays(1) Then row.Delete()
        Next
        ds.Tables("TNote").AcceptChanges()
        DataGridView1.DataSource = ds.Tables("TNote")
    End Sub

    Private Sub ButtonSAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSAVE.Click
        Try
            Using cn As New OleDbConnection(constring6)
                cn.Open()
                Dim key As Object = New OleDbCommand("SELECT MAX(FIELD1) FROM TNote", cn).ExecuteScalar()
                Dim cmd As New OleDbCommand("INSERT INTO TNote (FIELD1, FIELD2, FIELD3, FIELD4) VALUES (?, ?, ?, ?)", cn)
                cmd.Parameters.AddWithValue("@FIELD1", IIf(IsDBNull(key), 0, key) + 1)
                cmd.Parameters.AddWithValue("@FIELD2", DateTimePicker1.Value.Date)
                cmd.Parameters.AddWithValue("@FIELD3", TextBox1.Text)
                cmd.Parameters.AddWithValue("@FIELD4", Now)
                cmd.ExecuteNonQuery()
            End Using
            TextBox1.Text = ""
            FILLNOTES()
            MessageBox.Show("تم حفظ الموعد", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub frmDATE_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        On Error Resume Next
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class
