' Lists the databases on the local SQL Server Express instance, lists the tables of the chosen
' database, and shows the script text that a stored procedure named GenerateScript returns, for
' one table or for every listed table. Before each generation run, AddGenerateScripts runs SQL
' text from two files against the selected database. Loading the form fills the combo boxes in
' order: the instance, then the databases, then the tables. Changing the database reloads the
' table list. The reader field rdr is shared by the query methods. F1 to F4 call the same handlers
' as the buttons, and the script text can be saved to or loaded from a file.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.IO
Public Class frmGenerateScript

    Private dtable As DataTable
    Dim cnn As New SqlConnection
    Dim cmd As New SqlCommand
    ''' <summary>
    ''' Shared reader: LoadTables and both script routines assign a new reader here, and the Finally
    ''' in LoadTables closes whatever it holds.
    ''' </summary>
    Dim rdr As SqlDataReader
    Dim adp As New SqlDataAdapter
    Dim bs As New BindingSource
    Dim ds As New DataSet
    ''' <summary>
    ''' Adds exactly one entry. It is ComputerName\SQLEXPRESS when StatusService returns True for
    ''' the MSSQL$SQLEXPRESS service, and the bare computer name otherwise. For example, on machine
    ''' PC1 with that service found, the item is PC1\SQLEXPRESS.
    ''' </summary>
    Public Sub LoadSqlInstances()
        Try
            ComboBox1.Items.Clear()
            Dim strSqlExpress As Boolean
            strSqlExpress = StatusService("MSSQL$SQLEXPRESS")
            If strSqlExpress = True Then
                ComboBox1.Items.Add(My.Computer.Name & "\SQLEXPRESS")
            Else
                ComboBox1.Items.Add(My.Computer.Name)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reads database names from sysdatabases in master and skips dbid 1 to 4, which are the system
    ''' databases. It always connects to the SQLEXPRESS instance, whatever ComboBox1 shows, and it
    ''' appends to ComboBox2 without clearing it.
    ''' </summary>
    Private Sub LoadDataBase()
        Try
            Dim openConString As String = "Initial Catalog =master;Server =" & My.Computer.Name & "\SQLEXPRESS; Integrated Security = SSPI;"
            Dim cn As New SqlConnection(openConString)
            Dim SQLStr As String = "SELECT sysdatabases.name FROM sysdatabases Where sysdatabases.dbid NOT IN(1,2,3,4)"
            cn.Open()
            cmd = New SqlCommand(SQLStr, cn)
            rdr = cmd.ExecuteReader()
            With ComboBox2
                .BeginUpdate()
                While rdr.Read()
                    .Items.Add(rdr("name"))
                End While
                ' DropDownList stops typing, so ComboBox2.Text can only hold a listed database
                ' name.
                .DropDownStyle = ComboBoxStyle.DropDownList
                .EndUpdate()
            End With
            rdr.Close()
            cn.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fills ComboBox3 from INFORMATION_SCHEMA.TABLES, which lists views as well as tables, and
    ''' leaves out dtproperties and sysdiagrams.
    ''' </summary>
    Private Sub LoadTables(ByVal DataBaseName As String)
        Try
            cnn = New SqlConnection("integrated security=SSPI;Server =" & My.Computer.Name & "\SQLEXPRESS;initial catalog=" & DataBaseName)
            Dim SQLStrTables As String = "select * from information_schema.tables WHERE TABLE_NAME <> N'dtproperties' and TABLE_NAME <> N'sysdiagrams'"
            cnn.Open()
            Dim cmdTables As SqlCommand
            cmdTables = New SqlCommand(SQLStrTables, cnn)
            rdr = cmdTables.ExecuteReader()
            With ComboBox3
                .Items.Clear()
                .BeginUpdate()
                While rdr.Read()
                    ' Ordinal 2 is TABLE_NAME, which follows TABLE_CATALOG and TABLE_SCHEMA.
                    .Items.Add(rdr.GetString(2).ToString)
                End While
                .EndUpdate()
            End With
            cmdTables.Dispose()
            rdr.Close()
            adp.Dispose()
            cnn.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' This repeats the cleanup so the reader and connection are released even when the
            ' query throws partway through.
            If rdr IsNot Nothing Then rdr.Close()
            cnn.Dispose()
        End Try
    End Sub
    
    ''' <summary>
    ''' F1 to F4 pass this KeyEventArgs to the button handlers as their EventArgs argument.
    ''' </summary>
    Private Sub frmGenerateScript_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F1
                    Call ButtonGenerateScriptAll_Click(sender, e)
                Case Keys.F2
                    Call BUTTONGenerateScript_Click(sender, e)
                Case Keys.F3
                    Call ButtonSaveFile_Click(sender, e)
                Case Keys.F4
                    Call Buttonopenfile_Click(sender, e)
                Case Keys.Escape
                    Me.Close()
                Case Else
                    Exit Sub
            End Select
            ' Only the keys listed above are marked handled.
            e.Handled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub frmGenerateScript_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each later step still runs if an earlier one raises an error.
        On Error Resume Next
        If Not System.IO.Directory.Exists("D:\Bellavan\MyDATA\Script") Then
            System.IO.Directory.CreateDirectory("D:\Bellavan\MyDATA\Script")
        End If
        Call LoadSqlInstances()
        Call LoadDataBase()
        Call LoadTables(ComboBox2.SelectedItem.ToString)
        ' Setting the index raises ComboBox2_SelectedIndexChanged, which reloads ComboBox3 for the
        ' first database.
        If ComboBox2.Items.Count > 0 Then ComboBox2.SelectedIndex = 0

        If ComboBox1.Items.Count > 0 Then ComboBox1.SelectedIndex = 0
        If ComboBox3.Items.Count > 0 Then ComboBox3.SelectedIndex = 0
    End Sub
    Private Sub BUTTONGenerateScript_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BUTTONGenerateScript.Click
        Call AddGenerateScripts()
        Dim MsBox As Integer
        TextBox1.Text = ""
        '*** To display script for a speceific Table
        If Len(ComboBox3.Text) = 0 Then
            MessageBox.Show("من فضلك حدد جدول  ", "حدد جدول", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            ComboBox3.Focus()
            Exit Sub
        End If
        ' Targets ComboBox2.Text, the same database that AddGenerateScripts has just prepared.
        Dim cnnn As New SqlConnection("Data Source=" & My.Computer.Name & "\SQLEXPRESS;Initial Catalog=" & ComboBox2.Text & ";Integrated Security=SSPI;")
        Dim cmmd As New SqlCommand
        cmmd.CommandType = CommandType.StoredProcedure
        cmmd.CommandText = "GenerateScript"
        cmmd.Connection = cnnn
        If cnnn.State = ConnectionState.Open Then cnnn.Close()
        Me.Cursor = Cursors.WaitCursor
        Try
            cnnn.Open()
            cmmd.Parameters.Add("@tableName", SqlDbType.NVarChar, 500).Value = ComboBox3.Text
            cmmd.ExecuteNonQuery()
            rdr = cmmd.ExecuteReader()
            While rdr.Read = True
                ' Each row goes after the existing text, followed by a line break. For example,
                ' rows "A" and "B" give "A" CRLF "B" CRLF.
                TextBox1.Text = TextBox1.Text & rdr.GetString(0) & vbCrLf
            End While
            cnnn.Dispose()
        Catch ex As Exception
            MsBox = MessageBox.Show("فشل البرنامج فى عرض السكربت", "عرض السكربت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
        End Try
        Me.Cursor = Cursors.Default
        cnnn.Dispose()
    End Sub
    ''' <summary>
    ''' Writes TextBox1 through WriteTextToFile. FilterIndex is 1-based, so 3 preselects the *.text
    ''' entry.
    ''' </summary>
    Private Sub ButtonSaveFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSaveFile.Click
        On Error Resume Next
        With SaveFileDialog1
            .Filter = "Microsoft SQL Server Query File(*.sql)|*.sql|Rich Text Format (*.rtf)|*.rtf|Text Document (*.text)|*.text|All files (*.*)|*.*"
            .FilterIndex = 3
            .Title = "حفظ ملف"
            .InitialDirectory = "D:\Bellavan\MyDATA\Script"
            .AddExtension = True
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK AndAlso Len(.FileName) > 0 Then
                WriteTextToFile(SaveFileDialog1.FileName, TextBox1.Text)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Runs the same procedure call as the single-table button, but each row is preceded by two
    ''' line breaks. For example, rows "A" then "B" give CRLF CRLF "A" CRLF CRLF "B", so consecutive
    ''' tables are separated by a blank line.
    ''' </summary>
    Private Sub Generate_Script_All_Tables(ByVal TblName As String)

        Dim MsBox As Integer
        Dim cnnn As New SqlConnection("Data Source=" & My.Computer.Name & "\SQLEXPRESS;Initial Catalog=" & ComboBox2.Text & ";Integrated Security=SSPI;")
        Dim cmmd As New SqlCommand
        cmmd.CommandType = CommandType.StoredProcedure
        cmmd.CommandText = "GenerateScript"
        cmmd.Connection = cnnn
        If cnnn.State = ConnectionState.Open Then cnnn.Close()
        ' The connection opens outside the Try, so an open failure goes back to the caller instead
        ' of showing the local message.
        cnnn.Open()
        Me.Cursor = Cursors.WaitCursor
        Try
            cmmd.Parameters.Add("@tableName", SqlDbType.NVarChar, 500).Value = TblName
            cmmd.ExecuteNonQuery()
            rdr = cmmd.ExecuteReader()
            While rdr.Read = True
                TextBox1.Text = TextBox1.Text & vbCrLf & vbCrLf & rdr.GetString(0)
            End While
            cnnn.Dispose()
        Catch ex As Exception
            MsBox = MessageBox.Show("فشل البرنامج فى عرض السكربت", "عرض السكربت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
        End Try
        Me.Cursor = Cursors.Default
        rdr.Close() : cnnn.Dispose()
    End Sub
    ''' <summary>
    ''' Recreates the procedure once, clears the output and then scripts each ComboBox3 item in list
    ''' order. If one table raises an error, On Error Resume Next moves the loop on to the next
    ''' table.
    ''' </summary>
    Private Sub ButtonGenerateScriptAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonGenerateScriptAll.Click
        On Error Resume Next
        Call AddGenerateScripts()
        Dim ii As Integer
        TextBox1.Text = ""
        For ii = 0 To ComboBox3.Items.Count - 1
            Call Generate_Script_All_Tables(ComboBox3.Items.Item(ii).ToString)
        Next

    End Sub
    ''' <summary>
    ''' The text box is cleared first, so cancelling the dialog leaves it empty.
    ''' </summary>
    Private Sub Buttonopenfile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Buttonopenfile.Click
        TextBox1.Text = ""
        Try
            With OpenFileDialog1
                .Filter = "Microsoft SQL Server Query File(*.sql)|*.sql|Rich Text Format (*.rtf)|*.rtf|Text Document (*.text)|*.text|All files (*.*)|*.*"
                .FilterIndex = 3
                .Title = "اختيار ملف"
                .InitialDirectory = "D:\Bellavan\MyDATA\Script"
                .AddExtension = True
                If .ShowDialog() = System.Windows.Forms.DialogResult.OK AndAlso Len(.FileName) > 0 Then
                    TextBox1.Text = ReadTextFromFile(OpenFileDialog1.FileName)
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the table list for the newly selected database and selects its first table. With no
    ''' tables, setting index 0 throws and the message box shows the error.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged

        Try
            Call LoadTables(ComboBox2.SelectedItem.ToString)
            ComboBox3.SelectedIndex = 0
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Runs the SQL text from dropproc.txt and then from GenerateScripts.txt against the selected
    ''' database. If the first one fails, the second is skipped and the error message is shown.
    ''' </summary>
    Private Sub AddGenerateScripts()
        Try
            Call ExecuteSql(ComboBox2.Text, GetSql("dropproc.txt", True))
            Call ExecuteSql(ComboBox2.Text, GetSql("GenerateScripts.txt", True))
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        On Error Resume Next
        ' The box is enabled only while it holds text. Once it is cleared, it stays disabled until
        ' code sets new text.
        TextBox1.Enabled = CType(TextBox1.TextLength > 0, Boolean)

    End Sub
End Class
