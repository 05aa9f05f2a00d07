Imports System.Data.SqlClient
''' <summary>
''' The COMPANY rows (CMP1 code, CMP2 name, CMP3 address, CMP4 phone, CMP5 fax, CMP6 e-mail) of
''' the program's SQL database; the news bar of the main window shows them.
''' </summary>
Public Class frmCompany
    Private WithEvents BS As New BindingSource

    Private Sub frmCompany_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        FILLCOMPANY()
        TextBox1.DataBindings.Add("Text", BS, "CMP1")
        TextBox2.DataBindings.Add("Text", BS, "CMP2")
        TextBox3.DataBindings.Add("Text", BS, "CMP3")
        TextBox4.DataBindings.Add("Text", BS, "CMP4")
        TextBox5.DataBindings.Add("Text", BS, "CMP5")
        TextBox6.DataBindings.Add("Text", BS, "CMP6")
    End Sub

    Private Sub FILLCOMPANY()
        On Error Resume Next
        Dim ds As New DataSet
        Using ad As New SqlDataAdapter("SELECT * FROM COMPANY ORDER BY CMP1", constring)
            ad.Fill(ds, "COMPANY")
        End Using
        BS.DataSource = ds
        BS.DataMember = "COMPANY"
        DataGridView1.DataSource = BS
    End Sub

    Private Sub ButtonSAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSAVE.Click
        Try
            Using cn As New SqlConnection(constring)
                cn.Open()
                Dim cmd As New SqlCommand("UPDATE COMPANY SET CMP2=@CMP2, CMP3=@CMP3, CMP4=@CMP4, CMP5=@CMP5, CMP6=@CMP6 WHERE CMP1=@CMP1", cn)
                cmd.Parameters.AddWithValue("@CMP1", Val(TextBox1.Text))
                cmd.Parameters.AddWithValue("@CMP2", TextBox2.Text)
                cmd.Parameters.AddWithValue("@CMP3", TextBox3.Text)
                cmd.Parameters.AddWithValue("@CMP4", TextBox4.Text)
                cmd.Parameters.AddWithValue("@CMP5", TextBox5.Text)
                cmd.Parameters.AddWithValue("@CMP6", TextBox6.Text)
                If cmd.ExecuteNonQuery() = 0 Then
                    cmd.CommandText = "INSERT INTO COMPANY (CMP1, CMP2, CMP3, CMP4, CMP5, CMP6) VALUES (@CMP1, @CMP2, @CMP3, @CMP4, @CMP5, @CMP6)"
                    cmd.ExecuteNonQuery()
                End If
            End Using
            FILLCOMPANY()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ButtonDELETE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDELETE.Click
        On Error Resume Next
        MYDELETERECORD("COMPANY", "CMP1", TextBox1, BS, True)
        FILLCOMPANY()
    End Sub

    Private Sub frmCompany_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        On Error Resume Next
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class
