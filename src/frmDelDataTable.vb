' Manages the databases of the local SQLEXPRESS instance through linked combo boxes. ComboBox2
' lists user databases, ComboBox3 the tables of the selected database and ComboBox4 the columns of
' the selected table, and each list is refilled when the one above changes selection. Buttons can
' drop, rename or alter a database, table, column or primary key, set a compatibility level,
' shrink a database, or empty tables after calling backup_database. Each action asks for Yes/No
' confirmation and runs its statement on its own connection built from My.Computer.Name. Most then
' animate ProgressBar1 and call frmDelDataTable_Load to rebuild every list. The reader field rdr
' is shared by LoadDataBase, LoadTables, LoadColumns and GETLOGODATABASE.
Imports System.Data.SqlClient
Public Class frmDelDataTable
    Dim dtable As DataTable
    ''' <summary>
    ''' Form-level connection that LoadTables reassigns on every call; the other methods open their
    ''' own local connections.
    ''' </summary>
    Dim cnn As New SqlConnection
    ''' <summary>
    ''' Shared command field that LoadDataBase and LoadColumns replace with a new SqlCommand on each
    ''' call; LoadTables and GETLOGODATABASE use local commands instead.
    ''' </summary>
    Dim cmd As New SqlCommand
    ''' <summary>
    ''' Shared reader field overwritten by each of the four loading methods, each of which closes it
    ''' on its normal path; while a reader is open, its connection cannot run another command.
    ''' </summary>
    Dim rdr As SqlDataReader
    ''' <summary>
    ''' LoadTables and LoadColumns call Dispose on this adapter after each load; repeated Dispose
    ''' calls on a component do not throw.
    ''' </summary>
    Dim adp As New SqlDataAdapter
    Dim bs As New BindingSource
    Dim ds As New DataSet
    Dim f As String

    ''' <summary>
    ''' Wraps an identifier in square brackets for T-SQL and doubles any closing bracket inside it,
    ''' so the name cannot end the quoted identifier early; for example Order]s becomes [Order]]s].
    ''' Database, table, column and constraint names must be quoted this way because they cannot be
    ''' passed as SQL parameters. A Nothing name raises NullReferenceException.
    ''' </summary>
    Private Function QuoteName(ByVal name As String) As String
        Return "[" & name.Replace("]", "]]") & "]"
    End Function

    Sub DropDataBase(ByVal constring As String, ByVal DbName As String, Optional ByVal DropExistent As Boolean = True)
        Dim Conn As New SqlConnection(constring)

        Try
            Conn.Open()

            If (DropExistent) Then
                Dim cmd As New SqlCommand("IF EXISTS (SELECT name FROM master.dbo.sysdatabases WHERE name = @name)  DROP DATABASE " & QuoteName(DbName), Conn)
                cmd.Parameters.AddWithValue("@name", DbName)
                ' The command is built first but runs only after a Yes; a No leaves through Exit
                ' Sub.
                If MessageBox.Show("هل تريد حذف قاعدة البيانات  " & DbName, "حذف قاعدة البيانات", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then
                    ' SQL errors, for example a database still in use, are not caught here; they
                    ' propagate to the caller once Finally has run.
                    cmd.ExecuteNonQuery()
                Else
                    Exit Sub
                End If


            End If

        Finally
            ' Finally closes the connection on every exit, including the Exit Sub taken when the
            ' user answers No.
            Conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Drops table TbName from database DbName on the local SQLEXPRESS instance after confirmation,
    ''' building its own Integrated Security connection string from the machine name. There is no
    ''' existence check, so a missing table, or one referenced by a foreign key, makes
    ''' ExecuteNonQuery throw; the exception leaves through Finally, which closes the connection.
    ''' </summary>
    Sub DropTable(ByVal DbName As String, ByVal TbName As String, Optional ByVal DropExistent As Boolean = True)
        Dim cs As String = "integrated security=SSPI;Server =" & My.Computer.Name & "\SQLEXPRESS;initial catalog=" & DbName
        Dim Conn As New SqlConnection(cs)

        Try
            Conn.Open()

            If (DropExistent) Then
                ' The name is bracketed without a schema, so SQL Server resolves it against the
                ' login's default schema.
                Dim cmd As New SqlCommand(" DROP TABLE " & QuoteName(TbName), Conn)
                If MessageBox.Show("هل تريد حذف جدول البيانات  " & TbName, "حذف جدول البيانات", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then
                    cmd.ExecuteNonQuery()
                Else
                    Exit Sub
                End If
            End If

        Finally
            Conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Handles Buttondeltabdatabase. It requires a table in ComboBox3, drops that table from the
    ''' database in ComboBox2 and reloads the form. Because of On Error Resume Next, an exception
    ''' from DropTable does not stop the reload that follows.
    ''' </summary>
    Private Sub ButtonXP6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttondeltabdatabase.Click
        On Error Resume Next
        If Len(ComboBox3.Text) = 0 Then
            MessageBox.Show("من فضلك حدد جدول البيانات التى تريد حذفه  ", "حدد جدول البيانات", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            ComboBox3.Focus()
            Exit Sub

        End If
        DropTable(ComboBox2.Text, ComboBox3.Text, True)
        ' Reloading rebuilds the database, table and column lists, so the dropped table disappears
        ' from ComboBox3.
        Call frmDelDataTable_Load(sender, e)
    End Sub

    ''' <summary>
    ''' Handles Buttondeldatabase, which also runs ButtonXP5_Click4. CloseAllConnection is called on
    ''' ComboBox2.Text before the empty check, so it runs even when no name is chosen.
    ''' </summary>
    Private Sub ButtonXP5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttondeldatabase.Click
        On Error Resume Next
        CloseAllConnection(ComboBox2.Text, Me)

        If Len(ComboBox2.Text) = 0 Then
            MessageBox.Show("من فضلك حدد قاعدة البيانات التى تريد حذفها  ", "حدد قاعدة البيانات", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            ComboBox2.Focus()
            Exit Sub

        End If
        ' The connection targets master rather than the database being dropped, because SQL Server
        ' refuses to drop a database that the current session is using.
        Dim cs As String = "Initial Catalog =master;" & "Server =" & My.Computer.Name & "\SQLEXPRESS; Integrated Security = SSPI;"
        DropDataBase(cs, ComboBox2.Text, True)
        Call frmDelDataTable_Load(sender, e)
    End Sub


    ''' <summary>
    ''' Fills ComboBox1 with one server entry: machine\SQLEXPRESS when StatusService returns True
    ''' for the service name MSSQL$SQLEXPRESS, otherwise the bare machine name. No connection string
    ''' in this form reads ComboBox1; each one names the server as machine\SQLEXPRESS.
    ''' </summary>
    Sub LoadSqlInstances()
        Try
            ComboBox1.Items.Clear()
            Dim status As Boolean
            status = StatusService("MSSQL$SQLEXPRESS")
            Select Case status
                Case True
                    ComboBox1.Items.Add(My.Computer.Name & "\SQLEXPRESS")
                Case Else
                    ComboBox1.Items.Add(My.Computer.Name)
            End Select


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the user databases of the local SQLEXPRESS instance into ComboBox2 by reading master's
    ''' sysdatabases. The list is cleared first, so repeated calls do not duplicate entries.
    ''' DropDownList style then restricts the choice to listed names. Any failure is shown in a
    ''' message box.
    ''' </summary>
    Private Sub LoadDataBase()
        Try

            Dim constring As String = "Initial Catalog =master;" & "Server =" & My.Computer.Name & "\SQLEXPRESS; Integrated Security = SSPI;"
            Dim cnn As New SqlConnection(constring)

            ' dbid 1 to 4 are the built-in system databases master, tempdb, model and msdb, which
            ' this filter leaves out.
            Dim tsql As String = "SELECT sysdatabases.name FROM sysdatabases Where sysdatabases.dbid NOT IN(1,2,3,4)"
            cnn.Open()
            cmd = New SqlCommand(tsql, cnn)
            rdr = cmd.ExecuteReader()

            ' Clearing the items also resets SelectedIndex to -1, so frmDelDataTable_Load's later
            ' assignment of index 0 counts as a change and raises ComboBox2_SelectedIndexChanged.
            ComboBox2.Items.Clear()

            With ComboBox2
                ' BeginUpdate and EndUpdate suspend repainting while items are added one at a time
                ' from the reader.
                .BeginUpdate()
                While rdr.Read()
                    .Items.Add(rdr.Item("name"))
                End While
                .DropDownStyle = ComboBoxStyle.DropDownList
                .EndUpdate()

            End With
            rdr.Close()
            cnn.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Lists the tables and views of DataBaseName into ComboBox3 from INFORMATION_SCHEMA.TABLES,
    ''' skipping dtproperties and sysdiagrams. The method opens its connection in the form-level cnn
    ''' field and disposes it at the end.
    ''' </summary>
    Private Sub LoadTables(ByVal DataBaseName As String)
        Try


            cnn = New SqlConnection("integrated security=SSPI;Server =" & My.Computer.Name & "\SQLEXPRESS;initial catalog=" & DataBaseName)
            Dim sqlStr As String = "select * from information_schema.tables WHERE TABLE_NAME <> N'dtproperties' and TABLE_NAME <> N'sysdiagrams'"

            cnn.Open()
            Dim cmd As New SqlCommand(sqlStr, cnn)
            rdr = cmd.ExecuteReader
            ComboBox3.Items.Clear()
            With ComboBox3
                .Items.Clear()
                .BeginUpdate()
                While rdr.Read
                    ' Ordinal 2 of INFORMATION_SCHEMA.TABLES is TABLE_NAME (after TABLE_CATALOG
                    ' and TABLE_SCHEMA), so each item is the bare name without schema.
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
    ''' <summary>
    ''' Runs at form load and as the reload step of most actions. It refills ComboBox1 and
    ''' ComboBox2, then selects index 0 in each list. Selecting the first database raises
    ''' ComboBox2_SelectedIndexChanged, which loads that database's tables and selects the first.
    ''' That in turn raises ComboBox3_SelectedIndexChanged, which loads the columns. This cascade,
    ''' rather than the direct calls below, normally fills ComboBox3 and ComboBox4.
    ''' </summary>
    Private Sub frmDelDataTable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        LoadSqlInstances()
        LoadDataBase()
        ' Just after LoadDataBase nothing is selected, so SelectedItem is Nothing and ToString
        ' raises an error; On Error Resume Next skips the failing statement instead of stopping
        ' the load.
        LoadTables(ComboBox2.SelectedItem.ToString)
        LoadColumns(ComboBox3.SelectedItem.ToString)

        ' With no user databases the combo is blanked and no cascade takes place.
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

        ' By this point ComboBox4 holds the columns loaded by the cascade, so this selects the
        ' first column name.
        If ComboBox4.Items.Count > 0 Then
            ComboBox4.SelectedIndex = 0
        Else
            ComboBox4.Text = ""
        End If

    End Sub
    ''' <summary>
    ''' Handles Buttondelalltab, which also opens frmRestore through ButtonXP2_Click2. After a Yes,
    ''' it calls backup_database for every database listed in ComboBox2, not only the selected one.
    ''' It then calls NEWFILE with each table of the selected database except BASICDATA, COMPANY,
    ''' TELEPHONE, USERS and LINES.
    ''' </summary>
    Private Sub ButtonXP2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttondelalltab.Click
        On Error Resume Next
        If Len(ComboBox2.Text) = 0 Then
            MessageBox.Show("من فضلك اختار قاعدة البيانات التى تريد تفريغها من البيانات " & MYDATABASE1 & "  ", "حدد قاعدة البيانات " & MYDATABASE1 & " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign)
            ComboBox2.Focus()

            Exit Sub
        End If


        Dim retval As Integer
        ' Button2 (No) is the default, so pressing Enter cancels. retval holds the DialogResult as
        ' an Integer and is compared with vbYes, which has the same value as DialogResult.Yes (6).
        retval = MessageBox.Show("سيتم انشاء نسخه احتياطية من قاعدة البيانات الحالية" & vbCrLf & vbCrLf & "و مسح جميع بيانات الجداول الموجودة بالقاعده موافق؟", "ملف جديد", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        Dim i As Integer

        ' Check response from MessageBox.
        If retval = vbYes Then
            ' User selected yes, so delete.
            For i = 0 To ComboBox2.Items.Count - 1

                ' Each item is the name object read from sysdatabases by LoadDataBase and is
                ' passed on unchanged.
                backup_database(ComboBox2.Items(i))
            Next

            If retval = vbYes Then
                Cursor = Cursors.WaitCursor
                Dim y, x As Integer

                For y = 0 To ComboBox3.Items.Count - 1
                    ' The five names are compared with <> against the item text, so only exact
                    ' matches are kept out of NEWFILE.
                    If ComboBox3.Items.Item(y) <> "BASICDATA" And ComboBox3.Items.Item(y) <> "COMPANY" And ComboBox3.Items.Item(y) <> "TELEPHONE" And ComboBox3.Items.Item(y) <> "USERS" And ComboBox3.Items.Item(y) <> "LINES" Then

                        NEWFILE((ComboBox3.Items.Item(y)), ComboBox2.Text)

                        ' This loop does no database work. For each processed table, it moves
                        ' ProgressBar1 from 1 to 5000 and hides the bar when it reaches the end.
                        For x = 1 To 5000

                            ProgressBar1.Visible = True
                            ProgressBar1.Minimum = 1
                            ProgressBar1.Maximum = 5000
                            ' Set Step amount.
                            ProgressBar1.Step = 1
                            ProgressBar1.Value = x
                            If x = 5000 Then ProgressBar1.Visible = False

                        Next x

                    End If

                Next y
                ' SqlConnection1 is disposed once, after all tables are processed; this method
                ' does not open it.
                SqlConnection1.Dispose()
                Cursor = Cursors.Default
            Else
                MessageBox.Show("تم ايقاف العملية ", "ملف جديد", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
                Exit Sub
            End If
        Else
            ' User selected No, so don't delete.
            MessageBox.Show("تم ايقاف العملية ", "ملف جديد", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)

        End If

    End Sub


    ''' <summary>
    ''' Handles Buttondeltab, which also opens frmBackup through ButtonXP1_Click1. It follows the
    ''' same flow as ButtonXP2_Click but for one table: it backs up only the selected database, then
    ''' calls NEWFILE for ComboBox3's table. If that table has one of the five excluded names,
    ''' nothing further changes after the backup.
    ''' </summary>
    Private Sub ButtonXP1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttondeltab.Click

        On Error Resume Next
        If Len(ComboBox2.Text) = 0 Then
            MessageBox.Show("من فضلك اختار قاعدة البيانات التى تريد تفريغ جدولها من البيانات " & MYDATABASE1 & "  ", "حدد قاعدة البيانات " & MYDATABASE1 & " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign)
            ComboBox2.Focus()

            Exit Sub
        End If

        Dim retval As Integer
        retval = MessageBox.Show("سيتم انشاء نسخه احتياطية من قاعدة البيانات الحالية" & vbCrLf & vbCrLf & "و مسح جميع بيانات الجداول الموجودة بالقاعده موافق؟", "ملف جديد", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        ' Check response from MessageBox.
        If retval = vbYes Then
            ' User selected yes, so delete.

            backup_database(ComboBox2.Text)

            If retval = vbYes Then
                Cursor = Cursors.WaitCursor
                ' The same exact-name exclusion as in ButtonXP2_Click, applied to the single
                ' selected table.
                If ComboBox3.Text <> "BASICDATA" And ComboBox3.Text <> "COMPANY" And ComboBox3.Text <> "TELEPHONE" And ComboBox3.Text <> "USERS" And ComboBox3.Text <> "LINES" Then
                    NEWFILE((ComboBox3.Text), ComboBox2.Text)

                    Dim x As Integer
                    For x = 1 To 5000

                        ProgressBar1.Visible = True
                        ProgressBar1.Minimum = 1
                        ProgressBar1.Maximum = 5000
                        ' Set Step amount.
                        ProgressBar1.Step = 1
                        ProgressBar1.Value = x
                        If x = 5000 Then ProgressBar1.Visible = False

                    Next x
                End If
                SqlConnection1.Dispose()
                Cursor = Cursors.Default
            Else
                MessageBox.Show("تم ايقاف العملية ", "ملف جديد", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
                Exit Sub
            End If
        Else
            ' User selected No, so don't delete.
            MessageBox.Show("تم ايقاف العملية ", "ملف جديد", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)

        End If

    End Sub


    ''' <summary>
    ''' When the database choice changes, this reloads ComboBox3 with that database's tables and
    ''' selects the first one, which raises ComboBox3_SelectedIndexChanged and reloads the columns.
    ''' A database with no tables leaves ComboBox3 blank instead.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        On Error Resume Next
        LoadTables(ComboBox2.SelectedItem.ToString)
        If ComboBox3.Items.Count > 0 Then
            ComboBox3.SelectedIndex = 0
        Else
            ComboBox3.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Fills ComboBox4 with the column names of TableName and appends a final * entry. The database
    ''' comes from ComboBox2.Text rather than a parameter, so the table is looked up in whichever
    ''' database is selected. The filter has no schema, so same-named tables in different schemas
    ''' all contribute their columns.
    ''' </summary>
    Private Sub LoadColumns(ByVal TableName As String)
        On Error Resume Next
        ' DoEvents processes pending window messages before the blocking query starts.
        Application.DoEvents()
        Dim cnn As New SqlConnection("integrated security=SSPI;Server =" & My.Computer.Name & "\SQLEXPRESS;initial catalog=" & ComboBox2.Text)
        Dim tsql As String = "SELECT * FROM information_schema.COLUMNS WHERE TABLE_NAME = @TableName"
        cnn.Open()
        cmd = New SqlCommand(tsql, cnn)
        ' The table name is sent as a parameter, so any characters in it are matched literally
        ' against TABLE_NAME.
        cmd.Parameters.AddWithValue("@TableName", TableName)
        rdr = cmd.ExecuteReader()
        ' This first Read detects a name with no rows in COLUMNS; in that case the list is emptied
        ' and no * entry is added.
        If rdr.Read = False Then
            ComboBox4.Items.Clear()
            ComboBox4.Items.Clear()
            rdr.Close()
            cnn.Dispose()
            Exit Sub
        End If
        With ComboBox4
            .Items.Clear()
            .BeginUpdate()
            ' Do ... Loop While tests after the body, so the row already fetched by the Read above
            ' is added before the next Read; a plain While loop would lose the first column.
            ' Ordinal 3 of INFORMATION_SCHEMA.COLUMNS is COLUMN_NAME.
            Do
                .Items.Add(rdr.GetString(3))
            Loop While rdr.Read
            ' The * entry comes after the real columns; for example, columns Id and Name give the
            ' list Id, Name, *.
            .Items.Add("*")
            .EndUpdate()
        End With

        cmd.Dispose()
        rdr.Close()
        adp.Dispose()
        cnn.Dispose()

    End Sub
    ''' <summary>
    ''' Renames the selected table to TextBox1's text with sp_rename. Both names are passed as
    ''' parameters, and sp_rename takes the new name literally, so no bracketing is applied. After a
    ''' Yes the bar is animated and the form reloads, so ComboBox3 shows the new name. Server
    ''' errors, such as a new name already in use, are shown together with the exception source.
    ''' </summary>
    Private Sub Buttonrentab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonrentab.Click
        ' The database name is trimmed before it is placed in the connection string, as are all
        ' names taken from controls in these handlers.
        Dim cs As String = "integrated security=SSPI;Server =" & My.Computer.Name & "\SQLEXPRESS;initial catalog=" & ComboBox2.Text.Trim
        Dim Conn As New SqlConnection(cs)
        Try
            Conn.Open()

            Dim cmd As New SqlCommand("EXEC sp_rename @objname, @newname", Conn)
            cmd.Parameters.AddWithValue("@objname", ComboBox3.Text.Trim)
            cmd.Parameters.AddWithValue("@newname", TextBox1.Text.Trim)
            If MessageBox.Show("هل تريد تغيير اسم الجدول  " & ComboBox3.Text.Trim, "تغيير اسم جدول", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading) = System.Windows.Forms.DialogResult.Yes Then
                cmd.ExecuteNonQuery()
                Dim x As Integer
                For x = 1 To 5000

                    ProgressBar1.Visible = True
                    ProgressBar1.Minimum = 1
                    ProgressBar1.Maximum = 5000
                    ' Set Step amount.
                    ProgressBar1.Step = 1
                    ProgressBar1.Value = x
                    If x = 5000 Then ProgressBar1.Visible = False

                Next x
                Call frmDelDataTable_Load(sender, e)
            Else
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & ex.Source)
        Finally
            Conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Drops ComboBox4's column from ComboBox3's table after confirmation. Both names are
    ''' bracketed; for example, table Orders and column Qty give ALTER TABLE [Orders] DROP COLUMN
    ''' [Qty]. Choosing the * entry asks the server to drop a column literally named *, which does
    ''' not exist, so the Catch reports the error.
    ''' </summary>
    Private Sub Buttondelcolum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttondelcolum.Click
        Dim cs As String = "integrated security=SSPI;Server =" & My.Computer.Name & "\SQLEXPRESS;initial catalog=" & ComboBox2.Text.Trim
        Dim Conn As New SqlConnection(cs)
        Try
            Conn.Open()

            Dim cmd As New SqlCommand("ALTER TABLE " & QuoteName(ComboBox3.Text.Trim) & " DROP COLUMN " & QuoteName(ComboBox4.Text.Trim), Conn)
            If MessageBox.Show("هل تريد حذف الحقل  " & ComboBox4.Text.Trim & "من الجدول  " & ComboBox3.Text.Trim, "حذف حقل", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading) = System.Windows.Forms.DialogResult.Yes Then
                cmd.ExecuteNonQuery()
                Dim x As Integer
                For x = 1 To 5000

                    ProgressBar1.Visible = True
                    ProgressBar1.Minimum = 1
                    ProgressBar1.Maximum = 5000
                    ' Set Step amount.
                    ProgressBar1.Step = 1
                    ProgressBar1.Value = x
                    If x = 5000 Then ProgressBar1.Visible = False

                Next x
                Call frmDelDataTable_Load(sender, e)
            Else
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & ex.Source)
        Finally
            Conn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Runs when the table choice changes. It first selects ComboBox4's first item; when ComboBox4
    ''' is empty that raises an error, which On Error Resume Next skips. It then replaces
    ''' ComboBox4's items with the new table's columns.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        On Error Resume Next
        Application.DoEvents()
        ComboBox4.SelectedIndex = 0
        LoadColumns(ComboBox3.SelectedItem.ToString)
    End Sub

    ''' <summary>
    ''' Changes the definition of ComboBox4's column. Table and column are bracketed, but ComboBox5
    ''' and ComboBox6 are appended as raw T-SQL, so together they must form the rest of the ALTER
    ''' COLUMN clause. For example, int and NOT NULL give ALTER TABLE [Orders] ALTER COLUMN [Qty]
    ''' int  NOT NULL.
    ''' </summary>
    Private Sub Buttontypecolm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttontypecolm.Click

        Dim cs As String = "integrated security=SSPI;Server =" & My.Computer.Name & "\SQLEXPRESS;initial catalog=" & ComboBox2.Text.Trim
        Dim Conn As New SqlConnection(cs)

        ' Or evaluates all three lengths, and any empty one stops the handler before the
        ' connection is opened.
        If Len(ComboBox4.Text) = 0 Or Len(ComboBox5.Text) = 0 Or Len(ComboBox6.Text) = 0 Then
            MessageBox.Show(" من فضلك اسم  الحقل وخصائصة  ", "حدد اسم الحقل", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            ComboBox4.Focus()
            Exit Sub
        End If

        Try
            Conn.Open()

            Dim cmd As New SqlCommand("ALTER TABLE " & QuoteName(ComboBox3.Text.Trim) & " ALTER COLUMN " & QuoteName(ComboBox4.Text.Trim) & "  " & ComboBox5.Text.Trim & "  " & ComboBox6.Text.Trim, Conn)
            If MessageBox.Show("هل تريد تغيير خضائص الحقل  " & ComboBox4.Text.Trim & "من الجدول  " & ComboBox3.Text.Trim, "تغيير خضائص الحقل", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading) = System.Windows.Forms.DialogResult.Yes Then
                cmd.ExecuteNonQuery()
            Else
                Exit Sub
            End If
            ' Here the progress loop and reload sit after the If; they run only on the Yes path,
            ' because No leaves through Exit Sub.
            Dim x As Integer
            For x = 1 To 5000

                ProgressBar1.Visible = True
                ProgressBar1.Minimum = 1
                ProgressBar1.Maximum = 5000
                ' Set Step amount.
                ProgressBar1.Step = 1
                ProgressBar1.Value = x
                If x = 5000 Then ProgressBar1.Visible = False

            Next x
            Call frmDelDataTable_Load(sender, e)
        Catch ex As Exception
            MessageBox.Show(ex.Message & ex.Source)
        Finally
            Conn.Close()
        End Try


    End Sub

    ''' <summary>
    ''' Adds a new column named by TextBox1 to ComboBox3's table, with ComboBox5 and ComboBox6
    ''' appended raw as its type and options. For example, Price, decimal(10,2) and NULL give ALTER
    ''' TABLE [Orders] ADD  [Price]  decimal(10,2)  NULL. SQL Server rejects a NOT NULL column
    ''' without a default on a table that already has rows, and the Catch shows that error.
    ''' </summary>
    Private Sub ButtonADDCOL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonADDCOL.Click

        Dim cs As String = "integrated security=SSPI;Server =" & My.Computer.Name & "\SQLEXPRESS;initial catalog=" & ComboBox2.Text.Trim
        Dim Conn As New SqlConnection(cs)

        If Len(TextBox1.Text) = 0 Or Len(ComboBox5.Text) = 0 Or Len(ComboBox6.Text) = 0 Then
            MessageBox.Show(" من فضلك اسم  الحقل وخصائصة  ", "حدد اسم الحقل", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            TextBox1.Focus()
            Exit Sub
        End If

        Try
            Conn.Open()

            Dim cmd As New SqlCommand("ALTER TABLE " & QuoteName(ComboBox3.Text.Trim) & " ADD  " & QuoteName(TextBox1.Text.Trim) & "  " & ComboBox5.Text.Trim & "  " & ComboBox6.Text.Trim, Conn)
            If MessageBox.Show("هل تريد أضافة حقل جديد  " & TextBox1.Text.Trim & "من الجدول  " & ComboBox3.Text.Trim, " أضافة حقل جديد", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading) = System.Windows.Forms.DialogResult.Yes Then
                cmd.ExecuteNonQuery()

                Dim x As Integer
                For x = 1 To 5000

                    ProgressBar1.Visible = True
                    ProgressBar1.Minimum = 1
                    ProgressBar1.Maximum = 5000
                    ' Set Step amount.
                    ProgressBar1.Step = 1
                    ProgressBar1.Value = x
                    If x = 5000 Then ProgressBar1.Visible = False

                Next x
                Call frmDelDataTable_Load(sender, e)
            Else
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & ex.Source)
        Finally
            Conn.Close()
        End Try

    End Sub


    ''' <summary>
    ''' Renames ComboBox4's column to TextBox1's text with sp_rename, using the 'COLUMN' object
    ''' type.
    ''' </summary>
    Private Sub ButtonRENCOLM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRENCOLM.Click

        Dim cs As String = "integrated security=SSPI;Server =" & My.Computer.Name & "\SQLEXPRESS;initial catalog=" & ComboBox2.Text.Trim
        Dim Conn As New SqlConnection(cs)

        If Len(TextBox1.Text) = 0 Then
            MessageBox.Show(" من فضلك اسم  الحقل   ", "حدد اسم الحقل", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            TextBox1.Focus()
            Exit Sub
        End If
        Try
            Conn.Open()

            Dim cmd As New SqlCommand("EXEC sp_rename @objname, @newname, 'COLUMN'", Conn)
            ' sp_rename expects table.column here, and only the column part is bracketed; for
            ' example, Orders and Qty give Orders.[Qty]. The new name in @newname is taken
            ' literally and must not be bracketed.
            cmd.Parameters.AddWithValue("@objname", ComboBox3.Text.Trim & "." & QuoteName(ComboBox4.Text.Trim))
            cmd.Parameters.AddWithValue("@newname", TextBox1.Text.Trim)
            If MessageBox.Show("هل تريد تغيير اسم الحقل  " & ComboBox4.Text.Trim, "تغيير اسم حقل", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading) = System.Windows.Forms.DialogResult.Yes Then
                cmd.ExecuteNonQuery()

                Dim x As Integer
                For x = 1 To 5000

                    ProgressBar1.Visible = True
                    ProgressBar1.Minimum = 1
                    ProgressBar1.Maximum = 5000
                    ' Set Step amount.
                    ProgressBar1.Step = 1
                    ProgressBar1.Value = x
                    If x = 5000 Then ProgressBar1.Visible = False

                Next x
                Call frmDelDataTable_Load(sender, e)
            Else
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & vbCrLf & ex.Source)
        Finally
            Conn.Close()
        End Try


    End Sub

    ''' <summary>
    ''' Renames the selected database to TextBox1's text with sp_renamedb, run from a master
    ''' connection with both names sent as parameters. CloseAllConnection is called on the current
    ''' name before the empty check. The reload afterwards lists the database under its new name.
    ''' </summary>
    Private Sub Buttonmoddatabasename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonmoddatabasename.Click
        CloseAllConnection(ComboBox2.Text, Me)

        Dim cs As String = "Initial Catalog =master;" & "Server =" & My.Computer.Name & "\SQLEXPRESS; Integrated Security = SSPI;"
        Dim Conn As New SqlConnection(cs)

        If Len(TextBox1.Text) = 0 Then
            MessageBox.Show(" من فضلك حدد  اسم  قاعدة البيانات الجديدة   ", "حدد اسم قاعدة البيانات", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            TextBox1.Focus()
            Exit Sub
        End If
        Try
            Conn.Open()

            Dim cmd As New SqlCommand("EXEC sp_renamedb @dbname, @newname", Conn)
            cmd.Parameters.AddWithValue("@dbname", ComboBox2.Text.Trim)
            cmd.Parameters.AddWithValue("@newname", TextBox1.Text.Trim)
            If MessageBox.Show("هل تريد تغيير اسم قاعدة البيانات  " & ComboBox2.Text.Trim, "تغيير اسم قاعدة البيانات", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading) = System.Windows.Forms.DialogResult.Yes Then
                cmd.ExecuteNonQuery()

                Dim x As Integer
                For x = 1 To 5000

                    ProgressBar1.Visible = True
                    ProgressBar1.Minimum = 1
                    ProgressBar1.Maximum = 5000
                    ' Set Step amount.
                    ProgressBar1.Step = 1
                    ProgressBar1.Value = x
                    If x = 5000 Then ProgressBar1.Visible = False

                Next x
                Call frmDelDataTable_Load(sender, e)
            Else
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & vbCrLf & ex.Source)
        Finally
            Conn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Adds a primary key on ComboBox4's column and names the constraint PK_ followed by the table
    ''' name. For table Orders and column Id the statement is ALTER TABLE [Orders] ADD CONSTRAINT
    ''' [PK_Orders]  PRIMARY KEY([Id]). The server rejects it if the table already has a primary
    ''' key, if the column allows NULL, or if its values repeat.
    ''' </summary>
    Private Sub ButtonPRIMAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPRIMAR.Click

        Dim cs As String = "integrated security=SSPI;Server =" & My.Computer.Name & "\SQLEXPRESS;initial catalog=" & ComboBox2.Text.Trim
        Dim Conn As New SqlConnection(cs)
        If Len(ComboBox4.Text) = 0 Then
            MessageBox.Show(" من فضلك اسم  الحقل   ", "حدد اسم الحقل", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            ComboBox4.Focus()
            Exit Sub
        End If
        Try
            Conn.Open()

            Dim cmd As New SqlCommand("ALTER TABLE " & QuoteName(ComboBox3.Text.Trim) & " ADD CONSTRAINT " & QuoteName("PK_" & ComboBox3.Text.Trim) & "  PRIMARY KEY(" & QuoteName(ComboBox4.Text.Trim) & ")", Conn)
            If MessageBox.Show("هل تريد تغيير خضائص الحقل  " & ComboBox4.Text.Trim & "من الجدول  " & ComboBox3.Text.Trim, "PRIMARY KEY ", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading) = System.Windows.Forms.DialogResult.Yes Then
                cmd.ExecuteNonQuery()

                Dim x As Integer
                For x = 1 To 5000

                    ProgressBar1.Visible = True
                    ProgressBar1.Minimum = 1
                    ProgressBar1.Maximum = 5000
                    ' Set Step amount.
                    ProgressBar1.Step = 1
                    ProgressBar1.Value = x
                    If x = 5000 Then ProgressBar1.Visible = False

                Next x
                Call frmDelDataTable_Load(sender, e)
            Else
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & ex.Source)
        Finally
            Conn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Drops the primary key under the same naming rule as ButtonPRIMAR, PK_ plus the table name.
    ''' Only a key created under that name can be removed here; any other key name makes the server
    ''' report that the constraint does not exist.
    ''' </summary>
    Private Sub ButtonDELPRIMAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDELPRIMAR.Click
        Dim cs As String = "integrated security=SSPI;Server =" & My.Computer.Name & "\SQLEXPRESS;initial catalog=" & ComboBox2.Text.Trim
        Dim Conn As New SqlConnection(cs)

        If Len(ComboBox3.Text) = 0 Then
            MessageBox.Show(" من فضلك حدد الجدول   ", "احدد الجدول", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            ComboBox3.Focus()
            Exit Sub
        End If
        Try
            Conn.Open()

            Dim cmd As New SqlCommand("ALTER TABLE " & QuoteName(ComboBox3.Text.Trim) & " DROP CONSTRAINT " & QuoteName("PK_" & ComboBox3.Text.Trim), Conn)
            If MessageBox.Show("هل تريد الغاء المفتاح الرئيسى  " & ComboBox3.Text.Trim & "الجدول  ", "الغاء المفتاح الرئيسى", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading) = System.Windows.Forms.DialogResult.Yes Then
                cmd.ExecuteNonQuery()
            Else
                Exit Sub
            End If
            Dim x As Integer
            For x = 1 To 5000

                ProgressBar1.Visible = True
                ProgressBar1.Minimum = 1
                ProgressBar1.Maximum = 5000
                ' Set Step amount.
                ProgressBar1.Step = 1
                ProgressBar1.Value = x
                If x = 5000 Then ProgressBar1.Visible = False

            Next x
            Call frmDelDataTable_Load(sender, e)
        Catch ex As Exception
            MessageBox.Show(ex.Message & ex.Source)
        Finally
            Conn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Sets the selected database's compatibility level to 80, the SQL Server 2000 behaviour level.
    ''' It runs from a master connection after calling CloseAllConnection. Button2005_Click and
    ''' Button2008_Click repeat this flow with levels 90 and 100. The server rejects a level it does
    ''' not support, and the Catch shows that error.
    ''' </summary>
    Private Sub Button2000_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2000.Click
        CloseAllConnection(ComboBox2.Text, Me)

        Dim cs As String = "Initial Catalog =master;" & "Server =" & My.Computer.Name & "\SQLEXPRESS; Integrated Security = SSPI;"
        Dim Conn As New SqlConnection(cs)

        ' This check follows CloseAllConnection, so that call runs even when no database name is
        ' chosen.
        If Len(ComboBox2.Text) = 0 Then
            MessageBox.Show(" من فضلك حدد  اسم  قاعدة البيانات الجديدة   ", "حدد اسم قاعدة البيانات", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            ComboBox2.Focus()
            Exit Sub
        End If
        Try
            Conn.Open()

            Dim cmd As New SqlCommand("ALTER DATABASE " & QuoteName(ComboBox2.Text.Trim) & " SET COMPATIBILITY_LEVEL = 80 ", Conn)
            If MessageBox.Show("هل تريد تحويل  قاعدة البيانات الى سيكول 2000 " & ComboBox2.Text.Trim, "محول قاعدة البيانات", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading) = System.Windows.Forms.DialogResult.Yes Then
                cmd.ExecuteNonQuery()

                Dim x As Integer
                For x = 1 To 5000

                    ProgressBar1.Visible = True
                    ProgressBar1.Minimum = 1
                    ProgressBar1.Maximum = 5000
                    ' Set Step amount.
                    ProgressBar1.Step = 1
                    ProgressBar1.Value = x
                    If x = 5000 Then ProgressBar1.Visible = False

                Next x
                Call frmDelDataTable_Load(sender, e)
            Else
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & vbCrLf & ex.Source)
        Finally
            Conn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Same flow as Button2000_Click, but with compatibility level 90, the SQL Server 2005 level.
    ''' </summary>
    Private Sub Button2005_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2005.Click
        CloseAllConnection(ComboBox2.Text, Me)

        Dim cs As String = "Initial Catalog =master;" & "Server =" & My.Computer.Name & "\SQLEXPRESS; Integrated Security = SSPI;"
        Dim Conn As New SqlConnection(cs)

        If Len(ComboBox2.Text) = 0 Then
            MessageBox.Show(" من فضلك حدد  اسم  قاعدة البيانات الجديدة   ", "حدد اسم قاعدة البيانات", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            ComboBox2.Focus()
            Exit Sub
        End If

        Try
            Conn.Open()

            Dim cmd As New SqlCommand("ALTER DATABASE " & QuoteName(ComboBox2.Text.Trim) & " SET COMPATIBILITY_LEVEL = 90 ", Conn)
            If MessageBox.Show("هل تريد تحويل  قاعدة البيانات الى سيكول 2005 " & ComboBox2.Text.Trim, "محول قاعدة البيانات", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading) = System.Windows.Forms.DialogResult.Yes Then
                cmd.ExecuteNonQuery()

                Dim x As Integer
                For x = 1 To 5000

                    ProgressBar1.Visible = True
                    ProgressBar1.Minimum = 1
                    ProgressBar1.Maximum = 5000
                    ' Set Step amount.
                    ProgressBar1.Step = 1
                    ProgressBar1.Value = x
                    If x = 5000 Then ProgressBar1.Visible = False

                Next x
                Call frmDelDataTable_Load(sender, e)
            Else
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & vbCrLf & ex.Source)
        Finally
            Conn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Same flow as Button2000_Click, but with compatibility level 100, the SQL Server 2008 level.
    ''' </summary>
    Private Sub Button2008_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2008.Click
        CloseAllConnection(ComboBox2.Text, Me)

        Dim cs As String = "Initial Catalog =master;" & "Server =" & My.Computer.Name & "\SQLEXPRESS; Integrated Security = SSPI;"
        Dim Conn As New SqlConnection(cs)

        If Len(ComboBox2.Text) = 0 Then
            MessageBox.Show(" من فضلك حدد  اسم  قاعدة البيانات الجديدة   ", "حدد اسم قاعدة البيانات", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            ComboBox2.Focus()
            Exit Sub
        End If
        Try
            Conn.Open()

            Dim cmd As New SqlCommand("ALTER DATABASE " & QuoteName(ComboBox2.Text.Trim) & " SET COMPATIBILITY_LEVEL = 100 ", Conn)
            If MessageBox.Show("هل تريد تحويل  قاعدة البيانات الى سيكول 2008 " & ComboBox2.Text.Trim, "محول قاعدة البيانات", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading) = System.Windows.Forms.DialogResult.Yes Then
                cmd.ExecuteNonQuery()


                Dim x As Integer
                For x = 1 To 5000

                    ProgressBar1.Visible = True
                    ProgressBar1.Minimum = 1
                    ProgressBar1.Maximum = 5000
                    ' Set Step amount.
                    ProgressBar1.Step = 1
                    ProgressBar1.Value = x
                    If x = 5000 Then ProgressBar1.Visible = False

                Next x
                Call frmDelDataTable_Load(sender, e)
            Else
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & vbCrLf & ex.Source)
        Finally
            Conn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Shrinks the selected database with DBCC SHRINKDATABASE through GETCOMMAND, which connects to
    ''' that same database. GETCOMMAND shows and swallows its own errors, so the progress loop and
    ''' reload still run when the shrink fails. This Catch sees only errors raised outside
    ''' GETCOMMAND.
    ''' </summary>
    Private Sub ButtonLOGDATAVASE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLOGDATAVASE.Click

        If Len(ComboBox2.Text) = 0 Then
            MessageBox.Show(" من فضلك حدد  اسم  قاعدة البيانات التى تريد ضغطها   ", "حدد اسم قاعدة البيانات", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            ComboBox2.Focus()
            Exit Sub
        End If
        Try
            ' For example, Shop gives DBCC SHRINKDATABASE([Shop]).
            Dim sSQL As String = "DBCC SHRINKDATABASE(" & QuoteName(ComboBox2.Text.Trim) & ")"

            If MessageBox.Show(" هل تريد ضغط قاعدة  البيانات  " & ComboBox2.Text.Trim, "ضغط قاعدة البيانات", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading) = System.Windows.Forms.DialogResult.Yes Then
                GETCOMMAND(sSQL)


                Dim x As Integer
                For x = 1 To 5000

                    ProgressBar1.Visible = True
                    ProgressBar1.Minimum = 1
                    ProgressBar1.Maximum = 5000
                    ' Set Step amount.
                    ProgressBar1.Step = 1
                    ProgressBar1.Value = x
                    If x = 5000 Then ProgressBar1.Visible = False

                Next x
                Call frmDelDataTable_Load(sender, e)
            Else
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & vbCrLf & ex.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the filename column of the last row that sp_helpfile reports for database
    ''' MYDATABASE, which is the physical path of the last file listed, because each row overwrites
    ''' the previous value. An empty name returns an empty string. If the connection or query fails,
    ''' the error is shown and whatever value was collected is returned, which is Nothing if no row
    ''' was read.
    ''' </summary>
    Function GETLOGODATABASE(ByVal MYDATABASE As String) As String

        Dim FILELOGICAL As String

        Try
            If MYDATABASE.Length > 0 Then

                ' The connection targets the database itself, because sp_helpfile describes the
                ' files of the current database.
                Dim con2 As String = "Initial Catalog =" & MYDATABASE & ";" & "Server =" & My.Computer.Name & "\SQLEXPRESS; Integrated Security = SSPI;"
                Dim Conn As New SqlClient.SqlConnection(con2)


                Dim SQL2 As String = "EXEC sp_helpfile"


                Conn.Open()
                Dim cmd As New SqlClient.SqlCommand(SQL2, Conn)
                rdr = cmd.ExecuteReader

                While rdr.Read
                    FILELOGICAL = rdr("filename")

                End While
                rdr.Close()
                Conn.Close()

            Else
                FILELOGICAL = ""
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & vbCrLf & ex.Source)
        End Try

        Return FILELOGICAL

    End Function

    ''' <summary>
    ''' Runs one non-query statement, SQL, against the database selected in ComboBox2. Any error is
    ''' reported in a message box instead of being raised, so callers get no signal of success or
    ''' failure.
    ''' </summary>
    Private Sub GETCOMMAND(ByVal SQL As String)
        Try
            Dim constring As String = "Initial Catalog =" & ComboBox2.Text.Trim & ";" & "Server =" & My.Computer.Name & "\SQLEXPRESS; Integrated Security = SSPI;"
            Dim cnn As New SqlConnection(constring)
            cnn.Open()

            Dim cmd As New SqlCommand(SQL, cnn)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & vbCrLf & ex.Source)
        Finally
            cnn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Derives a database name from a file path. It drops the last four characters (an extension
    ''' such as .mdf), keeps the text after the last backslash, and strips a trailing _Data.
    ''' Example: C:\Data\Shop_Data.mdf becomes C:\Data\Shop_Data; reversed, its first backslash is
    ''' at index 9, so Right keeps the 9 characters Shop_Data, which ends in _Data and becomes Shop.
    ''' </summary>
    Private Function NameDB(ByVal Name As String) As String

        ' With a path that has no backslash, IndexOf returns -1 and Right rejects the negative
        ' length. On Error Resume Next then skips that assignment, so o2 keeps the whole name
        ' minus its extension; for example, Shop.mdf yields Shop.
        On Error Resume Next

        Dim o As String = Name

        Dim o2 As String = Microsoft.VisualBasic.Left(o, Len(o) - 4)

        ' Reversing lets IndexOf find the last backslash. Its index in the reversed text equals
        ' the length of the file-name part.
        Dim str As String = StrReverse(o2)

        Dim idx As Integer = str.IndexOf("\", 0)

        o2 = Microsoft.VisualBasic.Right(o2, idx)

        If Microsoft.VisualBasic.Right(o2, 5) = "_Data" Then

            o2 = Microsoft.VisualBasic.Left(o2, Len(o2) - 5)

        End If

        Return o2

    End Function

    ''' <summary>
    ''' Opens a new frmSQLAttach window without waiting; Show returns at once, so repeated clicks
    ''' open several copies.
    ''' </summary>
    Private Sub ButtonXP4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXP4.Click
        On Error Resume Next
        Dim Forms As New frmSQLAttach
        Forms.Show()
    End Sub

    ''' <summary>
    ''' Handles ButtonXP1 and also Buttondeltab, so a Buttondeltab click opens frmBackup in addition
    ''' to running ButtonXP1_Click's single-table flow.
    ''' </summary>
    Private Sub ButtonXP1_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXP1.Click, Buttondeltab.Click
        On Error Resume Next
        Dim Forms As New frmBackup
        Forms.Show()
    End Sub

    ''' <summary>
    ''' Handles ButtonXP2 and also Buttondelalltab, so a Buttondelalltab click opens frmRestore in
    ''' addition to running ButtonXP2_Click.
    ''' </summary>
    Private Sub ButtonXP2_Click2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXP2.Click, Buttondelalltab.Click
        On Error Resume Next
        Dim Forms As New frmRestore
        Forms.Show()
    End Sub
    ''' <summary>
    ''' Opens frmDetach without waiting, as a separate window.
    ''' </summary>
    Private Sub ButtonXP3_Click3(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXP3.Click
        On Error Resume Next
        Dim Forms As New frmDetach
        Forms.Show()
    End Sub

    ''' <summary>
    ''' Also handles Buttondeldatabase, so a database-drop click opens frmShowDB alongside
    ''' ButtonXP5_Click.
    ''' </summary>
    Private Sub ButtonXP5_Click4(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXP5.Click, Buttondeldatabase.Click
        On Error Resume Next
        Dim Forms As New frmShowDB
        Forms.Show()
    End Sub

    ''' <summary>
    ''' Opens frmGenerateScript. ButtonXP6 is a different control from Buttondeltabdatabase, which
    ''' is the button ButtonXP6_Click handles.
    ''' </summary>
    Private Sub ButtonXP6_Click5(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXP6.Click
        On Error Resume Next
        Dim Forms As New frmGenerateScript
        Forms.Show()
    End Sub
End Class
