Imports System.Data.OleDb
''' <summary>
''' Reports kept in the program's Access database (TReport: title FIELD2, text FIELD3, date
''' FIELD4); Print previews and prints the chosen one.
''' </summary>
Public Class frmAccessPrintReport
    Private Sub frmAccessPrintReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        FILLREPORTS()
    End Sub

    Private Sub FILLREPORTS()
        On Error Resume Next
        Dim ds As New DataSet
        Dim ad As New OleDbDataAdapter("SELECT FIELD1, FIELD2, FIELD3, FIELD4 FROM TReport ORDER BY FIELD1", New OleDbConnection(constring6))
        ad.Fill(ds, "TReport")
        DataGridView1.DataSource = ds.Tables("TReport")
    End Sub

    Private Sub ButtonSAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSAVE.Click
        Try
            Using cn As New OleDbConnection(constring6)
                cn.Open()
                Dim key As Object = New OleDbCommand("SELECT MAX(FIELD1) FROM TReport", cn).ExecuteScalar()
                Dim cmd As New OleDbCommand("INSERT INTO TReport (FIELD1, FIELD2, FIELD3, FIELD4) VALUES (?, ?, ?, ?)", cn)
                cmd.Parameters.AddWithValue("@FIELD1", IIf(IsDBNull(key), 0, key) + 1)
                cmd.Parameters.AddWithValue("@FIELD2", TextBox1.Text)
                cmd.Parameters.AddWithValue("@FIELD3", TextBox2.Text)
                cmd.Parameters.AddWithValue("@FIELD4", Format(Now, "dd-MM-yyyy"))
                cmd.ExecuteNonQuery()
            End Using
            FILLREPORTS()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ButtonPRINT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPRINT.Click
        Try
            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim row As DataGridViewRow = DataGridView1.CurrentRow
        Dim fmt As New StringFormat(StringFormatFlags.DirectionRightToLeft)
        Dim area As RectangleF = e.MarginBounds
        e.Graphics.DrawString(row.Cells("FIELD2").Value & "   " & row.Cells("FIELD4").Value, New Font("Arial", 16, FontStyle.Bold), Brushes.Black, area, fmt)
        area.Y += 50
        area.Height -= 50
        e.Graphics.DrawString(row.Cells("FIELD3").Value, New Font("Arial", 12), Brushes.Black, area, fmt)
    End Sub

    Private Sub frmAccessPrintReport_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        On Error Resume Next
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class
