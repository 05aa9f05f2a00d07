Imports System.Data.OleDb

Public Class Form1

    ' The headlines of every stored source run along one line at the bottom of the screen.
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim titles As New List(Of String)
        Try
            Dim ds As New DataSet
            Using cn As New OleDbConnection(constring6)
                Dim ad As New OleDbDataAdapter("SELECT * FROM TRSSDatabase ORDER BY FIELD1", cn)
                ad.Fill(ds, "TRSSDatabase")
            End Using
            For Each source As DataRow In ds.Tables("TRSSDatabase").Rows
                ' A source that cannot be read is left out; the others still run.
                Try
                    For Each item As DataRow In Form2.ReadFeed(source("FIELD3").ToString).Rows
                        titles.Add(source("FIELD2").ToString & " : " & item("title").ToString)
                    Next
                Catch
                End Try
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Label1.Text = If(titles.Count = 0, "لا توجد أخبار", String.Join("     ◄     ", titles))
        Me.Width = Screen.PrimaryScreen.WorkingArea.Width
        Me.Location = New Point(0, Screen.PrimaryScreen.WorkingArea.Bottom - Me.Height)
        Label1.Left = -Label1.Width
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Label1.Left += 3
        If Label1.Left > Me.ClientSize.Width Then Label1.Left = -Label1.Width
    End Sub

    Private Sub ButtonCLOSE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCLOSE.Click
        Timer1.Stop()
        Me.Close()
    End Sub

End Class
