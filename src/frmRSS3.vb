Imports System.Data.OleDb

Public Class frmRSS3

    ' A news source is one row of TRSSDatabase: FIELD1 serial, FIELD2 name, FIELD3 feed address
    ' (RSS), FIELD4 description.
    Private Sub ButtonSAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSAVE.Click
        Try
            Using cn As New OleDbConnection(constring6)
                cn.Open()
                Dim cmd As New OleDbCommand("SELECT MAX(FIELD1) FROM TRSSDatabase", cn)
                Dim mx As Object = cmd.ExecuteScalar
                cmd = New OleDbCommand("insert into TRSSDatabase (FIELD1,FIELD2,FIELD3,FIELD4) values(?,?,?,?)", cn)
                cmd.Parameters.AddWithValue("@FIELD1", Val(mx.ToString) + 1)
                cmd.Parameters.AddWithValue("@FIELD2", TextBox1.Text.Trim)
                cmd.Parameters.AddWithValue("@FIELD3", TextBox2.Text.Trim)
                cmd.Parameters.AddWithValue("@FIELD4", TextBox3.Text.Trim)
                cmd.ExecuteNonQuery()
            End Using
            CLEARDATA1(Me)
            MessageBox.Show("تم حفظ المصدر الاخبارى", "مصدر اخبارى جديد", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ButtonCLOSE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCLOSE.Click
        Me.Close()
    End Sub

End Class
