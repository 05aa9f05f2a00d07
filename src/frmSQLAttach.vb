Imports System.Data.SqlClient
''' <summary>
''' Attaches a database file (.mdf) to the local SQLEXPRESS instance; the list shows the databases
''' attached so far.
''' </summary>
Public Class frmSQLAttach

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

    Private Sub frmSQLAttach_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call LoadDataBase()
    End Sub

    ' The database name proposed is the file name without its extension and a trailing "_Data".
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        With OpenFileDialog1
            .Filter = "SQL Server Database File(*.mdf)|*.mdf|All files (*.*)|*.*"
            .Title = "اختيار قاعدة بيانات سيكول"
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK AndAlso Len(.FileName) > 0 Then
                TextBox1.Text = .FileName
                Dim name As String = IO.Path.GetFileNameWithoutExtension(.FileName)
                If name.EndsWith("_Data") Then name = name.Substring(0, name.Length - 5)
                TextBox2.Text = name
            End If
        End With
    End Sub

    Private Sub ButtonATTACH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonATTACH.Click
        If Len(TextBox1.Text) = 0 Or Len(TextBox2.Text.Trim) = 0 Then
            MessageBox.Show("من فضلك حدد ملف قاعدة البيانات واسمها", "أتاتش", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        Try
            Using cn As New SqlConnection("Initial Catalog =master;Server =" & My.Computer.Name & "\SQLEXPRESS; Integrated Security = SSPI;")
                Dim cmd As New SqlCommand("EXEC sp_attach_db @dbname, @filename1", cn)
                cmd.Parameters.AddWithValue("@dbname", TextBox2.Text.Trim)
                cmd.Parameters.AddWithValue("@filename1", TextBox1.Text)
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
            Call LoadDataBase()
            ComboBox2.Text = TextBox2.Text.Trim
            MessageBox.Show("تمت العملية بنجاح", "أتاتش", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "أتاتش", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Me.Cursor = Cursors.Default
    End Sub
End Class
