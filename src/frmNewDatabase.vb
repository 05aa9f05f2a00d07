' Lets the user create and drop databases and tables on the local SQL Server Express instance, and
' run or save SQL scripts against a chosen database. On load the form fills three combo boxes in
' order: the server name, the user databases read from master, and the tables of the selected
' database. Choosing another database reloads the table list through
' ComboBox2_SelectedIndexChanged. Actions that change the server, such as running a script or
' dropping a database or table, end by calling frmNewDatabase_Load again so the lists show the new
' state. A grid of column definitions is checked cell by cell and turned into a CREATE TABLE
' statement, which is shown in TextBox1, the same box that otherwise holds script text or the new
' database's file paths.
Imports System.Data.SqlClient

Imports System.Text
Imports System.IO
Public Class frmNewDatabase

    Private dtable As DataTable
    ''' <summary>
    ''' cnn and rdr are shared between methods: LoadTables replaces cnn on each call, and both
    ''' LoadDataBase and LoadTables leave their reader in rdr.
    ''' </summary>
    Private cnn As New SqlConnection
    Private cmd As New SqlCommand
    Private rdr As SqlDataReader
    Private adp As New SqlDataAdapter
    Private bs As New BindingSource
    Private ds As New DataSet

    ''' <summary>
    ''' Select Case runs only the first matching Case, so F3 runs ButtonXP2_Click and F4 runs
    ''' ButtonXP1_Click. F1 loads a script and F2 saves one. Any unlisted key returns before
    ''' e.Handled is set.
    ''' </summary>
    Private Sub frmNewDatabase_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F1
                    ButtonXP3_Click(sender, e)
                Case Keys.F2
                    ButtonXP4_Click(sender, e)
                Case Keys.F3
                    ButtonXP2_Click(sender, e)
                Case Keys.F4
                    ButtonXP1_Click(sender, e)
                Case Keys.F3
                    ButtonXP5_Click(sender, e)
                Case Keys.F4
                    ButtonXP6_Click(sender, e)

                Case Keys.Escape
                    Me.Close()
                Case Else
                    Return
            End Select
            ' Handled is set only for the keys matched above.
            e.Handled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    Private Sub frmNewDatabase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' On Error Resume Next skips any failing line and carries on. Right after LoadDataBase
        ' clears ComboBox2 there is no selected item, so the LoadTables call throws and is
        ' skipped. Setting SelectedIndex to 0 below then raises SelectedIndexChanged, which loads
        ' the tables instead.
        On Error Resume Next
        LoadSqlInstances()
        LoadDataBase()
        LoadTables(ComboBox2.SelectedItem.ToString())
        ' The create loop treats the grid's last row as the empty new row, so a count of two or
        ' more means at least one column has been entered.
        ButtonXCreateTable.Enabled = IIf(DataGridView1.Rows.Count >= 2, True, False)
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


    Public Sub LoadSqlInstances()
        Try
            ComboBox1.Items.Clear()

            ' StatusService's result is stored as a Boolean and compared with -1, which matches
            ' True because VB converts True to -1. In that case the SQLEXPRESS named instance is
            ' listed; otherwise only the bare computer name is listed.
            Dim bv As Boolean = StatusService("MSSQL$SQLEXPRESS")
            If bv = -1 Then
                ComboBox1.Items.Add(My.Computer.Name + "\SQLEXPRESS")
            Else
                ComboBox1.Items.Add(My.Computer.Name)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    Private Sub LoadDataBase()
        Try

            Dim constring As String = "Initial Catalog =master;" & _
                                     "Server =" & My.Computer.Name & "\SQLEXPRESS; Integrated Security = SSPI;"

            Dim MyConnection As SqlConnection = New SqlConnection(constring)

            ' Database ids 1 to 4 are the system databases master, tempdb, model and msdb, so only
            ' user databases reach ComboBox2.
            Dim sqlstring As String = "SELECT sysdatabases.name FROM sysdatabases Where sysdatabases.dbid NOT IN(1,2,3,4)"
            MyConnection.Open()
            cmd = New SqlCommand(sqlstring, MyConnection)
            rdr = cmd.ExecuteReader()
            ComboBox2.Items.Clear()

            With ComboBox2
                .BeginUpdate()
                While (rdr.Read())
                    .Items.Add(rdr("name"))
                End While
                ' DropDownList makes the box selection-only, so its text comes from a listed
                ' database name rather than typed input.
                .DropDownStyle = ComboBoxStyle.DropDownList
                .EndUpdate()
            End With
            rdr.Close()
            MyConnection.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ButtonXP1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXP1.Click
        Dim StrCreate As String = ""
        Try

            If Len(TextBox2.Text) = 0 Then
                MessageBox.Show("من فضلك ادخل اسم قاعدة البيانات الجديدة فى مربع النص  ", "اسم قاعدة البيانات", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                TextBox2.Focus()
                Return
            End If

            If Len(TextBox3.Text) = 0 Then
                MessageBox.Show("من فضلك حدد مجلد التخزين لقاعدة البيانات  ", "مجلد التخزين", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                TextBox3.Focus()
                Return
            End If

            ' Three escaped copies of the name are made: ] is doubled for the bracketed database
            ' identifier, and ' is doubled for the N'...' file-name and path literals. For the
            ' name Shop and the folder C:\Data, the data file is C:\Data\Shop_Data.mdf (3 MB at
            ' start, growing by 1 MB), and the log is C:\Data\Shop_log.ldf (1 MB at start, growing
            ' by 10%, capped at 2048 GB).
            Dim dbName As String = TextBox2.Text.Replace("]", "]]")
            Dim fileName As String = TextBox2.Text.Replace("'", "''")
            Dim folder As String = TextBox3.Text.Replace("'", "''")

            StrCreate = "CREATE DATABASE [" & dbName & "]" & _
                        " ON  PRIMARY " & _
                        "( NAME = N'" & fileName & "_Data', FILENAME = N'" & folder & "\" & fileName & "_Data.mdf' , SIZE = 3072KB , MAXSIZE = UNLIMITED, FILEGROWTH = 1024KB )" & _
                        " LOG ON " & _
                        "( NAME =  N'" & fileName & "_log', FILENAME = N'" & folder & "\" & fileName & "_log.ldf' , SIZE = 1024KB , MAXSIZE = 2048GB , FILEGROWTH = 10%)"


            ' The statement is run in the context of master. The database list is then reloaded,
            ' and TextBox1 shows the two file paths built from the unescaped name and folder.
            Call ExecuteSql("master", StrCreate)
            LoadDataBase()
            TextBox1.Text = TextBox3.Text & "\" & TextBox2.Text & "_Data.mdf"
            TextBox1.Text = TextBox1.Text & vbCrLf & vbCrLf & TextBox3.Text & "\" & TextBox2.Text & "_log.ldf"
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Runs whatever text TextBox1 currently holds as a script against the database selected in
    ''' ComboBox2. Both the database and the text must be present.
    ''' </summary>
    Private Sub ButtonXP2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXP2.Click
        Try
            If Len(ComboBox2.Text) = 0 Then
                MessageBox.Show("من فضلك حدد قاعدة البيانات التى يتم تنفيذ الاسكربت عليها  ", "حدد قاعدة البيانات", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                ComboBox2.Focus()
                Return
            End If

            If Len(TextBox1.Text) = 0 Then
                MessageBox.Show("من فضلك اختار ملف الاسكربت لتنفيذه  ", "حدد ملف الاسكربت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                TextBox1.Focus()
                Return
            End If
            ' The text shown in TextBox1 is written to a temporary file, and that file is run.
            Dim scriptPath As String = Path.GetTempFileName()
            WriteTextToFile(scriptPath, TextBox1.Text)
            ' After the script runs, the temporary file is removed and the form is reloaded, so
            ' new databases or tables appear in the lists.
            Call ExecutesqlFile(ComboBox2.Text, scriptPath)
            File.Delete(scriptPath)

            Call frmNewDatabase_Load(sender, e)
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
    End Sub

    Private Sub ButtonXP3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXP3.Click
        TextBox1.Text = ""
        Try

            ' FilterIndex 3 preselects the *.text filter. When a file name is present, the file's
            ' text replaces TextBox1 and its path is kept in f.
            OpenFileDialog1.Filter = "Microsoft SQL Server Query File(*.sql)|*.sql|Rich Text Format (*.rtf)|*.rtf|Text Document (*.text)|*.text|All files (*.*)|*.*"
            With OpenFileDialog1
                .FilterIndex = 3
                .Title = "اختيار ملف"
                .InitialDirectory = "D:\Bellavan\MyDATA\Script"
                .AddExtension = True
                .ShowDialog()
                If Len(.FileName) > 0 Then
                    TextBox1.Text = ReadTextFromFile(OpenFileDialog1.FileName)
                    f = OpenFileDialog1.FileName
                End If
            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Holds the path of the last script loaded by ButtonXP3_Click.
    ''' </summary>
    Dim f As String
    Private Sub ButtonXP4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXP4.Click

        ' On Error Resume Next lets a failure inside WriteTextToFile fall through to the Err check
        ' below, which reports it instead of leaving the handler.
        On Error Resume Next
        If Len(ComboBox2.Text) = 0 Then
            MessageBox.Show("من فضلك حدد قاعدة البيانات التى ستضيف اليها الاجراء المخزن او الجدول او الفيو  ", "حدد قاعدة البيانات", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            ComboBox2.Focus()
            Return
        End If
        If Len(TextBox1.Text) = 0 Then
            MessageBox.Show("من فضلك اختار ملف الاسكربت لانشاء الاجراء المخزن او الجدول او الفيو فى مربع النص  ", "حدد ملف الاسكربت ", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            TextBox1.Focus()
            Return
        End If


        SaveFileDialog1.Filter = "Microsoft SQL Server Query File(*.sql)|*.sql|Rich Text Format (*.rtf)|*.rtf|Text Document (*.text)|*.text|All files (*.*)|*.*"

        With SaveFileDialog1
            .FilterIndex = 1
            .Title = "حفظ ملف"
            .InitialDirectory = "D:\Bellavan\MyDATA\Script"
            .AddExtension = True
            ' The text is written only when the dialog returns OK with a file name. FilterIndex 1
            ' defaults to .sql, and AddExtension appends that extension when the user types none.
            If .ShowDialog() = Windows.Forms.DialogResult.OK AndAlso Len(.FileName) > 0 Then
                WriteTextToFile(SaveFileDialog1.FileName, TextBox1.Text)
                If Err.Number <> 0 Then MessageBox.Show(Err.Description)
            End If
        End With


    End Sub

    Public Sub DropDataBase(ByVal constring As String, ByVal DbName As String, Optional ByVal DropExistent As Boolean = True)

        Dim db As New SqlConnection(constring)

        Try
            db.Open()

            If DropExistent = True Then
                Dim cmd As New SqlCommand( _
                        "IF EXISTS (SELECT name FROM master.dbo.sysdatabases" & _
                        " WHERE name = @name)" & _
                        "  DROP DATABASE [" & DbName.Replace("]", "]]") & "]", db)

                cmd.Parameters.AddWithValue("@name", DbName)
                If MessageBox.Show("هل تريد حذف قاعدة البيانات  " & DbName, "حذف قاعدة البيانات", MessageBoxButtons.YesNo, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    Call CloseAllConnection(DbName, Me)
                    cmd.ExecuteNonQuery() 'the database is dropped
                Else
                    Return
                End If


            End If

        Finally
            db.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Drops TbName from DbName on the local SQLEXPRESS instance after a Yes/No confirmation. The
    ''' name is bracketed with ] doubled and carries no schema, so SQL Server resolves it against
    ''' the login's default schema. Exceptions propagate to the caller, and the connection is closed
    ''' in the Finally.
    ''' </summary>
    Public Sub DropTable(ByVal DbName As String, ByVal TbName As String, Optional ByVal DropExistent As Boolean = True)
        Dim strCn As String = "integrated security=SSPI;Server =" & My.Computer.Name & "\SQLEXPRESS;" & _
               "initial catalog=" & DbName
        Dim db As New SqlConnection(strCn)

        Try
            db.Open()

            If DropExistent = True Then
                Dim cmd As New SqlCommand(" DROP TABLE [" & TbName.Replace("]", "]]") & "]", db)

                If MessageBox.Show("هل تريد حذف جدول البيانات  " & TbName, "حذف جدول البيانات", MessageBoxButtons.YesNo, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    cmd.ExecuteNonQuery() 'the table is dropped
                Else
                    Return
                End If
            End If

        Finally
            db.Close()
        End Try

    End Sub
    ''' <summary>
    ''' information_schema.tables lists views as well as base tables; only the two diagram-support
    ''' names are excluded here. Ordinal 2 is TABLE_NAME, which follows TABLE_CATALOG and
    ''' TABLE_SCHEMA, so ComboBox3 receives bare names without schema.
    ''' </summary>
    Private Sub LoadTables(ByVal DataBaseName As String)
        Dim cmd As SqlCommand
        Try
            cnn = New SqlConnection("integrated security=SSPI;Server =" & My.Computer.Name & "\SQLEXPRESS;" & _
                                    "initial catalog=" & DataBaseName)


            Dim strsql As String = "select * from information_schema.tables WHERE TABLE_NAME <> N'dtproperties' and TABLE_NAME <> N'sysdiagrams'"

            cnn.Open()


            cmd = New SqlCommand(strsql, cnn)
            rdr = cmd.ExecuteReader()
            ComboBox3.Items.Clear()
            With ComboBox3
                .Items.Clear()
                .BeginUpdate()
                While rdr.Read
                    .Items.Add(rdr.GetString(2).ToString)
                End While
                .EndUpdate()
            End With

            cmd.Dispose()
            rdr.Close()
            adp.Dispose()
            cnn.Dispose()


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    Private Sub ButtonXP6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXP6.Click
        On Error Resume Next

        ' ComboBox2 supplies the database and ComboBox3 the table, so both must point at the same
        ' database. ComboBox2_SelectedIndexChanged keeps them in step.
        If Len(ComboBox3.Text) = 0 Then
            MessageBox.Show("من فضلك حدد جدول البيانات التى تريد حذفه  ", "حدد جدول البيانات", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            ComboBox3.Focus()
            Return
        End If



        ' A failed drop is reported, and the form is reloaded regardless.
        Call DropTable(ComboBox2.Text, ComboBox3.Text, True)
        If Err.Number <> 0 Then MessageBox.Show(Err.Description)
        frmNewDatabase_Load(sender, e)
    End Sub

    ''' <summary>
    ''' TextBox1 is enabled only while it holds text.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        On Error Resume Next
        TextBox1.Enabled = IIf(TextBox1.TextLength > 0, True, False)

    End Sub

    ''' <summary>
    ''' Drops the database selected in ComboBox2. The connection uses master because SQL Server
    ''' cannot drop the database the connection is using. Any error is shown, and the form is then
    ''' reloaded.
    ''' </summary>
    Private Sub ButtonXP5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXP5.Click
        On Error Resume Next

        If Len(ComboBox2.Text) = 0 Then
            MessageBox.Show("من فضلك حدد قاعدة البيانات التى تريد حذفها  ", "حدد قاعدة البيانات", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            ComboBox2.Focus()
            Return
        End If


        Dim constring As String = "Initial Catalog =master;" & _
                                  "Server =" & My.Computer.Name & "\SQLEXPRESS; Integrated Security = SSPI;"

        Call DropDataBase(constring, ComboBox2.Text, True)
        If Err.Number <> 0 Then MessageBox.Show(Err.Description)
        Call frmNewDatabase_Load(sender, e)

    End Sub

    ''' <summary>
    ''' Reloads ComboBox3 for the newly chosen database and selects its first table, or clears the
    ''' text when there is none. On Error Resume Next covers a call made while no item is selected.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        On Error Resume Next
        LoadTables(ComboBox2.SelectedItem.ToString())
        If ComboBox3.Items.Count > 0 Then
            ComboBox3.SelectedIndex = 0
        Else
            ComboBox3.Text = ""
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error Resume Next

        With FolderBrowserDialog1
            .ShowNewFolderButton = True
            .RootFolder = Environment.SpecialFolder.MyComputer
            ' If the dialog is cancelled, SelectedPath keeps its previous value. TextBox1 then
            ' previews the two files ButtonXP1 will create, for example C:\Data\Shop_Data.mdf and
            ' C:\Data\Shop_log.ldf separated by a blank line.
            .ShowDialog()
            TextBox3.Text = .SelectedPath
        End With
        TextBox1.Text = TextBox3.Text & "\" & TextBox2.Text & "_Data.mdf"
        TextBox1.Text = TextBox1.Text & vbCrLf & vbCrLf & TextBox3.Text & "\" & TextBox2.Text & "_log.ldf"
        ButtonXP1.Focus()

    End Sub

    ''' <summary>
    ''' Editing the name discards the previewed paths and the chosen folder. The folder must be
    ''' chosen again, and ButtonXP1 will not run until it is.
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        On Error Resume Next
        TextBox1.Text = ""
        TextBox3.Text = ""
    End Sub

    ''' <summary>
    ''' Builds CREATE TABLE from DataGridView1, whose columns are 0 row number, 1 primary-key tick,
    ''' 2 column name, 3 SQL type and 4 allow-null tick. The statement is run against the database
    ''' in ComboBox2 and shown in TextBox1.
    ''' </summary>
    Private Sub ButtonXCreateTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXCreateTable.Click
        TextBox1.Text = ""

        Dim sType As String = Nothing
        Dim sTitle As String = Nothing
        Dim sNull As String = Nothing
        Dim sPrimary As String = Nothing

        If ComboBox2.Text = "" Then
            MessageBox.Show("من فضلك حدد قاعدة البيانات التى تريد انشاءجداول لها", _
            "حدد قاعدة لبيانات", _
            MessageBoxButtons.OK, _
            MessageBoxIcon.Error)

            ComboBox2.Focus()
            Return
        End If


        If TextBox4.Text = "" Then
            MessageBox.Show("اكتب اسم الجدول اولا", _
            "حدد اسم الجدول", _
            MessageBoxButtons.OK, _
            MessageBoxIcon.Error)

            TextBox4.Focus()

            Return
        End If
        If DataGridView1.Rows.Count <= 1 Then
            MessageBox.Show("ادخل اسم حقلا واحدا على الاقل", _
            " اسم الحقل", _
            MessageBoxButtons.OK, _
            MessageBoxIcon.Error)
            DataGridView1.Focus()

            Return
        End If
        Try

            ' The table name is trimmed and inserted as typed, without brackets.
            Dim createTable As String = "CREATE TABLE " & TextBox4.Text.Trim & "("
            Dim connection As SqlConnection = New SqlConnection("Data Source=" & My.Computer.Name & "\SQLEXPRESS;Initial Catalog=" & ComboBox2.Text & _
            ";Integrated Security=SSPI;")
            Dim command As SqlCommand = New SqlCommand
            command.CommandType = CommandType.Text
            Me.Cursor = Cursors.WaitCursor

            ' The loop runs to Count - 2 to skip the trailing new row. For rows (Id, INT
            ' IDENTITY(1,1), PK ticked, null unticked) and (Name, nvarchar(MAX), null ticked), it
            ' yields "CREATE TABLE T(Id  INT IDENTITY(1,1)  NOT Null  PRIMARY KEY,  Name
            ' nvarchar(MAX)  Null)".
            For i As Integer = 0 To DataGridView1.Rows.Count - 2
                If DataGridView1(1, i).Value = True Then
                    'mfte7 ra2eSy
                    sPrimary = "PRIMARY KEY"
                Else
                    sPrimary = ""
                End If
                sTitle = DataGridView1(2, i).Value.ToString()
                sType = DataGridView1(3, i).Value.ToString()
                If DataGridView1(4, i).Value = True Then
                    'ynfye null value
                    sNull = "Null"
                Else
                    sNull = "NOT Null" 'ymnye Null valu
                End If
                'law sType == "" back agm3 bs sTitle flzm nktben hy3ml error

                If sType <> "" Then
                    createTable = createTable & sTitle & "  " & sType & "  " & sNull
                End If


                If sPrimary <> "" Then
                    createTable = createTable & "  " & sPrimary
                End If
                ' A separator goes after every column except the last entered row, so no trailing
                ' comma precedes the closing parenthesis.
                If i < DataGridView1.Rows.Count - 2 Then
                    createTable = createTable & ",  "
                Else
                    createTable = createTable
                End If
            Next

            createTable = createTable & ")"

            TextBox1.Text = createTable
            command.CommandText = TextBox1.Text.Trim
            command.Connection = connection
            If connection.State = ConnectionState.Open Then
                connection.Close()
            End If
            connection.Open()
            Try
                command.ExecuteNonQuery()
            Finally
                connection.Dispose()
            End Try

            ' The progress bar is filled in a single pass after the statement has already run,
            ' then hidden at the last step.
            For i As Integer = 1 To 5000
                ProgressBar1.Visible = True
                ProgressBar1.Minimum = 1
                ProgressBar1.Maximum = 5000
                ProgressBar1.Step = 1
                ProgressBar1.Value = i

                If i = 5000 Then
                    ProgressBar1.Visible = False
                End If
            Next
            MessageBox.Show("تم اضافة جدول جديد بنجاح", _
            " اضافة جدول", _
            MessageBoxButtons.OK, _
            MessageBoxIcon.Information)

            ' On success, the name, preview and grid are cleared, and ComboBox3 is reloaded to
            ' include the new table.
            TextBox4.Text = ""
            TextBox1.Text = ""
            DataGridView1.Rows.Clear()
            Call LoadTables(ComboBox2.Text)
            Me.Cursor = Cursors.Default


        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

        Try
            ' Column 1 is the primary-key checkbox. During CellContentClick the cell still holds
            ' its value from before the click, so Not ... means the box is being ticked. Every
            ' other row is then unticked, which keeps the key on a single row.
            If e.ColumnIndex = 1 Then
                Dim currentColumnISPK As DataGridViewRow = DataGridView1.Rows(e.RowIndex)

                If Not CBool(currentColumnISPK.Cells("Column2").Value) Then
                    For Each row As DataGridViewRow In DataGridView1.Rows
                        If row.Index <> e.RowIndex Then
                            row.Cells("Column2").Value = False
                        End If
                    Next
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub DataGridView1_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit

        Try

            ' When a name is entered without a type, the type defaults to nvarchar(MAX). When a
            ' type is present without a name, the type is cleared.
            If DataGridView1.Item(2, e.RowIndex).FormattedValue <> Nothing And DataGridView1.Item(3, e.RowIndex).FormattedValue = Nothing Then
                DataGridView1.Item(3, e.RowIndex).Value = "nvarchar(MAX)"
            End If
            If DataGridView1.Item(3, e.RowIndex).FormattedValue <> Nothing And DataGridView1.Item(2, e.RowIndex).FormattedValue = Nothing Then
                DataGridView1.Item(3, e.RowIndex).Value = ""
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub DataGridView1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEnter
        Try
            ' Column 0 shows the 1-based row number of the row being entered. The create button is
            ' re-evaluated with the same two-row rule used on load.
            DataGridView1.Item(0, e.RowIndex).Value = DataGridView1.CurrentRow.Index + 1
            ButtonXCreateTable.Enabled = IIf(DataGridView1.Rows.Count >= 2, True, False)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub DataGridView1_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridView1.CellValidating

        Try
            ' Rejects a column name already used in another row. A name entered on row 3 that
            ' matches row 1 names row 1 in the message and keeps the edit open.
            If e.ColumnIndex = 2 Then
                For i As Integer = 0 To DataGridView1.Rows.Count - 2
                    If e.FormattedValue <> Nothing And (e.RowIndex <> i) And DataGridView1.Item(e.ColumnIndex, i).FormattedValue.ToString = e.FormattedValue.ToString Then
                        MessageBox.Show("تكرار اسم الحقل في الخلية رقم" & (i + 1).ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        e.Cancel = True
                    End If
                Next
            End If
            ' Only one row may use INT IDENTITY(1,1). The comparison is exact text, so the same
            ' type written differently passes.
            If e.ColumnIndex = 3 Then
                For i As Integer = 0 To DataGridView1.Rows.Count - 2
                    If e.FormattedValue = "INT IDENTITY(1,1)" And (e.RowIndex <> i) And DataGridView1.Item(e.ColumnIndex, i).FormattedValue.ToString = e.FormattedValue.ToString Then
                        MessageBox.Show("لا يمكن ان يحتوي الجدول على حقلين نوع ترقيم تلقائي", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        e.Cancel = True
                    End If
                Next
            End If
            ' Ticking allow-null on a row whose primary-key tick is also set makes both formatted
            ' values "True". The edit is then refused and the tick reset to False.
            If e.ColumnIndex = 4 Then
                For i As Integer = 0 To DataGridView1.Rows.Count - 2
                    If e.FormattedValue = True And (e.RowIndex = i) And DataGridView1.Item(1, i).FormattedValue.ToString = e.FormattedValue.ToString Then
                        MessageBox.Show("لا يمكن ان يكون الحقل المفتاح فارغ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        e.Cancel = True
                        DataGridView1.Item(4, i).Value = False
                    End If
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub ButtonDekrecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDekrecord.Click
        Try
            ' Removes the row holding the current cell. With no current cell, the exception
            ' message is shown.
            DataGridView1.Rows.RemoveAt(DataGridView1.CurrentCell.RowIndex)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ButtonDelall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDelall.Click
        Try
            DataGridView1.Rows.Clear()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
End Class
