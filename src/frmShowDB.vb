''' <summary>
''' A Windows Forms browser for the SQL Server Express instance on the local machine. It lists that
''' instance's databases, the tables or views of the chosen database, and the columns of the chosen
''' table. It shows either the table's rows or a column's schema in DataGridView1. The rows are
''' filled into the shared DataSet ds under the table's name and bound through bs, and saves and
''' deletes are written back from ds with SqlCommandBuilder-generated commands. Most handlers use On
''' Error Resume Next, so a failing step is skipped and the method goes on to the next line.
''' </summary>
Public Class frmShowDB

    ''' <summary>
    ''' Holds the schema table from LoadColumnsSchema while it is bound to the grid.
    ''' </summary>
    Private dtable As DataTable
    ''' <summary>
    ''' Shared by several loaders, each of which replaces it with a new connection to the database
    ''' chosen in ComboBox2.
    ''' </summary>
    Private cnn As SqlClient.SqlConnection = New SqlClient.SqlConnection
    Private cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand
    ''' <summary>
    ''' Set by LoadTables, LoadViews, LoadColumns and LoadColumnsSchema, and closed by the close
    ''' handlers.
    ''' </summary>
    Private rdr As SqlClient.SqlDataReader
    Private adp As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Holds the rows of the current table under a DataTable named after it. FillDataBS replaces it
    ''' with a new DataSet, so any code holding the old reference no longer sees the grid's rows.
    ''' </summary>
    Private ds As DataSet = New DataSet
    ''' <summary>
    ''' Binds ds to DataGridView1, and its Position drives the record label and the navigation
    ''' buttons.
    ''' </summary>
    Private bs As BindingSource = New BindingSource

    ''' <summary>
    ''' Wraps a name in brackets and doubles each closing bracket, so "a]b" becomes "[a]]b]" and is
    ''' read by SQL Server as one identifier.
    ''' </summary>
    Private Function QuoteName(ByVal Name As String) As String
        Return "[" & Replace(Name, "]", "]]") & "]"
    End Function

    ''' <summary>
    ''' Performs the same teardown as FormClosing. When rdr is Nothing because no reader was ever
    ''' opened, its Close throws, and Resume Next carries on with the remaining disposals.
    ''' </summary>
    Private Sub frmShowDB_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        On Error Resume Next
        cmd.Dispose()
        rdr.Close()
        adp.Dispose()
        cnn.Dispose()
        dtable.Dispose()
        bs.Dispose()
        ds.Dispose()
        DataGridView1.Dispose()
        Me.Dispose()
    End Sub

    Private Sub frmShowDB_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next
        cmd.Dispose()
        rdr.Close()
        adp.Dispose()
        cnn.Dispose()
        dtable.Dispose()
        bs.Dispose()
        ds.Dispose()
        DataGridView1.Dispose()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' F3 saves, F4 runs the delete-all handler with its confirmation, and Escape closes the form.
    ''' Only these three keys are marked handled; any other key exits first.
    ''' </summary>
    Private Sub frmShowDB_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.F3
                ButtonSave_Click(sender, e)
            Case Keys.F4
                ButtonALLRECORD_Click(sender, e)
            Case Keys.Escape
                Me.Close()
            Case Else
                Exit Sub
        End Select
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Loads the instance, then the databases, then the objects of ComboBox2.Text, then the columns
    ''' and rows of the selected object. If no item is selected yet, those calls fail and are
    ''' skipped. The SelectedIndex assignments at the end then raise the change handlers, which do
    ''' the loading.
    ''' </summary>
    Private Sub frmShowDB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        Application.DoEvents()
        RadioButton4.Checked = True
        LoadSqlInstances()
        LoadDataBase()
        LoadTables(ComboBox2.Text)
        LoadColumns(ListBox1.SelectedItem.ToString)
        LoadDataFromTable((ListBox1.SelectedItem.ToString))
        RecordCount()
        SHOWBUTTON()
        If ComboBox2.Items.Count > 0 Then ComboBox2.SelectedIndex = 0
        If ComboBox1.Items.Count > 0 Then ComboBox1.SelectedIndex = 0
        If ListBox2.Items.Count > 0 Then ListBox2.SelectedIndex = 0
        If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0
    End Sub


    ''' <summary>
    ''' Enables the save button from Module1.BUTTONSAVE. The single BUTTONDELETE flag governs both
    ''' the delete-selected and the delete-all buttons.
    ''' </summary>
    Private Sub SHOWBUTTON()
        On Error Resume Next
        ButtonSave.Enabled = Module1.BUTTONSAVE
        ButtonDelrecord.Enabled = BUTTONDELETE
        ButtonALLRECORD.Enabled = BUTTONDELETE
    End Sub

    ''' <summary>
    ''' Adds exactly one entry. It is the named SQLEXPRESS instance when StatusService returns True
    ''' for "MSSQL$SQLEXPRESS", otherwise the bare machine name.
    ''' </summary>
    Sub LoadSqlInstances()
        On Error Resume Next
        Application.DoEvents()
        ComboBox1.Items.Clear()
        Dim SERVICESTATUS As Boolean = StatusService("MSSQL$SQLEXPRESS")
        If SERVICESTATUS = True Then
            ComboBox1.Items.Add(My.Computer.Name & "\" & "SQLEXPRESS")
        Else
            ComboBox1.Items.Add((My.Computer.Name))
        End If
    End Sub

    ''' <summary>
    ''' Fills ComboBox2 with the databases on the local SQLEXPRESS instance, excluding the system
    ''' and report-server databases. It keeps only those for which has_dbaccess returns 1 for the
    ''' current Windows login.
    ''' </summary>
    Private Sub LoadDataBase()
        On Error Resume Next
        Application.DoEvents()
        Dim adap As System.Data.SqlClient.SqlDataAdapter
        Dim dataset1 As New DataSet()

        Dim i As Integer

        Dim cnn As New SqlClient.SqlConnection("Data Source=" & My.Computer.Name & "\SQLEXPRESS;" & _
             "Initial Catalog=tempdb;" & _
              "Integrated Security=SSPI;")
        Dim sql As String = "Select DISTINCT name from master.dbo.sysdatabases where name not IN('master','msdb'," & _
             "'tempdb' ,'model','ReportServer$SQLExpress','ReportServer$SQLExpressTempDB') and has_dbaccess(Name) = 1 order by name "
        adap = New System.Data.SqlClient.SqlDataAdapter(sql, cnn)
        dataset1.Clear()
        adap.Fill(dataset1)

        ComboBox2.Items.Clear()

        ' With no database to show, the table list, the column list and the grid are all cleared
        ' so that none of them shows data from a previous database.
        If dataset1.Tables(0).Rows.Count = 0 Then
            ListBox1.Items.Clear()
            ListBox2.Items.Clear()
            DataGridView1.DataSource = Nothing
            Exit Sub
        End If

        For i = 0 To dataset1.Tables(0).Rows.Count - 1
            ComboBox2.Items.Add(dataset1.Tables(0).Rows(i).Item(0))
        Next
        adap.Dispose()

        cnn.Dispose()
    End Sub

    ''' <summary>
    ''' Fills ListBox1 with the names of the objects in the given database.
    ''' INFORMATION_SCHEMA.TABLES lists views as well as base tables, and ordinal 2 of each row is
    ''' TABLE_NAME.
    ''' </summary>
    Private Sub LoadTables(ByVal DataBaseName As String)
        On Error Resume Next
        Application.DoEvents()
        cnn = New SqlClient.SqlConnection("integrated security=SSPI;" & "Server =" & _
             My.Computer.Name & "\SQLEXPRESS;initial catalog=" & DataBaseName)
        Dim cmd As SqlClient.SqlCommand
        Dim sql As String = "select * from information_schema.tables WHERE TABLE_NAME <> N'dtproperties' and TABLE_NAME <> N'sysdiagrams'"
        cnn.Open()
        cmd = New SqlClient.SqlCommand(sql, cnn)

        rdr = cmd.ExecuteReader
        ' This first Read already positions the reader on row one. The Do...Loop While below
        ' therefore adds the current row before reading the next, so no row is skipped.
        If Not rdr.Read Then
            ListBox1.Items.Clear()
            ListBox2.Items.Clear()
            DataGridView1.DataSource = Nothing
            rdr.Close()
            cnn.Dispose()
            Exit Sub
        End If
        With ListBox1
            .Items.Clear()
            .BeginUpdate()
            Do
                .Items.Add(rdr.GetString(2).ToString)
            Loop While rdr.Read
            .EndUpdate()
        End With
        cmd.Dispose()
        rdr.Close()
        adp.Dispose()
        cnn.Dispose()
    End Sub

    ''' <summary>
    ''' Same flow as LoadTables, but it reads INFORMATION_SCHEMA.VIEWS, whose ordinal 2 is also
    ''' TABLE_NAME, so ListBox1 then holds only views.
    ''' </summary>
    Private Sub LoadViews(ByVal DataBaseName As String)
        On Error Resume Next
        Application.DoEvents()
        cnn = New SqlClient.SqlConnection("integrated security=SSPI;" & "Server =" & _
             My.Computer.Name & "\SQLEXPRESS;initial catalog=" & DataBaseName)
        Dim cmd As SqlClient.SqlCommand
        Dim sql As String = "select * from information_schema.views WHERE TABLE_NAME <> N'dtproperties' and TABLE_NAME <> N'sysdiagrams'"
        cnn.Open()
        cmd = New SqlClient.SqlCommand(sql, cnn)

        rdr = cmd.ExecuteReader
        If Not rdr.Read Then
            ListBox1.Items.Clear()
            ListBox2.Items.Clear()
            DataGridView1.DataSource = Nothing
            rdr.Close()
            cnn.Dispose()
            Exit Sub
        End If
        With ListBox1
            .Items.Clear()
            .BeginUpdate()
            Do
                .Items.Add(rdr.GetString(2).ToString)
            Loop While rdr.Read
            .EndUpdate()
        End With
        cmd.Dispose()
        rdr.Close()
        adp.Dispose()
        cnn.Dispose()
    End Sub

    ''' <summary>
    ''' Fills ListBox2 with the column names of the table in the database chosen in ComboBox2. It
    ''' reads ordinal 3, COLUMN_NAME, and the table name is passed as a parameter. Matching is by
    ''' name only, so same-named tables in different schemas both contribute columns.
    ''' </summary>
    Private Sub LoadColumns(ByVal TableName As String)
        On Error Resume Next
        Application.DoEvents()
        Dim cnn As New SqlClient.SqlConnection("integrated security=SSPI;" & "Server =" & _
      My.Computer.Name & "\SQLEXPRESS;initial catalog=" & ComboBox2.Text)
        Dim sql As String = "SELECT * FROM information_schema.COLUMNS WHERE TABLE_NAME = @TableName"

        cnn.Open()
        cmd = New SqlClient.SqlCommand(sql, cnn)
        cmd.Parameters.AddWithValue("@TableName", TableName)

        rdr = cmd.ExecuteReader
        If Not rdr.Read Then
            ListBox1.Items.Clear()
            ListBox2.Items.Clear()
            DataGridView1.DataSource = Nothing
            Exit Sub
        End If

        With ListBox2
            .Items.Clear()
            .BeginUpdate()
            Do
                .Items.Add(rdr.GetString(3))
            Loop While rdr.Read
            ' The trailing "*" lets the user select every column. LoadColumnsSchema passes it
            ' through unquoted.
            .Items.Add("*")
            .EndUpdate()
        End With

        cmd.Dispose()
        rdr.Close()
        adp.Dispose()
        cnn.Dispose()
    End Sub

    ''' <summary>
    ''' Shows result-column metadata instead of data. For table Items and column Price it runs
    ''' "SELECT [Price] FROM [Items]", and for "*" it runs "SELECT * FROM [Items]". SchemaOnly
    ''' returns no rows, and GetSchemaTable yields one row per result column, which the grid then
    ''' displays.
    ''' </summary>
    Private Sub LoadColumnsSchema(ByVal TableName As String, Optional ByVal ColumnName As String = "")
        Application.DoEvents()
        On Error Resume Next
        Dim sql As String
        If ColumnName <> "*" Then ColumnName = QuoteName(ColumnName)
        sql = "SELECT " & ColumnName & " FROM " & QuoteName(TableName)

        cnn = New SqlClient.SqlConnection("integrated security=SSPI;" & "Server =" & _
       My.Computer.Name & "\SQLEXPRESS;initial catalog=" & ComboBox2.Text)
        cmd = New SqlClient.SqlCommand(sql, cnn)

        cmd.CommandType = CommandType.Text
        cnn.Open()
        ' Clears the columns generated for the previous binding so that the schema table's columns
        ' are generated fresh.
        DataGridView1.Columns.Clear()

        rdr = cmd.ExecuteReader(CommandBehavior.SchemaOnly)

        dtable = rdr.GetSchemaTable()

        With DataGridView1
            .DataBindings.Clear()
            .DataSource = dtable
            .AutoGenerateColumns = True
        End With

        cmd.Dispose()
        rdr.Close()
        adp.Dispose()
        cnn.Dispose()
    End Sub

    ''' <summary>
    ''' Hides the less-used schema-table columns, such as the base table and provider type details,
    ''' while the remaining metadata columns stay visible. The handler runs for every generated
    ''' column, so a data column with one of these names is hidden too.
    ''' </summary>
    Private Sub DataGridView1_ColumnAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles DataGridView1.ColumnAdded
        On Error Resume Next
        Select Case e.Column.Name
            Case "BaseServerName"
                e.Column.Visible = False
            Case "BaseSchemaName"
                e.Column.Visible = False
            Case "BaseCatalogName"
                e.Column.Visible = False
            Case "IsLong"
                e.Column.Visible = False
            Case "IsHidden"
                e.Column.Visible = False
            Case "IsRowVersion"
                e.Column.Visible = False
            Case "IsExpression"
                e.Column.Visible = False
            Case "IsAliased"
                e.Column.Visible = False
            Case "ProviderType"
                e.Column.Visible = False
            Case "BaseColumnName"
                e.Column.Visible = False
            Case "BaseTableName"
                e.Column.Visible = False
            Case "ProviderSpecificDataType"
                e.Column.Visible = False
            Case "XmlSchemaCollectionDatabase"
                e.Column.Visible = False
            Case "XmlSchemaCollectionOwningSchema"
                e.Column.Visible = False
            Case "XmlSchemaCollectionName"
                e.Column.Visible = False
            Case "UdtAssemblyQualifiedName"
                e.Column.Visible = False
            Case "NonVersionedProviderType"
                e.Column.Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' Resolves the host, takes its first address and opens a TCP connection to port 1433, the
    ''' default SQL Server port. It returns True only if the connection succeeds. Any failure,
    ''' including an empty address list, lands in the Catch and returns False.
    ''' </summary>
    Function IsSQLServerAvailable(ByVal ServerAddress As String) As Boolean
        Try
            Dim objIPHostEntry As New System.Net.IPHostEntry()
            Dim objIPAddress As System.Net.IPAddress
            objIPHostEntry = System.Net.Dns.GetHostEntry(ServerAddress)
            objIPAddress = objIPHostEntry.AddressList(0)
            Dim cTcp As New System.Net.Sockets.TcpClient()
            cTcp.Connect(objIPAddress, 1433)
            cTcp.Close()
            cTcp = Nothing
            objIPAddress = Nothing
            objIPHostEntry = Nothing
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

   
    ''' <summary>
    ''' Reloads views when RadioButton2 is checked, and tables otherwise. It then selects the first
    ''' object and loads its rows and columns.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        On Error Resume Next
        Application.DoEvents()
        If RadioButton2.Checked = True Then
            LoadViews(ComboBox2.SelectedItem.ToString)
        Else
            LoadTables(ComboBox2.SelectedItem.ToString)
        End If
        ListBox1.SelectedIndex = 0
        LoadDataFromTable(ListBox1.SelectedItem.ToString)
        LoadColumns(ListBox1.SelectedItem.ToString)

    End Sub

    ''' <summary>
    ''' Loads the columns and rows of the newly chosen object, then refreshes the record label and
    ''' the navigation buttons from bs.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        On Error Resume Next
        Application.DoEvents()
        LoadColumns(ListBox1.SelectedItem.ToString)
        LoadDataFromTable(ListBox1.SelectedItem.ToString)
        RecordCount()
    End Sub

    ''' <summary>
    ''' Replaces the row view with the schema of the chosen column. Navigation makes no sense there,
    ''' so all four navigation buttons are disabled and the label is set to a fixed text.
    ''' </summary>
    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged
        On Error Resume Next
        Application.DoEvents()
        LoadColumnsSchema(ListBox1.SelectedItem.ToString, ListBox2.SelectedItem.ToString)
        RECORDSLABEL.Text = "1 من 1"
        FIRSTBUTTON.Enabled = False
        PREVIOUSBUTTON.Enabled = False

        NEXTBUTTON.Enabled = False
        LASTBUTTON.Enabled = False
    End Sub

    ''' <summary>
    ''' Prompts the user to pick a table when ListBox1 has no selection. SelectedIndex is -1 in that
    ''' case.
    ''' </summary>
    Private Sub TableSelect()
        On Error Resume Next
        If ListBox1.SelectedIndex > -1 Then
            LoadDataFromTable(ListBox1.SelectedItem.ToString())
        Else
            MessageBox.Show("من فضلك حدد جدول", "تحديد جدول", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Fills ds with every row of the table, under a DataTable named after it, and binds the grid
    ''' to it through bs. ds.Clear empties the rows of tables already in ds but keeps those tables.
    ''' </summary>
    Private Sub LoadDataFromTable(ByVal TableName As String)
        On Error Resume Next
        Application.DoEvents()
        Dim sql As String
        sql = "SELECT * FROM " & QuoteName(TableName)
        cnn = New SqlClient.SqlConnection("integrated security=SSPI;" & "Server =" & _
         My.Computer.Name & "\SQLEXPRESS;initial catalog=" & ComboBox2.Text)

        adp = New SqlClient.SqlDataAdapter(sql, cnn)
        cmd = New SqlClient.SqlCommand(sql, cnn)
        cmd.CommandType = CommandType.Text
        If cnn.State = ConnectionState.Open Then cnn.Close()
        cnn.Open()

        DataGridView1.Columns.Clear()
        ds.Clear()
        adp.Fill(ds, TableName)

        bs.DataSource = ds
        bs.DataMember = TableName

        With DataGridView1
            .DataBindings.Clear()
            ' Setting the grid's source to Nothing before bs forces the columns to be regenerated
            ' for the new DataMember.
            .DataSource = Nothing
            .DataSource = bs
            .AutoGenerateColumns = True
        End With

        DataGridView1.Refresh()
        cmd.Dispose()
        adp.Dispose()
        cnn.Dispose()

    End Sub

    ''' <summary>
    ''' Adds every Windows service name to obj's Items. obj is late-bound, so any control with an
    ''' Items collection, such as a ListBox or ComboBox, works here. The local named cnn holds the
    ''' service array.
    ''' </summary>
    Sub ListServices(ByVal obj As Object)
        On Error Resume Next
        Application.DoEvents()
        Dim i As Integer
        Dim cnn As System.ServiceProcess.ServiceController() = System.ServiceProcess.ServiceController.GetServices
        obj.Items.Clear()
        For i = 0 To (cnn.Length - 1)
            obj.Items.Add(cnn(i).ServiceName)
        Next i
    End Sub

    ''' <summary>
    ''' Writes the edits pending in ds back to the table named in ListBox1. SqlCommandBuilder
    ''' derives the INSERT, UPDATE and DELETE statements from a SELECT * over that table. After a
    ''' successful Update, FillData reloads the lists and the grid from the server.
    ''' </summary>
    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        On Error Resume Next
        Dim ds1 As DataSet = ds.GetChanges()
        Dim cnn As SqlClient.SqlConnection = New System.Data.SqlClient.SqlConnection("integrated security=SSPI;" & "Server =" & _
             My.Computer.Name & "\SQLEXPRESS;initial catalog=" & ComboBox2.Text)
        Dim sql As String = "SELECT * FROM  " & QuoteName(ListBox1.Text)
        Dim cmdb As SqlClient.SqlCommandBuilder
        If cnn.State = ConnectionState.Open Then cnn.Close()
        cnn.Open()
        adp = New SqlClient.SqlDataAdapter(sql, cnn)
        cmdb = New SqlClient.SqlCommandBuilder(adp)
        adp.DeleteCommand = cmdb.GetDeleteCommand
        adp.InsertCommand = cmdb.GetInsertCommand
        adp.UpdateCommand = cmdb.GetUpdateCommand
        ' The DataSet table name must equal ListBox1.Text, the name that FillDataBS and
        ' LoadDataFromTable fill it under. Only the update's own error is reported: a table
        ' without a key still takes new rows.
        Err.Clear()
        adp.Update(ds, ListBox1.Text)
        If Err.Number <> 0 Then
            MessageBox.Show(Err.Description)
            adp.Dispose()
            cnn.Close()
            Exit Sub
        End If
        MessageBox.Show("تم تعديل البيانات بنجاح", "تعديل ناجح", MessageBoxButtons.OK, MessageBoxIcon.Information)
        FillData()
        adp.Dispose()
        cnn.Close()

    End Sub

    ''' <summary>
    ''' Asks for confirmation, with No as the default button. It then deletes the rows selected in
    ''' the grid from ds and pushes those deletions to the server with builder-generated commands.
    ''' Unlike the other handlers it uses Try/Catch, so any failure restores the cursor, closes the
    ''' connection and shows the message and source.
    ''' </summary>
    Private Sub ButtonDelrecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDelrecord.Click
        Dim cnn As System.Data.SqlClient.SqlConnection = Nothing
        Try
            Dim rd As DialogResult = Nothing
            rd = MessageBox.Show("هل انت متاكد انك تريد حذف السجلات المحددة", "حذف السجلات المحددة", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
            If rd = DialogResult.Yes Then
                Me.Cursor = Cursors.WaitCursor
                ' Remove selected  rows    
                For Each item As DataGridViewRow In DataGridView1.SelectedRows
                    ' Deleting the row's DataRowView marks its DataRow in ds as deleted, and the
                    ' Update below sends those deletions as DELETE statements.
                    CType(item.DataBoundItem, DataRowView).Delete()
                Next
                Dim ds1 As DataSet = ds.GetChanges()
                Dim sql As String
                Dim cmdb As System.Data.SqlClient.SqlCommandBuilder
                cnn = New SqlClient.SqlConnection("integrated security=SSPI;" & "Server =" & _
           My.Computer.Name & "\SQLEXPRESS;initial catalog=" & ComboBox2.Text)
                sql = "SELECT * FROM  " & QuoteName(ListBox1.Text)
                If cnn.State = ConnectionState.Open Then cnn.Close()
                cnn.Open()
                adp = New SqlClient.SqlDataAdapter(sql, cnn)
                cmdb = New SqlClient.SqlCommandBuilder(adp)
                adp.DeleteCommand = cmdb.GetDeleteCommand
                adp.InsertCommand = cmdb.GetInsertCommand
                adp.UpdateCommand = cmdb.GetUpdateCommand
                adp.Update(ds, ListBox1.Text)
                Me.Cursor = Cursors.Default
                MessageBox.Show("تمت عملية الحذف بنجاح", "حذف السجلات المحددة", MessageBoxButtons.OK, MessageBoxIcon.Information)
                FillData()
                adp.Dispose()
                cnn.Close()
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If cnn IsNot Nothing Then cnn.Close()
            MessageBox.Show(ex.Message & ex.Source)
        End Try
    End Sub

    ''' <summary>
    ''' After a confirmation that defaults to No, it removes every row of the table named in
    ''' ListBox1 with one DELETE statement, run through the shared cmd field. Err is checked only
    ''' after the connection is closed and the cursor restored, so a failure still leaves the form
    ''' usable.
    ''' </summary>
    Private Sub ButtonALLRECORD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonALLRECORD.Click
        On Error Resume Next
        Dim rd As DialogResult = New DialogResult
        Dim cnn As SqlClient.SqlConnection = New SqlClient.SqlConnection("integrated security=SSPI;" & "Server =" & _
            My.Computer.Name & "\SQLEXPRESS;initial catalog=" & ComboBox2.Text)
        rd = MessageBox.Show("هل انت متاكد من انك تريد حذف سجلات الجدول وتفقد جميع البيانات", "تحذير", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
        Select Case rd

            Case Windows.Forms.DialogResult.Yes
                Me.Cursor = Cursors.WaitCursor
                cmd.CommandType = CommandType.Text
                cmd.Connection = cnn
                cmd.CommandText = "delete  from  " & QuoteName(ListBox1.Text)
                If cnn.State = ConnectionState.Open Then cnn.Close()
                cnn.Open()
                cmd.ExecuteNonQuery()
                cnn.Close()
                Me.Cursor = Cursors.Default
                If Err.Number <> 0 Then
                    MessageBox.Show(Err.Description)
                    Exit Sub
                End If
                MessageBox.Show(" تمت عملية الحذف بنجاح", "حذف جدول", MessageBoxButtons.OK, MessageBoxIcon.Information)
                FillData()
        End Select

    End Sub

  

    ''' <summary>
    ''' Handles both radio buttons. RadioButton1 lists tables and the other lists views, and Label3
    ''' is captioned to match. Selecting index 0 afterwards raises the list handlers that load the
    ''' first object.
    ''' </summary>
    Private Sub RadioButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.Click, RadioButton2.Click
        On Error Resume Next
        If RadioButton1.Checked = True Then
            LoadTables(ComboBox2.SelectedItem.ToString)
            Label3.Text = "الجداول"
        Else
            LoadViews(ComboBox2.SelectedItem.ToString)
            Label3.Text = "الفيوز"
        End If
        If ListBox2.Items.Count > 0 Then ListBox2.SelectedIndex = 0

        If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Shows the schema of the chosen column, or prompts for a column when ListBox2 has no
    ''' selection.
    ''' </summary>
    Private Sub FieldSelect()
        On Error Resume Next
        If ListBox2.SelectedIndex > -1 Then
            LoadColumnsSchema(ListBox1.SelectedItem.ToString(), ListBox2.SelectedItem.ToString())
        Else
            MessageBox.Show("من فضلك حدد حقل", "تحديد حقل", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

#Region "TOOLSTRIP1"

    ''' <summary>
    ''' Reloads the table through FillDataBS and restores the previous bs position. It then shows
    ''' the current row and total as "current of count" and enables the navigation buttons. For 5
    ''' rows at position 0, the label reads 1 of 5, First and Previous are off, and Next and Last
    ''' are on.
    ''' </summary>
    Private Sub RecordCount()
        On Error Resume Next
        Dim Saved_Position As Integer = bs.Position
        FillDataBS()
        bs.Position = Saved_Position
        Dim BOF_Flag As Boolean = False
        Dim EOF_Flag As Boolean = False
        Dim Current_Row As Integer
        Dim Rows_Count As Integer
        Rows_Count = bs.Count
        Current_Row = bs.Position + 1
        RECORDSLABEL.Text = Current_Row.ToString + " من " + Rows_Count.ToString
        If bs.Position > 0 Then BOF_Flag = True
        ' The end test uses the row count of the DataTable in ds rather than bs.Count.
        If bs.Position < ds.Tables(ListBox1.Text).Rows.Count - 1 Then EOF_Flag = True

        FIRSTBUTTON.Enabled = BOF_Flag
        PREVIOUSBUTTON.Enabled = BOF_Flag

        NEXTBUTTON.Enabled = EOF_Flag
        LASTBUTTON.Enabled = EOF_Flag
    End Sub

    ''' <summary>
    ''' With one grid row or fewer it only beeps. Otherwise it moves to row 0, and RecordCount then
    ''' updates the label and buttons from the new bs position.
    ''' </summary>
    Private Sub FIRSTBUTTON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FIRSTBUTTON.Click
        On Error Resume Next
        If DataGridView1.RowCount <= 1 Then
            Beep()
            Exit Sub
        End If
        If DataGridView1.CurrentCellAddress.Y > 0 Then
            DataGridView1.CurrentCell = DataGridView1.Rows(0).Cells(0)
        End If

        RecordCount()
    End Sub

    Private Sub PREVIOUSBUTTON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PREVIOUSBUTTON.Click
        On Error Resume Next
        If DataGridView1.RowCount <= 1 Then
            Beep()
            Exit Sub
        End If
        If DataGridView1.CurrentCellAddress.Y > 0 Then
            ' Moves the current cell to column 0 of the row above the current one. Rows only
            ' change position through CurrentCell, which also moves bs.
            DataGridView1.CurrentCell = DataGridView1(0, DataGridView1.CurrentRow.Index - 1)
        End If
        RecordCount()
    End Sub

    ''' <summary>
    ''' Searches the reloaded grid for the text in TextBox2. RadioButton4 requires a cell's
    ''' formatted value to equal the trimmed text, and the other option accepts a substring.
    ''' Matching cells are selected, painted red on white, counted into Label2, and listed in
    ''' ListBox3.
    ''' </summary>
    Private Sub ButtonSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSearch.Click
        On Error Resume Next
        If TextBox2.Text = "" Then
            MessageBox.Show("الرجاء وضع قيمة للبحث عنها", " البحث في داتا جريد", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox2.Focus()
            Exit Sub
        End If

        DataGridView1.ClearSelection()
        Label2.Text = ""
        Dim I, J As Integer
        Dim ii, JJ As Integer
        Dim A As Boolean
        Dim MAX As Integer
        ' A date entry is rewritten as dd/MM/yyyy, so that it compares against cells formatted
        ' that way.
        If IsDate(TextBox2.Text) Then
            Dim FindDate As Date = CDate(TextBox2.Text)
            TextBox2.Text = Format(FindDate, "dd/MM/yyyy")
        End If

        MAX = 0
        If RadioButton4.Checked = True Then
            FillData()
            DataGridView1.ClearSelection()
            MAX = 0
            For I = 0 To DataGridView1.RowCount - 1
                For J = 0 To DataGridView1.Columns.Count - 1
                    If Trim(TextBox2.Text) = DataGridView1.Rows(I).Cells(J).FormattedValue.ToString Then
                        DataGridView1.Rows(I).Cells(J).Selected = True
                        DataGridView1.Rows(I).Cells(J).Style.BackColor = Color.Red
                        DataGridView1.Rows(I).Cells(J).Style.ForeColor = Color.White
                        MAX = MAX + 1
                    End If
                Next J
            Next I
        Else
            FillData()
            DataGridView1.ClearSelection()
            MAX = 0
            For ii = 0 To DataGridView1.RowCount - 1
                For JJ = 0 To DataGridView1.Columns.Count - 1
                    ' InStr returns the 1-based position of the match, or 0 when there is none,
                    ' and the Boolean conversion turns any nonzero value into True. For example,
                    ' InStr("Cairo", "ai") is 2, which counts as a match.
                    A = InStr(DataGridView1.Rows(ii).Cells(JJ).FormattedValue, Trim(TextBox2.Text))
                    If A Then
                        DataGridView1.Rows(ii).Cells(JJ).Selected = True
                        DataGridView1.Rows(ii).Cells(JJ).Style.BackColor = Color.Red
                        DataGridView1.Rows(ii).Cells(JJ).Style.ForeColor = Color.White
                        MAX = MAX + 1
                    End If
                Next
            Next ii
        End If
        Label2.Text = "عدد نتائج البحث " & MAX
        If MAX = 0 Then
            MessageBox.Show("لم يتم العثور على شي", " البحث في داتا جريد", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TextBox2.Focus()
        End If
        ListBox3.Items.Clear()
        For Each cell As DataGridViewCell In DataGridView1.SelectedCells
            ' Each entry is "row number - value", and the row number is 1-based.
            ' ListBox3_SelectedIndexChanged parses this prefix back into a row index.
            ListBox3.Items.Add((cell.RowIndex + 1) & " - " & cell.Value)
            ListBox3.Refresh()
            DataGridView1.ClearSelection()
            ListBox3.SelectedIndex = ListBox3.Items.Count - 1
        Next
      

    End Sub

    ''' <summary>
    ''' Jumps the grid to the row named by the selected search result. The text before the first "-"
    ''' is converted and reduced by one, so "12 - Cairo" selects row index 11.
    ''' </summary>
    Private Sub ListBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox3.SelectedIndexChanged
        On Error Resume Next
        Dim a As String
        Dim Find_Result As String = ListBox3.Text
        a = Find_Result.Split("-"c).First
        DataGridView1.CurrentCell = DataGridView1.Rows(CInt(CDbl(a) - 1)).Cells(0)
    End Sub

    ''' <summary>
    ''' Reloads the column list and the rows of the selected object, then refreshes the binding and
    ''' the counter. RecordCount calls FillDataBS again, so the table is read from the server more
    ''' than once per call.
    ''' </summary>
    Private Sub FillData()
        On Error Resume Next
        LoadColumns((ListBox1.SelectedItem.ToString))
        LoadDataFromTable((ListBox1.SelectedItem.ToString))
        FillDataBS()
        RecordCount()
    End Sub

    ''' <summary>
    ''' Rebuilds ds with a fresh fill of the table named in ListBox1.Text and rebinds the grid
    ''' through bs. ButtonSave and the delete handlers update ds under that same name, so the name
    ''' used here and there must stay identical.
    ''' </summary>
    Private Sub FillDataBS()
        On Error Resume Next
        Application.DoEvents()
        Dim datas As DataSet = ds.GetChanges()
        ' After this line ds is a new set. Rows edited but not yet saved are therefore dropped,
        ' and later Update calls see only what this fill loads.
        ds = New DataSet

        Dim cnn1 As SqlClient.SqlConnection = New SqlClient.SqlConnection("integrated security=SSPI;" & "Server =" & _
            My.Computer.Name & "\SQLEXPRESS;initial catalog=" & ComboBox2.Text)
        Dim sql As String = "SELECT * FROM  " & QuoteName(ListBox1.Text)
        Dim cmdb As SqlClient.SqlCommandBuilder
        If cnn1.State = ConnectionState.Open Then cnn1.Close()
        cnn1.Open()
        adp = New SqlClient.SqlDataAdapter(sql, cnn1)

        cmdb = New SqlClient.SqlCommandBuilder(adp)
        adp.Fill(ds, ListBox1.Text)
        bs.DataSource = ds
        bs.DataMember = ListBox1.Text
        With DataGridView1
            .DataBindings.Clear()
            .DataSource = Nothing
            .DataSource = bs
            .AutoGenerateColumns = True
        End With
        cmd.Dispose()
        adp.Dispose()
        cnn1.Dispose()
        RSSModule.con.Dispose()
    End Sub

    ''' <summary>
    ''' Treats RowCount - 2 as the last data row, which fits a grid whose final row is the new-row
    ''' placeholder. It moves there only when the current row is above it.
    ''' </summary>
    Private Sub LASTBUTTON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LASTBUTTON.Click
        On Error Resume Next
        If DataGridView1.RowCount <= 1 Then
            Beep()
            Exit Sub
        End If
        If DataGridView1.CurrentCellAddress.Y < DataGridView1.RowCount - 2 Then
            DataGridView1.CurrentCell = DataGridView1.Rows(DataGridView1.RowCount - 2).Cells(0)
        End If
        RecordCount()
    End Sub

    ''' <summary>
    ''' Moves to column 0 of the next row while the current row index is below RowCount - 1, then
    ''' refreshes the counter and buttons.
    ''' </summary>
    Private Sub NEXTBUTTON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NEXTBUTTON.Click
        On Error Resume Next
        If DataGridView1.RowCount <= 1 Then
            Beep()
            Exit Sub
        End If
        If DataGridView1.CurrentCellAddress.Y < DataGridView1.RowCount - 1 Then
            DataGridView1.CurrentCell = DataGridView1(0, DataGridView1.CurrentRow.Index + 1)
        End If
        RecordCount()
    End Sub

#End Region

   
  
End Class
