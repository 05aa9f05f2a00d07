' Builds a new database on the local SQLEXPRESS instance and clears data out of existing ones. The
' form lists the local instance, its user databases and the tables of the selected database. It
' can then either create a database from typed name and folder inputs and run a bundled script
' against it, or back up every listed database and call NEWFILE on most tables. A wait cursor and
' a progress bar sweep run during long steps. Most handlers run under On Error Resume Next, so a
' failed step is skipped and the next one still runs.
Imports System.Data.SqlClient

Public Class frmNewFile
    Dim dtable As DataTable
    ''' <summary>
    ''' cnn, cmd and rdr are shared by LoadDataBase and LoadTables, and each call replaces them with
    ''' new objects.
    ''' </summary>
    Dim cnn As New SqlConnection
    Dim cmd As New SqlCommand
    Dim rdr As SqlDataReader
    Dim adp As New SqlDataAdapter
    Dim bs As New BindingSource
    Dim ds As New DataSet
    Dim f As String
    ''' <summary>
    ''' Escape closes the form. Every other key leaves through Exit Sub before e.Handled is set, so
    ''' it is not marked as handled.
    ''' </summary>
    Private Sub frmNewFile_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Escape
                    Me.Close()
                Case Else
                    Exit Sub
            End Select
            e.Handled = True
            Exit Sub
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    Private Sub frmNewFile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        ' Order matters here: the instance list, then the database list, then the tables of the
        ' chosen database. If ComboBox2 has no selection yet, this call throws and is skipped.
        ' Setting SelectedIndex below then raises ComboBox2_SelectedIndexChanged, which loads the
        ' tables.
        Call LoadSqlInstances()
        Call LoadDataBase()
        Call LoadTables(ComboBox2.SelectedItem.ToString)
        If ComboBox2.Items.Count > 0 Then
            ComboBox2.SelectedIndex = 0
        Else
            ComboBox2.Text = ""
        End If
        If ComboBox1.Items.Count > 0 Then
            ComboBox1.SelectedIndex = 0
        Else
            ComboBox1.Text = ""
        End If
        If ComboBox3.Items.Count > 0 Then
            ComboBox3.SelectedIndex = 0
        Else
            ComboBox3.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Offers one server entry. If StatusService returns True for the "MSSQL$SQLEXPRESS" service
    ''' name, the entry is "&lt;machine&gt;\SQLEXPRESS". Otherwise it is the bare machine name.
    ''' </summary>
    Public Sub LoadSqlInstances()
        On Error Resume Next
        ComboBox1.Items.Clear()
        Dim res As Boolean
        res = StatusService("MSSQL$SQLEXPRESS")
        If res Then
            ComboBox1.Items.Add(My.Computer.Name & "\SQLEXPRESS")
        Else
            ComboBox1.Items.Add(My.Computer.Name)
        End If
    End Sub
    Private Sub LoadDataBase()
        On Error Resume Next
        ' Always connects to the SQLEXPRESS instance on this machine, whatever ComboBox1 shows.
        Dim strconnREG As String = "Initial Catalog =master;Server =" & My.Computer.Name & "\SQLEXPRESS; Integrated Security = SSPI;"
        Dim cnREG As New SqlConnection(strconnREG)
        ' dbid values 1 to 4 are the system databases (master, tempdb, model, msdb), so only user
        ' databases are listed.
        Dim strSQL As String = "SELECT sysdatabases.name FROM sysdatabases Where sysdatabases.dbid NOT IN(1,2,3,4)"

        cnREG.Open()
        cmd = New SqlCommand(strSQL, cnREG)
        rdr = cmd.ExecuteReader()
        ComboBox2.Items.Clear()

        With ComboBox2
            .BeginUpdate()
            While rdr.Read
                .Items.Add(rdr("name"))
            End While

            ' DropDownList keeps the user from typing a database name that was not read from the
            ' server.
            .DropDownStyle = ComboBoxStyle.DropDownList
            .EndUpdate()
        End With

        cnREG.Close()
    End Sub

    ''' <summary>
    ''' Fills ComboBox3 with the tables and views of DataBaseName, leaving out the diagram support
    ''' tables dtproperties and sysdiagrams.
    ''' </summary>
    Private Sub LoadTables(ByVal DataBaseName As String)
        On Error Resume Next
        Dim sql As String
        cnn = New SqlConnection("integrated security=SSPI;Server =" & My.Computer.Name & "\SQLEXPRESS;initial catalog=" & DataBaseName)
        sql = "select * from information_schema.tables WHERE TABLE_NAME <> N'dtproperties' and TABLE_NAME <> N'sysdiagrams'"
        cnn.Open()
        cmd = New SqlCommand(sql, cnn)
        rdr = cmd.ExecuteReader()
        ComboBox3.Items.Clear()
        With ComboBox3
            .Items.Clear()
            .BeginUpdate()
            Do While rdr.Read()
                ' Column index 2 of INFORMATION_SCHEMA.TABLES is TABLE_NAME. The first two columns
                ' are the catalog and the schema.
                .Items.Add(rdr.GetString(2).ToString)
            Loop
            .EndUpdate()
        End With
        cmd.Dispose()
        rdr.Close()
        adp.Dispose()
        cnn.Dispose()
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        ' The box is enabled only while it holds text.
        TextBox1.Enabled = TextBox1.TextLength > 0
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged

        On Error Resume Next
        ' Runs each time the chosen database changes. The table list is rebuilt, and the first
        ' table is selected, or the text is cleared if the list is empty.
        Call LoadTables(ComboBox2.SelectedItem.ToString)
        If ComboBox3.Items.Count > 0 Then
            ComboBox3.SelectedIndex = 0
        Else
            ComboBox3.Text = ""
        End If
    End Sub

    Private Sub ComboBox2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.TextChanged
        On Error Resume Next
        ' Changing the database clears the file path preview and the storage folder.
        TextBox1.Text = ""
        TextBox3.Text = ""
    End Sub

    ''' <summary>
    ''' Runs a creation script against the database named in TextBox2. RadioButton1 selects the 2005
    ''' script with compatibility level 90; otherwise the 2008 script runs with level 100. The level
    ''' is set through MyAlter after the script finishes.
    ''' </summary>
    Private Sub BUILD_Database_ART_By_Script()

        Try
            If RadioButton1.Checked Then
                ExecutesqlFile(TextBox2.Text, Application.StartupPath & "\Databases\MOHASEB2005.sql")
                Call MyAlter(" SET COMPATIBILITY_LEVEL = 90")
            Else
                ExecutesqlFile(TextBox2.Text, Application.StartupPath & "\Databases\MOHASEB2008.sql")
                Call MyAlter(" SET COMPATIBILITY_LEVEL = 100")
            End If

            Dim L As Integer
            ' Steps the bar from 1 to 5000 in one synchronous loop and hides it at 5000. It is a
            ' visual cue only and tracks no real work.
            For L = 1 To 5000
                ProgressBar1.Visible = True
                ProgressBar1.Minimum = 1
                ProgressBar1.Maximum = 5000
                ProgressBar1.Step = 1
                ProgressBar1.Value = L
                If ProgressBar1.Value = 5000 Then
                    ProgressBar1.Visible = False
                End If


            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & ex.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then backs up every database in ComboBox2 and calls NEWFILE on each
    ''' table of the selected database except BASICDATA, COMPANY, TELEPHONE, USERS and LINES. It
    ''' ends by opening frmUSERS.
    ''' </summary>
    Private Sub ButtonXP2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        If Len(ComboBox2.Text) = 0 Then
            MessageBox.Show("من فضلك اختار قاعدة البيانات التى تريد تفريغها من البيانات " & MYDATABASE1 & "  ", "حدد قاعدة البيانات " & MYDATABASE1 & " ", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign)
            ComboBox2.Focus()
            Exit Sub
        End If

        Dim m As Integer
        m = MessageBox.Show("سيتم انشاء نسخه احتياطية من قاعدة البيانات الحالية" & vbCrLf & vbCrLf & "و مسح جميع بيانات الجداول الموجودة بالقاعده موافق؟", "ملف جديد", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        If m = DialogResult.Yes Then
            Dim i, j, K As Integer
            ' Backups cover every listed database, not only the selected one. They all finish
            ' before any table is touched.
            For i = 0 To ComboBox2.Items.Count - 1
                backup_database(ComboBox2.Items(i))
            Next
            If m = DialogResult.Yes Then
                Cursor = Cursors.WaitCursor
                For j = 0 To ComboBox3.Items.Count - 1
                    ' These five tables are kept as they are. Every other table name is passed to
                    ' NEWFILE together with the selected database name.
                    If ComboBox3.Items(j) <> "BASICDATA" And ComboBox3.Items(j) <> "COMPANY" And ComboBox3.Items(j) <> "TELEPHONE" And ComboBox3.Items(j) <> "USERS" And ComboBox3.Items(j) <> "LINES" Then
                        NEWFILE(ComboBox3.Items(j), ComboBox2.Text)
                        For K = 1 To 5000
                            ProgressBar1.Visible = True
                            ProgressBar1.Minimum = 1
                            ProgressBar1.Maximum = 5000
                            ProgressBar1.Step = 1
                            ProgressBar1.Value = K
                            If ProgressBar1.Value = 5000 Then
                                ProgressBar1.Visible = False
                            End If
                        Next
                    End If
                Next
                SqlConnection1.Dispose()
                Cursor = Cursors.Default
            Else
                MessageBox.Show("تم ايقاف العملية ", "ملف جديد", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
                Exit Sub
            End If
        Else
            MessageBox.Show("تم ايقاف العملية ", "ملف جديد", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
            Exit Sub
        End If
        Dim frm As New frmUSERS
        frm.Show()
    End Sub
    Private Sub DeatchDB(ByVal DB As String)
        ' Other connections to the database are closed first so the detach is not blocked. The
        ' command itself runs from tempdb, so this connection does not hold the database open.
        Call CloseAllConnection(ComboBox2.Text, Me)
        Dim cnn As SqlConnection = New SqlConnection("Data Source=" & My.Computer.Name & "\SQLEXPRESS;Initial Catalog=tempdb;Integrated Security=SSPI;")

        Dim cmd As New SqlCommand
        cmd.CommandType = CommandType.Text
        cmd.Connection = cnn

        If cnn.State = ConnectionState.Open Then
            cnn.Close()
        End If
        cnn.Open()

        Cursor = Cursors.WaitCursor

        Try
            ' The second argument of sp_detach_db is skipchecks. 'true' skips the statistics
            ' update before detaching. The name is passed as a parameter rather than spliced into
            ' the SQL.
            cmd.CommandText = "sp_detach_db @dbname, 'true'"
            cmd.Parameters.AddWithValue("@dbname", DB)
            cmd.ExecuteNonQuery()
            cnn.Dispose()
            Dim B As Integer
            For B = 1 To 5000
                ProgressBar1.Visible = True
                ProgressBar1.Minimum = 1
                ProgressBar1.Maximum = 5000
                ProgressBar1.Step = 1
                ProgressBar1.Value = B
                If ProgressBar1.Value = 5000 Then
                    ProgressBar1.Visible = False
                End If
            Next
            ' Clearing the text signals that the database is no longer attached.
            ComboBox2.Text = ""
        Catch ex As Exception
            MessageBox.Show("فشل البرنامج فى الغاء اتصال  قاعدة البيانات الحالية بالسرفر", "DEATTCH DATABASE", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End Try
        Cursor = Cursors.Default
        cnn.Dispose()
    End Sub
    ''' <summary>
    ''' Returns True when at least one sysdatabases name matches db. Because the test uses LIKE, "%"
    ''' or "_" in db act as wildcards. For example, "Acc%" matches "Acc2020".
    ''' </summary>
    Private Function GETATTACHDATABASENAME(ByVal db As String) As Boolean
        On Error Resume Next
        Dim DS As New DataSet

        Dim path As String = mykey.GetValue("PrimaryFile")
        Dim CNN As New SqlConnection("Data Source=" & My.Computer.Name & "\SQLEXPRESS;Initial Catalog=tempdb;Integrated Security=SSPI;")
        Dim sqlstr As String = "Select DISTINCT name from master.dbo.sysdatabases where name Like @name"
        Dim da As New SqlDataAdapter(sqlstr, CNN)
        da.SelectCommand.Parameters.AddWithValue("@name", db)
        DS.Clear()
        da.Fill(DS)
        If DS.Tables(0).Rows.Count = 0 Then
            GETATTACHDATABASENAME = False
        Else
            GETATTACHDATABASENAME = True
        End If
        da.Dispose()
        CNN.Dispose()
    End Function

    ''' <summary>
    ''' Lets the user pick a storage folder, then previews the two files that will be created. For
    ''' example, folder "D:\Data" and name "Acc" give "D:\Data\Acc_Data.mdf", a blank line, then
    ''' "D:\Data\Acc_log.ldf".
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error Resume Next
        With FolderBrowserDialog1
            .ShowNewFolderButton = True
            .RootFolder = System.Environment.SpecialFolder.MyComputer
            .ShowDialog()
            TextBox3.Text = .SelectedPath
        End With
        TextBox1.Text = TextBox3.Text & "\" & TextBox2.Text & "_Data.mdf"
        TextBox1.Text = TextBox1.Text & vbCrLf & vbCrLf & TextBox3.Text & "\" & TextBox2.Text & "_log.ldf"
        ButtonXP1.Focus()

    End Sub

    Private Sub ButtonXP1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXP1.Click
        ' Under On Error Resume Next, a failed CREATE DATABASE is reported and stops the script
        ' and ALTER steps that follow.
        On Error Resume Next
        Cursor = Cursors.WaitCursor
        Dim sql As String = ""
        ' Both the database name and the storage folder are required. Each failed check restores
        ' the cursor before leaving.
        If Len(TextBox2.Text) = 0 Then
            MessageBox.Show("من فضلك حدد قاعدة البيانات الجديدة فى مربع الصندوق  ", "اسم قاعدة البيانات", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            TextBox2.Focus()
            Cursor = Cursors.Default
            Exit Sub
        End If
        If Len(TextBox3.Text) = 0 Then
            MessageBox.Show("من فضلك حدد مجلد التخزين لقاعدة البيانات  ", "مجلد التخزين", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            TextBox3.Focus()
            Cursor = Cursors.Default
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor

        ' The name goes into a bracketed identifier, where "]" is doubled, and into N'...'
        ' literals, where "'" is doubled. For example, O'Hara becomes N'O''Hara_Data'. The data
        ' file starts at 3 MB and grows by 1 MB. The log starts at 1 MB, grows by 10% and is
        ' capped at 2048 GB.
        sql = "CREATE DATABASE [" & TextBox2.Text.Replace("]", "]]") & "] " & _
                "ON  PRIMARY " & _
                "( " & _
                "NAME = N'" & TextBox2.Text.Replace("'", "''") & "_Data', " & _
                "FILENAME = N'" & TextBox3.Text.Replace("'", "''") & "\" & TextBox2.Text.Replace("'", "''") & "_Data.mdf' , " & _
                "SIZE = 3072KB , " & _
                "MAXSIZE = UNLIMITED, " & _
                "FILEGROWTH = 1024KB " & _
                ") " & _
                "LOG ON " & _
                "( " & _
                "NAME =  N'" & TextBox2.Text.Replace("'", "''") & "_log', " & _
                "FILENAME = N'" & TextBox3.Text.Replace("'", "''") & "\" & TextBox2.Text.Replace("'", "''") & "_log.ldf' , " & _
                "SIZE = 1024KB , " & _
                "MAXSIZE = 2048GB , " & _
                "FILEGROWTH = 10%" & _
                ")"



        ' Runs on master because the new database does not exist yet.
        ExecuteSql("master", sql)
        If Err.Number <> 0 Then
            MessageBox.Show(Err.Description)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' Reloads the database list so the new database appears in ComboBox2 before the script
        ' fills it.
        LoadDataBase()
        TextBox1.Text = TextBox3.Text & "\" & TextBox2.Text & "_Data.mdf"
        TextBox1.Text = TextBox1.Text & vbCrLf & vbCrLf & TextBox3.Text & "\" & TextBox2.Text & "_log.ldf"
        If TextBox2.Text <> "" Then
            BUILD_Database_ART_By_Script()
        End If

        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Appends mysql to an ALTER DATABASE statement for the database in TextBox2, run from master.
    ''' For example, name "Acc" with " SET COMPATIBILITY_LEVEL = 90" sends "ALTER DATABASE [Acc] SET
    ''' COMPATIBILITY_LEVEL = 90". Existing connections are closed first so the change is not
    ''' blocked.
    ''' </summary>
    Sub MyAlter(ByVal mysql As String)
        Call CloseAllConnection(TextBox2.Text, Me)
        Dim seqlerverAddress As String = "Initial Catalog =master;Server =" & My.Computer.Name & "\SQLEXPRESS; Integrated Security = SSPI;"
        Dim CNN3 As New SqlConnection(seqlerverAddress)
        If Len(TextBox2.Text) = 0 Then
            MessageBox.Show(" من فضلك حدد  اسم  قاعدة البيانات الجديدة   ", "حدد اسم قاعدة البيانات", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            TextBox2.Focus()
            Exit Sub
        Else
            Try
                CNN3.Open()
                Dim cmd1 As New SqlCommand("ALTER DATABASE [" & TextBox2.Text.Trim.Replace("]", "]]") & "]" & mysql, CNN3)
                cmd1.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show(ex.Message & vbCrLf & vbCrLf & ex.Source)
            Finally
                ' Finally closes the connection whether the ALTER succeeded or its error was
                ' shown.
                CNN3.Close()
            End Try
        End If
    End Sub
End Class
