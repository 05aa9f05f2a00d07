' Creates a new password-protected Access .mdb file at a path the user picks, builds eight fixed
' tables in it, and lists their names. Button1 puts the chosen path into TextBox1, which enables
' the create and save-default buttons. The create handler makes the file through ADOX, runs each
' CREATE TABLE through AddTables, then refreshes List1 via FILLCOMBOBOXITEMSAccess. Each of these
' database steps builds the same Jet connection string from TextBox1 and the password in TextBox3,
' so both must stay the same between steps.
Imports System.IO
Imports System.Data.OleDb

Public Class frmNewFileAccess

    Private Sub ButtonNCREATEDATABASEACCESS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNCREATEDATABASEACCESS.Click
        Try

            Dim mcatalog = New ADOX.Catalog

            'Create mdb file
            mcatalog.Create("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & TextBox1.Text.Trim & ";Jet OLEDB:Database Password=" & TextBox3.Text.Trim & "")
            ' The catalog's connection is closed so the new file is not held open while AddTables
            ' opens its own connections.
            mcatalog.ActiveConnection.Close()

            'Create table
            Dim TCode As String = "CREATE TABLE TCode([FIELD1] Number  PRIMARY KEY, [FIELD2] Memo, [FIELD3] Memo,[FIELD4] Memo ,[FIELD5] Memo)"
            Dim TNote As String = "CREATE TABLE TNote([FIELD1] Number  PRIMARY KEY, [FIELD2] datetime, [FIELD3] Memo,[FIELD4] datetime )"
            Dim TSettingEmail As String = "CREATE TABLE TSettingEmail([FIELD1] Number  PRIMARY KEY, [FIELD2] Memo, [FIELD3] Memo,[FIELD4] Memo ,[FIELD5] Memo,[FIELD6] Memo)"
            Dim TSendEMail As String = "CREATE TABLE TSendEMail([FIELD1] Number  PRIMARY KEY, [FIELD2] Memo, [FIELD3] datetime,[FIELD4] Memo ,[FIELD5] Memo,[FIELD6] Memo, [FIELD7] Memo, [FIELD8] Memo,[FIELD9] Memo ,[FIELD10] Memo,[FIELD11] Memo, [FIELD12] Memo, [FIELD13] Memo,[FIELD14] Memo ,[FIELD15] Memo)"
            Dim TRSSDatabase As String = "CREATE TABLE TRSSDatabase([FIELD1] Number  PRIMARY KEY, [FIELD2] Memo, [FIELD3] Memo,[FIELD4] Memo )"
            Dim TNewMail As String = "CREATE TABLE TNewMail([FIELD1] Number  PRIMARY KEY, [FIELD2] Memo, [FIELD3] Memo)"
            Dim TLearnByInternet As String = "CREATE TABLE TLearnByInternet([FIELD1] Number  PRIMARY KEY, [FIELD2] Memo, [FIELD3] Memo,[FIELD4] Memo, [FIELD5] Memo, [FIELD6] Memo,[FIELD7] Memo, [FIELD8] Memo, [FIELD9] Memo)"
            Dim TReport As String = "CREATE TABLE TReport([FIELD1] Number  PRIMARY KEY, [FIELD2] Memo, [FIELD3] Memo,[FIELD4] Memo, [FIELD5] Memo,[FIELD6] Memo,[FIELD7] Memo)"

            ' Steps the progress bar from 1 to 5000 synchronously before any table is created,
            ' then hides it when the value reaches 5000.
            Dim i As Integer = 1
            Do
                ProgressBar1.Visible = True
                ProgressBar1.Minimum = 1
                ProgressBar1.Maximum = CInt(5000)
                ProgressBar1.Step = 1
                ProgressBar1.Value = i
                If i = 5000 Then
                    ProgressBar1.Visible = False
                End If
                i = i + 1
            Loop Until i > 5000

            ' Each call opens its own connection and catches its own errors, so if one statement
            ' fails its message is shown and the remaining tables are still attempted.
            AddTables( _
            TCode)
            AddTables( _
            TNote)
            AddTables( _
            TSettingEmail)
            AddTables( _
            TSendEMail)
            AddTables( _
            TRSSDatabase)
            AddTables( _
            TNewMail)
            AddTables( _
            TLearnByInternet)
            AddTables( _
            TReport)

            ' Runs after all CREATE TABLE calls so the list shows every table that was actually
            ' created.
            FILLCOMBOBOXITEMSAccess()

            MsgBox("تم انشاء قاعدة البيانات جديدة بنجاح", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRight, "انشاء قاعدة بيانات جديد")

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            With SaveFileDialog1
                .FileName = ""
                .DefaultExt = ".mdb"
                .Filter = "Access(*.mdb)|*.mdb"
                .InitialDirectory = "D:\Bellavan\MyDATA\Access"
            End With
            ' An existing file at the chosen path is deleted right away, so the later Create call
            ' writes a fresh database rather than meeting an old one.
            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                If File.Exists(SaveFileDialog1.FileName) Then
                    File.Delete(SaveFileDialog1.FileName)
                End If

                TextBox1.Text = SaveFileDialog1.FileName
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub frmNewFileAccess_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            ' Runs on activation so the buttons start disabled when TextBox1 is empty, before any
            ' text change has fired.
            ButtonNCREATEDATABASEACCESS.Enabled = TextBox1.TextLength > 0
            ButtonSAVEDEFDATABASE.Enabled = TextBox1.TextLength > 0
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub frmNewFileAccess_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    ' Enter moves focus to the next control as Tab would, and e.Handled then stops
                    ' the key from being processed further.
                    SendKeys.SendWait("{TAB}")
                Case Keys.Escape
                    Me.Close()
                Case Else
                    ' Leaves before e.Handled is set, so all other keys keep their normal
                    ' behaviour.
                    Exit Sub
            End Select
            e.Handled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub frmNewFileAccess_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            TextBox3.Text = ""
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Runs one DDL statement against the file named in TextBox1, using the password from TextBox3;
    ''' DoEvents lets the form repaint between statements.
    ''' </summary>
    Sub AddTables(ByVal SQL As String)

        Dim cn As OleDbConnection
        Dim cmd As OleDbCommand
        Try
            Application.DoEvents()
            cn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & TextBox1.Text.Trim & ";Jet OLEDB:Database Password=" & TextBox3.Text.Trim & "")

            cmd = New OleDbCommand
            cmd.Connection = cn
            cmd.CommandType = CommandType.Text
            cmd.CommandText = SQL
            cn.Open()

            cmd.ExecuteNonQuery()
            cn.Close()

            cmd.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub FILLCOMBOBOXITEMSAccess()
        Dim cn As OleDbConnection
        Dim restrict() As String
        Dim dt As System.Data.DataTable
        Try
            cn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & TextBox1.Text.Trim & ";Jet OLEDB:Database Password=" & TextBox3.Text.Trim & "")
            cn.Open()

            ' The four restrictions are catalog, schema, table name and table type; only the type
            ' is fixed, to "TABLE", so system tables and views are left out.
            restrict = New String(3) {Nothing, Nothing, Nothing, "TABLE"}

            dt = cn.GetSchema("tables", restrict)

            ' The binding is removed before Items.Clear, because a bound list's Items cannot be
            ' changed directly.
            List1.DataSource = Nothing
            List1.Items.Clear()
            List1.DataSource = dt
            List1.ValueMember = "TABLE_NAME"
            List1.DisplayMember = "TABLE_NAME"

            cn.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        
    End Sub


    Private Sub ButtonSAVEDEFDATABASE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSAVEDEFDATABASE.Click
        Try
            ' Stores the path in MYDATABASE2 and persists it through mykey under the same name.
            MYDATABASE2 = TextBox1.Text.Trim
            mykey.SetValue("MYDATABASE2", TextBox1.Text.Trim)

            ' Unlike the strings used to create the file, this connection string carries no
            ' database password.
            constring6 = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & TextBox1.Text.Trim
            mykey.SetValue("constring6", constring6)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Try
            ' Both buttons need a path, so they are enabled only while TextBox1 is not empty.
            ButtonNCREATEDATABASEACCESS.Enabled = TextBox1.TextLength > 0
            ButtonSAVEDEFDATABASE.Enabled = TextBox1.TextLength > 0
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
