' Lets the user pick or create a password-protected Jet .mdb file, list its user tables, and build
' a new table from rows typed into a grid. The path in TextBox1 and the password in TextBox3 are
' the shared state: every connection string is rebuilt from them, and the length of TextBox1
' enables or disables the three action buttons. Database creation goes through an ADOX Catalog,
' the table listing through the OleDb schema API, and table building through ADOX over an ADODB
' connection. In the grid, column 0 holds a row number, column 1 the key checkbox, column 2 the
' field name, column 3 the type label and column 4 the description, and the cell handlers keep
' those columns consistent before ButtonXP1 reads them.
Imports System.IO.File
Imports System.IO
#Region "Setting And Import Component for Microsoft.Office.Interop.Access.Dao Office 12.0"
Imports ADOX
Imports ADODB
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports Microsoft.Office.Interop
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
#End Region

Public Class frmCreateDatabaseAccess

#Region "Handles ButtonNCREATEDATABASEACCESS.Click إنشاء قاعدة بيانات جديدة "
    ''' <summary>
    ''' Catalog.Create makes a new database at the TextBox1 path with the TextBox3 password.
    ''' Button1_Click has already deleted any file chosen at that path. List1 is then refilled, and
    ''' a new file has no user tables to show.
    ''' </summary>
    Private Sub frmCreateDatabaseAccess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNCREATEDATABASEACCESS.Click
        Try
            Dim cat As New Catalog
            cat.Create("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & TextBox1.Text.Trim & ";Jet OLEDB:Database Password=" & TextBox3.Text.Trim & "")
            ' This loop runs only after the database already exists, so the bar shows no real
            ' progress. It sets the same limits on every pass and hides itself when the count
            ' reaches 5000.
            For i = 1 To 5000
                ProgressBar1.Visible = True
                ProgressBar1.Minimum = 1
                ProgressBar1.Maximum = 5000
                ProgressBar1.Step = 1
                ProgressBar1.Value = i
                If i = 5000 Then ProgressBar1.Visible = False
            Next
            FILLCOMBOBOXITEMSAccess()
            MessageBox.Show("تتم انشاء قاعدة البيانات جديدة بنجاح", "انشاء قاعدة بيانات جديد", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.DefaultDesktopOnly)
        Catch ex As Exception : MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error) : End Try
    End Sub

#End Region
#Region "Handles Button1.Click زر تحديد اسم و مسار قاعدة البيانات الجديدة "
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            With SaveFileDialog1
                .FileName = ""
                .DefaultExt = ".mdb"
                .Filter = "Access(*.mdb)|*.mdb"
                .InitialDirectory = "D:\Bellavan\MyDATA\Access"
            End With
            ' If the chosen file exists, it is deleted as soon as OK is pressed, before any
            ' database is created, so an overwrite choice cannot be undone.
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                If System.IO.File.Exists(SaveFileDialog1.FileName) Then
                    System.IO.File.Delete(SaveFileDialog1.FileName)
                End If
                TextBox1.Text = SaveFileDialog1.FileName
            End If
        Catch ex As Exception : MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error) : End Try
    End Sub

#End Region
#Region "Handles MyBase.Activated شروط زر تصغير البرنامج "
    ''' <summary>
    ''' This applies the same enablement rule as TextBox1_TextChanged, so the buttons are correct
    ''' again whenever the form regains focus.
    ''' </summary>
    Private Sub frmCreateDatabaseAccess_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        On Error Resume Next

        Me.ButtonXP1.Enabled = (TextBox1.TextLength > 0)
        Me.ButtonNCREATEDATABASEACCESS.Enabled = (TextBox1.TextLength > 0)
        Me.ButtonSAVEDEFDATABASE.Enabled = (TextBox1.TextLength > 0)
    End Sub

#End Region
#Region "Handles MyBase.KeyDown عند الضغط على زري Enter و Esc "
    Private Sub frmCreateDatabaseAccess_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                ' Enter moves focus as Tab does. KeyPreview lets the form see keys before its
                ' controls. e.Handled is set for these two keys only.
                Case Keys.Enter : SendKeys.SendWait("{TAB}")
                Case Keys.Escape : Me.Close()
                Case Else : Exit Sub
            End Select
            e.Handled = True
        Catch ex As Exception : MessageBox.Show(ex.Message) : End Try
    End Sub

    ''' <summary>
    ''' The password starts empty on every load, so until the user types one, each connection string
    ''' carries an empty Database Password.
    ''' </summary>
    Private Sub frmCreateDatabaseAccess_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            TextBox3.Text = ""
        Catch ex As Exception : MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error) : End Try
    End Sub

    ''' <summary>
    ''' Runs one SQL statement on a fresh connection built from the current path and password.
    ''' Errors are shown rather than rethrown, and the Finally block disposes both objects on either
    ''' path.
    ''' </summary>
    Private Sub AddTables(ByVal SQL As String)
        Dim conn As OleDbConnection = Nothing
        Dim cmd As OleDbCommand = Nothing
        Try
            ' Lets pending UI messages run before the connection opens and blocks.
            Application.DoEvents()
            conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & TextBox1.Text.Trim & ";Jet OLEDB:Database Password=" & TextBox3.Text.Trim & "")
            cmd = New OleDbCommand
            With cmd
                .Connection = conn
                .CommandType = CommandType.Text
                .CommandText = SQL
            End With
            If conn.State = ConnectionState.Open Then conn.Close()
            conn.Open()
            cmd.ExecuteNonQuery()
            conn.Close()
            cmd.Dispose()
        Catch ex As Exception : MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If cmd IsNot Nothing Then cmd.Dispose()
            If conn IsNot Nothing Then conn.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' With On Error Resume Next, a wrong password or missing file leaves List1 as it was and shows
    ''' no message.
    ''' </summary>
    Private Sub FILLCOMBOBOXITEMSAccess()
        On Error Resume Next
        If TextBox1.TextLength > 0 Then
            Dim ConAccess As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & TextBox1.Text.Trim & ";Jet OLEDB:Database Password=" & TextBox3.Text.Trim & "")
            If ConAccess.State = ConnectionState.Open Then ConAccess.Close()
            ConAccess.Open()
            ' The four restriction slots are catalog, schema, table name and table type, so only
            ' entries of type TABLE are returned and views and system tables are left out.
            Dim RestrictionValues() As String = New String() {Nothing, Nothing, Nothing, "TABLE"}
            Dim AllDB As DataTable = ConAccess.GetSchema("tables", RestrictionValues)
            List1.Items.Clear()
            List1.DataSource = AllDB
            ' Both members are TABLE_NAME, so each entry shows and returns the bare table name.
            List1.ValueMember = "TABLE_NAME"
            List1.DisplayMember = "TABLE_NAME"
            List1.Refresh()
            ConAccess.Close()
        Else
            MessageBox.Show("حدد اسم قاعدة البيانات", "اسم قاعدة البيانات", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Stores the path in the global MYDATABASE2 and in mykey. Unlike the strings used inside this
    ''' form, constring6 has no Database Password part.
    ''' </summary>
    Private Sub ButtonSAVEDEFDATABASE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSAVEDEFDATABASE.Click
        Try
            MYDATABASE2 = TextBox1.Text.Trim
            mykey.SetValue("MYDATABASE2", TextBox1.Text.Trim)

            constring6 = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & TextBox1.Text.Trim
            mykey.SetValue("constring6", constring6)
        Catch ex As Exception : MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error) : End Try
    End Sub

    Private Sub ButtonDelRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDelRecord.Click
        Try
            ' Throws, and the handler shows the message, when there is no current row or the
            ' current row is the uncommitted new row.
            DataGridView1.Rows.RemoveAt(DataGridView1.CurrentRow.Index)
        Catch ex As Exception : MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error) : End Try
    End Sub

    Private Sub ButtonDelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDelAll.Click
        Try
            DataGridView1.Rows.Clear()
        Catch ex As Exception : MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error) : End Try
    End Sub

    ''' <summary>
    ''' Checks run in order (database path, then table name, then rows), and the first one that
    ''' fails returns early. The grid must hold more than one row because, as in CellValidating, the
    ''' last row is treated as the empty entry row.
    ''' </summary>
    Private Sub ButtonXP1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXP1.Click
        Dim cnn As New ADODB.Connection
        Dim cat As New ADOX.Catalog
        Dim tbl As New ADOX.Table
        Dim fieldname, fieldtype, desc, PRIM As String
        Dim i As Integer
        Dim qty As Integer
        If TextBox1.Text = "" Then
            MessageBox.Show("من فضلك حدد قاعدة البيانات التى تريد انشاءجداول لها", "حدد قاعدة لبيانات", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.ButtonOpenDatabaseAccess.Focus()
            Exit Sub
        ElseIf TextBox4.Text = "" Then
            MessageBox.Show("اكتب اسم الجدول اولا", "حدد اسم الجدول", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TextBox4.Focus()
            Exit Sub
        ElseIf DataGridView1.Rows.Count <= 1 Then
            MessageBox.Show("ادخل اسم حقلا واحدا على الاقل", " اسم الحقل", MessageBoxButtons.OK, MessageBoxIcon.Error)
            DataGridView1.Focus()
            Exit Sub
        End If
        Try
            cnn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & TextBox1.Text.Trim & ";Jet OLEDB:Database Password=" & TextBox3.Text.Trim & "" 'database password
            tbl.Name = "" & TextBox4.Text & "" 'table name in insert by form
            If cnn.State = ConnectionState.Open Then cnn.Close()
            cnn.Open()
            cat.ActiveConnection = cnn
            'For Loop to add all fields and properties in this Table
            For i = 0 To DataGridView1.Rows.Count - 1
                qty = 0
                fieldtype = Nothing
                desc = Nothing
                PRIM = Nothing
                fieldname = Nothing
                ' Each type label sets qty to the number passed as the column type at the first
                ' Append below. The auto-number label sets fieldtype instead and leaves qty at 0.
                ' An unknown or empty label sets neither, so that row is skipped.
                If DataGridView1(3, i).Value = "نص" Then : qty = "202" : End If
                If DataGridView1(3, i).Value = "مذكرة" Then : qty = "203" : End If
                If DataGridView1(3, i).Value = "رقم" Then : qty = "3" : End If
                If DataGridView1(3, i).Value = "تاريخ/وقت" Then : qty = "7" : End If
                If DataGridView1(3, i).Value = "عملة" Then : qty = "6" : End If
                If DataGridView1(3, i).Value = "ترقيم تلقائي" Then : fieldtype = "AutoIncrement" : End If
                If DataGridView1(3, i).Value = "نعم/لا" Then : qty = "11" : End If
                If DataGridView1(3, i).Value = "كائنOLE" Then : qty = "205" : End If
                'If the key cell is checked then the system adds this field as primary key
                If DataGridView1(1, i).Value = True Then : PRIM = "PRIMARY KEY" : End If

                fieldname = DataGridView1(2, i).Value
                desc = DataGridView1(4, i).Value

                ' ParentCatalog must be set before provider properties such as Description or
                ' AutoIncrement can be read or written on a column that is not yet attached to a
                ' table.
                If qty <> 0 Then
                    tbl.Columns.Append("" & fieldname & "", CInt("" & qty & ""), 0)
                    tbl.Columns("" & fieldname & "").ParentCatalog = cat
                    tbl.Columns("" & fieldname & "").Properties("Description").Value = desc
                End If
                ' Example: a row named ID with the auto-number label and the key checked yields an
                ' adInteger column ID with AutoIncrement True, plus a primary key named PRIMARY
                ' KEY on ID.
                If fieldtype = "AutoIncrement" Then
                    tbl.Columns.Append("" & fieldname & "", ADOX.DataTypeEnum.adInteger, 0)
                    tbl.Columns("" & fieldname & "").ParentCatalog = cat
                    tbl.Columns("" & fieldname & "").Properties("AutoIncrement").Value = True
                    tbl.Columns("" & fieldname & "").Properties("Description").Value = desc
                End If
                ' If PRIM (PRIMARY KEY) not equal NULL then add it as primary key
                If Not PRIM = Nothing Then
                    ' Because CellContentClick unchecks the other key cells, normally only one row
                    ' reaches this append.
                    tbl.Keys.Append("" & PRIM & "", KeyTypeEnum.adKeyPrimary, "" & fieldname & "")
                End If
            Next i
            ' The table and its columns and key are written to the file only at this call, so a
            ' failure earlier in the loop leaves the database unchanged.
            cat.Tables.Append(tbl)
            cat.ActiveConnection = Nothing
            OpenFileDialog1.FileName = Nothing
            cnn.Close()
            OpenFileDialog1.Dispose()
            MessageBox.Show("تم اضافة جدول جديد بنجاح", " اضافة جدول", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The inputs are cleared for the next table, but List1 is not refilled, so the new
            ' table appears only after FILLCOMBOBOXITEMSAccess runs again.
            TextBox4.Text = ""
            DataGridView1.Rows.Clear()
        Catch ex As Exception : MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If cnn.State = ConnectionState.Open Then cnn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' On OK the table inputs are cleared and List1 is filled using the password already in
    ''' TextBox3, so the password must be typed before the file is opened. On cancel everything is
    ''' cleared, and the now-empty TextBox1 disables the buttons through TextChanged.
    ''' </summary>
    Private Sub ButtonOpenDatabaseAccess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOpenDatabaseAccess.Click
        On Error Resume Next
        With OpenFileDialog1
            .FileName = ""
            .DefaultExt = ".mdb"
            .Filter = "Access(*.mdb)|*.mdb"
            .InitialDirectory = "D:\Bellavan\MyDATA\Access"
        End With
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            TextBox4.Text = ""
            DataGridView1.Rows.Clear()
            List1.Items.Clear()
            TextBox1.Text = OpenFileDialog1.FileName
            FILLCOMBOBOXITEMSAccess()
        Else
            TextBox1.Text = ""
            TextBox3.Text = ""
            TextBox4.Text = ""
            DataGridView1.Rows.Clear()
            List1.DataSource = Nothing
            List1.Items.Clear()
        End If
    End Sub

    ''' <summary>
    ''' For a checkbox cell the click arrives before the new value is committed, so a False value
    ''' here means the box is being checked. Example: row 2 is checked and row 4 is clicked, so row
    ''' 2 is cleared and row 4 then becomes True.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        Try
            If e.ColumnIndex = 1 Then
                Dim row As DataGridViewRow = DataGridView1.Rows(e.RowIndex)
                If Not CBool(row.Cells("Column2").Value) Then
                    For Each row In DataGridView1.Rows
                        If Not row.Index = e.RowIndex Then
                            row.Cells("Column2").Value = False
                        End If
                    Next
                End If
            End If
        Catch ex As Exception : MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error) : End Try
    End Sub

    ''' <summary>
    ''' When a name is filled in and the type is empty, the type defaults to the text label. When a
    ''' type is set but the name is empty, the type is cleared, so ButtonXP1 never sees a typed row
    ''' without a name.
    ''' </summary>
    Private Sub DataGridView1_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
        Try
            If DataGridView1(2, e.RowIndex).FormattedValue <> Nothing And DataGridView1(3, e.RowIndex).FormattedValue = Nothing Then DataGridView1(3, e.RowIndex).Value = "نص"
            If DataGridView1(3, e.RowIndex).FormattedValue <> Nothing And DataGridView1(2, e.RowIndex).FormattedValue = Nothing Then DataGridView1(3, e.RowIndex).Value = ""
        Catch ex As Exception : MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error) : End Try
    End Sub

    ''' <summary>
    ''' Column 0 gets the 1-based position of the current row whenever a cell is entered, so
    ''' entering any cell of the third row writes 3.
    ''' </summary>
    Private Sub DataGridView1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEnter
        Try
            DataGridView1(0, e.RowIndex).Value = DataGridView1.CurrentRow.Index + 1
        Catch ex As Exception : MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error) : End Try
    End Sub

    Private Sub DataGridView1_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridView1.CellValidating
        Try
            ' The new name is compared with every row except the one being edited and the last
            ' one. A match reports the 1-based row and cancels, which keeps the user in the cell
            ' until the name is changed.
            If e.ColumnIndex = 2 Then
                For i = 0 To DataGridView1.Rows.Count - 2
                    If e.FormattedValue <> Nothing And e.RowIndex <> i And DataGridView1(e.ColumnIndex, i).FormattedValue.ToString = e.FormattedValue.ToString Then
                        MessageBox.Show("تكرار اسم الحقل في الخلية رقم" & (i + 1).ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        e.Cancel = True
                    End If
                Next i
            End If
            If e.ColumnIndex = 3 Then
                For i = 0 To DataGridView1.Rows.Count - 2
                    ' Only the auto-number label is checked, so a second auto-number row is
                    ' refused while any other type may repeat.
                    If e.FormattedValue = "ترقيم تلقائي" And e.RowIndex <> i And DataGridView1(e.ColumnIndex, i).FormattedValue.ToString = e.FormattedValue.ToString Then
                        MessageBox.Show("لا يمكن ان يحتوي الجدول على حقلين نوع ترقيم تلقائي", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        e.Cancel = True
                    End If
                Next i
            End If
        Catch ex As Exception : MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error) : End Try
    End Sub

    ''' <summary>
    ''' This is the same enablement rule as in the Activated handler, so the buttons are on exactly
    ''' when a path is present.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        On Error Resume Next
        Me.ButtonXP1.Enabled = (TextBox1.TextLength > 0)
        Me.ButtonNCREATEDATABASEACCESS.Enabled = (TextBox1.TextLength > 0)
        Me.ButtonSAVEDEFDATABASE.Enabled = (TextBox1.TextLength > 0)
    End Sub
#End Region

End Class
