Imports System.Data.SqlClient
''' <summary>
''' Detaches a database from the local SQLEXPRESS instance. Its files stay on disk and can be
''' attached again with frmSQLAttach.
''' </summary>
Public Class frmDetach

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

    Private Sub frmDetach_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call LoadDataBase()
    End Sub

    Private Sub ButtonDETACH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDETACH.Click
        If Len(ComboBox2.Text) = 0 Then
            MessageBox.Show("من فضلك حدد قاعدة البيانات  ", "حدد قاعدة البيانات", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If MessageBox.Show("هل تريد الغاء اتصال قاعدة البيانات  " & ComboBox2.Text & "  بالسرفر", "دى أتاتش", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> System.Windows.Forms.DialogResult.Yes Then Exit Sub
        Call CloseAllConnection(ComboBox2.Text, Me)
        Me.Cursor = Cursors.WaitCursor
        Try
            ' As frmNewFile.DeatchDB: run from master, 'true' skips UPDATE STATISTICS.
            Using cn As New SqlConnection("Initial Catalog =master;Server =" & My.Computer.Name & "\SQLEXPRESS; Integrated Security = SSPI;")
                Dim cmd As New SqlCommand("EXEC sp_detach_db @dbname, 'true'", cn)
                cmd.Parameters.AddWithValue("@dbname", ComboBox2.Text)
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
            Call LoadDataBase()
            MessageBox.Show("تمت العملية بنجاح", "دى أتاتش", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "دى أتاتش", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Me.Cursor = Cursors.Default
    End Sub
End Class
