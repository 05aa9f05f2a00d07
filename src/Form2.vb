Imports System.Data.OleDb
Imports System.Xml

Public Class Form2

    ' The items (title, link) of an RSS feed read from its address (http:// or file://).
    Public Shared Function ReadFeed(ByVal url As String) As DataTable
        Dim dt As New DataTable("item")
        dt.Columns.Add("title")
        dt.Columns.Add("link")
        Dim doc As New XmlDocument
        doc.Load(url)
        For Each item As XmlNode In doc.SelectNodes("//item")
            dt.Rows.Add(item.SelectSingleNode("title")?.InnerText, item.SelectSingleNode("link")?.InnerText)
        Next
        Return dt
    End Function

    ' The stored news sources (TRSSDatabase): the name is shown, the feed address is the value.
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim ds As New DataSet
            Using cn As New OleDbConnection(constring6)
                Dim ad As New OleDbDataAdapter("SELECT * FROM TRSSDatabase ORDER BY FIELD1", cn)
                ad.Fill(ds, "TRSSDatabase")
            End Using
            ComboBox1.DataSource = ds.Tables("TRSSDatabase")
            ComboBox1.DisplayMember = "FIELD2"
            ComboBox1.ValueMember = "FIELD3"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ButtonSHOW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSHOW.Click
        Try
            ListBox1.DataSource = ReadFeed(ComboBox1.SelectedValue.ToString)
            ListBox1.DisplayMember = "title"
            ListBox1.ValueMember = "link"
            Label2.Text = "عدد العناوين : " & ListBox1.Items.Count
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ' A double-click opens the story of the headline.
    Private Sub ListBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
        Try
            MyLink = ListBox1.SelectedValue.ToString
            Process.Start(MyLink)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ButtonCLOSE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCLOSE.Click
        Me.Close()
    End Sub

End Class
