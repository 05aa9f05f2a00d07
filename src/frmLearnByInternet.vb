Imports System.Data.OleDb
''' <summary>
''' The internet encyclopaedia (TLearnByInternet of the program's Access database): subjects
''' (FIELD2) with their web address (FIELD3) and notes (FIELD4); Open shows the chosen page.
''' </summary>
Public Class frmLearnByInternet
    Private Sub frmLearnByInternet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        FILLSITES()
    End Sub

    Private Sub FILLSITES()
        On Error Resume Next
        Dim ds As New DataSet
        Dim ad As New OleDbDataAdapter("SELECT FIELD1, FIELD2, FIELD3, FIELD4 FROM TLearnByInternet ORDER BY FIELD2", New OleDbConnection(constring6))
        ad.Fill(ds, "TLearnByInternet")
        DataGridView1.DataSource = ds.Tables("TLearnByInternet")
    End Sub

    Private Sub ButtonSAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSAVE.Click
        Try
            Using cn As New OleDbConnection(constring6)
                cn.Open()
                Dim key As Object = New OleDbCommand("SELECT MAX(FIELD1) FROM TLearnByInternet", cn).ExecuteScalar()
                Dim cmd As New OleDbCommand("INSERT INTO TLearnByInternet (FIELD1, FIELD2, FIELD3, FIELD4) VALUES (?, ?, ?, ?)", cn)
                cmd.Parameters.AddWithValue("@FIELD1", IIf(IsDBNull(key), 0, key) + 1)
                cmd.Parameters.AddWithValue("@FIELD2", TextBox1.Text)
                cmd.Parameters.AddWithValue("@FIELD3", TextBox2.Text)
                cmd.Parameters.AddWithValue("@FIELD4", TextBox3.Text)
                cmd.ExecuteNonQuery()
            End Using
            FILLSITES()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ButtonOPEN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOPEN.Click
        On Error Resume Next
        Dim frm As New frmNewVerion()
        frm.Text = DataGridView1.CurrentRow.Cells("FIELD2").Value
        frm.WebBrowser1.Navigate(DataGridView1.CurrentRow.Cells("FIELD3").Value)
        frm.Show()
    End Sub

    Private Sub frmLearnByInternet_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        On Error Resume Next
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class
