Imports System.Data.OleDb
''' <summary>
''' E-mail through the SMTP server of the settings (TSettingEmail: server FIELD2, port FIELD3,
''' address FIELD4, password FIELD5). Each message sent is kept in TSendEMail (to FIELD2, date
''' FIELD3, subject FIELD4, text FIELD5, from FIELD6) and each new address in TNewMail (FIELD2, FIELD3).
''' </summary>
Public Class frmSendEMail
    Private Sub frmSendEMail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        Dim ds As New DataSet
        Dim ad As New OleDbDataAdapter("SELECT FIELD2, FIELD3, FIELD4, FIELD5 FROM TSettingEmail", New OleDbConnection(constring6))
        ad.Fill(ds, "TSettingEmail")
        With ds.Tables("TSettingEmail").Rows(0)
            TextBox1.Text = .Item("FIELD2")
            TextBox2.Text = .Item("FIELD3")
            TextBox3.Text = .Item("FIELD4")
            TextBox4.Text = .Item("FIELD5")
        End With
        FILLMAILS()
    End Sub

    Private Sub FILLMAILS()
        On Error Resume Next
        FILLCOMBOBOXITEMS1("TNewMail", "FIELD3", ComboBox1)
        Dim ds As New DataSet
        Dim ad As New OleDbDataAdapter("SELECT FIELD2, FIELD3, FIELD4 FROM TSendEMail ORDER BY FIELD1", New OleDbConnection(constring6))
        ad.Fill(ds, "TSendEMail")
        DataGridView1.DataSource = ds.Tables("TSendEMail")
    End Sub

    Private Sub ButtonSAVESETTING_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSAVESETTING.Click
        Try
            Using cn As New OleDbConnection(constring6)
                cn.Open()
                Call New OleDbCommand("DELETE FROM TSettingEmail", cn).ExecuteNonQuery()
                Dim cmd As New OleDbCommand("INSERT INTO TSettingEmail (FIELD1, FIELD2, FIELD3, FIELD4, FIELD5) VALUES (?, ?, ?, ?, ?)", cn)
                cmd.Parameters.AddWithValue("@FIELD1", 1)
                cmd.Parameters.AddWithValue("@FIELD2", TextBox1.Text.Trim)
                cmd.Parameters.AddWithValue("@FIELD3", TextBox2.Text.Trim)
                cmd.Parameters.AddWithValue("@FIELD4", TextBox3.Text.Trim)
                cmd.Parameters.AddWithValue("@FIELD5", TextBox4.Text)
                cmd.ExecuteNonQuery()
            End Using
            MessageBox.Show("تم حفظ الاعدادات", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ButtonSEND_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSEND.Click
        Try
            Dim smtp As New Net.Mail.SmtpClient(TextBox1.Text.Trim, Val(TextBox2.Text))
            If TextBox4.Text <> "" Then smtp.Credentials = New Net.NetworkCredential(TextBox3.Text.Trim, TextBox4.Text)
            smtp.Send(New Net.Mail.MailMessage(TextBox3.Text.Trim, ComboBox1.Text.Trim, TextBox5.Text, TextBox6.Text))
            Using cn As New OleDbConnection(constring6)
                cn.Open()
                Dim key As Object = New OleDbCommand("SELECT MAX(FIELD1) FROM TSendEMail", cn).ExecuteScalar()
                Dim cmd As New OleDbCommand("INSERT INTO TSendEMail (FIELD1, FIELD2, FIELD3, FIELD4, FIELD5, FIELD6) VALUES (?, ?, ?, ?, ?, ?)", cn)
                cmd.Parameters.AddWithValue("@FIELD1", IIf(IsDBNull(key), 0, key) + 1)
                cmd.Parameters.AddWithValue("@FIELD2", ComboBox1.Text.Trim)
                cmd.Parameters.AddWithValue("@FIELD3", Now)
                cmd.Parameters.AddWithValue("@FIELD4", TextBox5.Text)
                cmd.Parameters.AddWithValue("@FIELD5", TextBox6.Text)
                cmd.Parameters.AddWithValue("@FIELD6", TextBox3.Text.Trim)
                cmd.ExecuteNonQuery()
                If Not ComboBox1.Items.Contains(ComboBox1.Text.Trim) Then
                    key = New OleDbCommand("SELECT MAX(FIELD1) FROM TNewMail", cn).ExecuteScalar()
                    cmd = New OleDbCommand("INSERT INTO TNewMail (FIELD1, FIELD2, FIELD3) VALUES (?, ?, ?)", cn)
                    cmd.Parameters.AddWithValue("@FIELD1", IIf(IsDBNull(key), 0, key) + 1)
                    cmd.Parameters.AddWithValue("@FIELD2", ComboBox1.Text.Trim)
                    cmd.Parameters.AddWithValue("@FIELD3", ComboBox1.Text.Trim)
                    cmd.ExecuteNonQuery()
                End If
            End Using
            FILLMAILS()
            MessageBox.Show("تم ارسال الرسالة", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub frmSendEMail_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        On Error Resume Next
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class
