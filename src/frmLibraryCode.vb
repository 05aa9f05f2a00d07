''' <summary>
''' Form for browsing, adding, editing and deleting rows of the TCode table through OleDb. The Load
''' handler fills ds from TCode ordered by Field1 and binds it through BS to the list box.
''' BS.Position is the shared cursor: RecordCount and DISPLAYRECORD read it to copy that row's five
''' fields into the input boxes and to enable the navigation buttons. Save, Edit and Delete each
''' open cnn for a single command and then rerun the Load handler, which refills ds and moves the
''' cursor back to the first row.
''' </summary>
Public Class frmLibraryCode
    Public cnn As New OleDb.OleDbConnection
    Public cmd As New OleDb.OleDbCommand
    Public adapt As New OleDb.OleDbDataAdapter
    Public ds As New DataSet
    Public conn As New OleDb.OleDbConnection

    Private WithEvents BS As New BindingSource

    Private Sub frmLibraryCode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            cnn.ConnectionString = constring6
            ' Constraint checks are off while the table is cleared and filled, and are switched
            ' back on afterwards.
            ds.EnforceConstraints = False
            cnn.Open()

            Dim strsql As String = "SELECT * FROM TCode ORDER BY Field1"
            adapt = New OleDb.OleDbDataAdapter(strsql, cnn)

            ' Fill adds rows to the table that is already there, so clearing first keeps a reload
            ' after Save, Edit or Delete from stacking a second copy of the rows.
            ds.Clear()
            adapt.Fill(ds, "TCode")
            BS.DataSource = ds
            BS.DataMember = "TCode"
            ' The list is bound to BS, so a list item's index is the same as the BS position;
            ' ListBox_Click depends on this.
            ListBox.DataSource = BS
            ListBox.DisplayMember = "FIELD2"

            FILLCOMBOBOXITEMSAccess("TCode", "FIELD3", ComboBox)

            ds.EnforceConstraints = True
            adapt.Dispose()
            cnn.Close()
            RecordCount()
            SHOWBUTTON()
            ' Save is turned off after SHOWBUTTON, so only the Add handler turns it back on.
            SaveButton.Enabled = False


        Catch ex As Exception
            MessageBox.Show(ex.Message & ex.Source)
        End Try

    End Sub

    Private Sub SHOWBUTTON()

        On Error Resume Next
        ' Add and Save are both driven by the BUTTONSAVE flag.
        AddButton.Enabled = BUTTONSAVE

        SaveButton.Enabled = BUTTONSAVE

        EditButton.Enabled = BUTTONEDIT


        DeleteButton.Enabled = BUTTONDELETE

    End Sub

    ''' <summary>
    ''' Shows the next serial in Text1 as MAX(FIELD1) + 1, so a top value of 41 shows 42. On an
    ''' empty table the scalar is DBNull and the assignment to mx fails. The error is skipped, mx
    ''' stays 0, and Text1 shows 1.
    ''' </summary>
    Private Sub MAXRECORD()

        On Error Resume Next

        Dim sql As String
        Dim cmd As OleDb.OleDbCommand
        Dim mx As Integer

        sql = "SELECT MAX(FIELD1) FROM TCode"

        cmd = New OleDb.OleDbCommand

        With cmd
            .CommandType = CommandType.Text
            .Connection = cnn
            ' Closing first keeps Open from failing on a connection that is already open.
            If cnn.State = ConnectionState.Open Then cnn.Close()
            cnn.Open()
            .CommandText = sql
            mx = .ExecuteScalar
        End With
        Text1.Text = Val(mx) + 1
        cnn.Close()
    End Sub
    Private Sub AddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton.Click

        On Error Resume Next

        AddButton.Enabled = False
        EditButton.Enabled = False
        SaveButton.Enabled = True
        ButtonCancel.Enabled = True
        DeleteButton.Enabled = False
        CLEARDATA1(Me)
        ' MAXRECORD runs after CLEARDATA1(Me), so the serial it writes is the last value put in
        ' Text1.
        MAXRECORD()
        ComboBox.Focus()
    End Sub
    Dim bp As Integer
    Private Sub SaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        bp = BS.Position
        Try
            AddButton.Enabled = True
            SaveButton.Enabled = False

            EditButton.Enabled = True
            ButtonCancel.Enabled = True
            DeleteButton.Enabled = True

            cmd.Connection = cnn
            ' OleDb binds the ? markers by position, not by name, so the AddWithValue calls must
            ' stay in column order.
            cmd.CommandText = "insert into TCode (Field1,Field2,Field3,Field4,Field5) values(?,?,?,?,?)"
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@Field1", Text1.Text)
            cmd.Parameters.AddWithValue("@Field2", Text2.Text)
            cmd.Parameters.AddWithValue("@Field3", ComboBox.Text)
            cmd.Parameters.AddWithValue("@Field4", TextBox1.Text)
            cmd.Parameters.AddWithValue("@Field5", TextBox2.Text)

            If cnn.State = ConnectionState.Open Then cnn.Close()
            cnn.Open()
            cmd.ExecuteNonQuery()
            cnn.Close()
            RecordCount()
        Catch ex As OleDb.OleDbException
            MessageBox.Show(ex.Message & ex.Source)
        Finally
            cnn.Close()
        End Try

        ' The reload puts the cursor back on the first row. Jumping to the last row then shows the
        ' new record when its Field1 sorts last, as the value from MAXRECORD does.
        frmLibraryCode_Load(sender, e)
        LastButton_Click(sender, e)
    End Sub

    Dim bq As Integer
    Private Sub EditButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditButton.Click

        ' The position is saved before the reload, which resets it to 0, and is put back after it.
        bq = BS.Position
        Dim stmsg As String
        stmsg = "update TCode set FIELD1=?,FIELD2=?,FIELD3=?,FIELD4=?,FIELD5=? where FIELD1=?"
        Try
            AddButton.Enabled = True
            SaveButton.Enabled = False
            EditButton.Enabled = True
            ButtonCancel.Enabled = True
            DeleteButton.Enabled = True

            cmd.Connection = cnn
            cmd.CommandText = stmsg
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@Field1", Text1.Text)
            cmd.Parameters.AddWithValue("@Field2", Text2.Text)
            cmd.Parameters.AddWithValue("@Field3", ComboBox.Text)
            cmd.Parameters.AddWithValue("@Field4", TextBox1.Text)
            cmd.Parameters.AddWithValue("@Field5", TextBox2.Text)
            ' The WHERE key is the serial of the record on screen as it was loaded, so the row
            ' updated is the shown one even when the serial box has been changed.
            cmd.Parameters.AddWithValue("@Key", If(bq >= 0, ds.Tables("TCode").Rows(bq)("Field1"), CObj(Text1.Text)))

            If cnn.State = ConnectionState.Open Then cnn.Close()
            cnn.Open()
            cmd.ExecuteNonQuery()
            cnn.Close()
            frmLibraryCode_Load(sender, e)
            ' The saved index is restored, not the record itself. If the edit changed Field1 so
            ' that the row now sorts somewhere else, a different row appears at this index.
            BS.Position = bq
            RecordCount()
            cnn.Close()
        Catch ex As OleDb.OleDbException

            MessageBox.Show(ex.Message & ex.Source)
        Finally
            cnn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Shows a 1-based "current of total" label and sets the navigation buttons. At position 2 of 5
    ''' rows, the label reads 3 of 5 and both directions are enabled. At position 4, Next and Last
    ''' are turned off. An empty table has position -1, so the label shows 0 of 0 and all four
    ''' buttons are turned off.
    ''' </summary>
    Private Sub RecordCount()
        On Error Resume Next
        Dim bPrevEnabled As Boolean = False
        Dim intCurrentRecord As Integer
        Dim bNextEnabled As Boolean = False
        Dim intTotal As Integer = BS.Count
        intCurrentRecord = BS.Position + 1
        RecordLabel.Text = intCurrentRecord.ToString() & " من " & intTotal.ToString()
        If BS.Position > 0 Then
            bPrevEnabled = True
        End If
        If BS.Position < ds.Tables("TCode").Rows.Count - 1 Then
            bNextEnabled = True
        End If

        FirstButton.Enabled = bPrevEnabled
        PreviousButton.Enabled = bPrevEnabled
        NextButton.Enabled = bNextEnabled
        LastButton.Enabled = bNextEnabled
        ' Each navigation path ends here, so the input boxes always follow the cursor.
        DISPLAYRECORD()
    End Sub

    ''' <summary>
    ''' Reads the table row by its BS.Position index, which matches the bound item because BS has no
    ''' sort or filter of its own. When the position is -1, each line fails and is skipped, and the
    ''' boxes keep their old text.
    ''' </summary>
    Private Sub DISPLAYRECORD()
        On Error Resume Next
        With Me
            .Text1.Text = ds.Tables("TCode").Rows(BS.Position)("Field1").ToString
            .Text2.Text = ds.Tables("TCode").Rows(BS.Position)("Field2").ToString
            .ComboBox.Text = ds.Tables("TCode").Rows(BS.Position)("Field3").ToString
            .TextBox1.Text = ds.Tables("TCode").Rows(BS.Position)("Field4").ToString
            .TextBox2.Text = ds.Tables("TCode").Rows(BS.Position)("Field5").ToString
        End With
    End Sub
    '//////////////////////////////////////// Button Navigation
    Private Sub FirstButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FirstButton.Click
        On Error Resume Next
        BS.Position() = 0
        RecordCount()
    End Sub

    Private Sub PreviousButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviousButton.Click
        On Error Resume Next
        BS.Position() = BS.Position() - 1
        RecordCount()
    End Sub

    Private Sub NextButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextButton.Click
        On Error Resume Next
        BS.Position() = BS.Position() + 1
        RecordCount()
    End Sub

    Private Sub LastButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LastButton.Click
        On Error Resume Next
        BS.Position() = BS.Count() - 1
        RecordCount()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        On Error Resume Next
        AddButton.Enabled = True
        SaveButton.Enabled = False
        EditButton.Enabled = True
        ButtonCancel.Enabled = True
        DeleteButton.Enabled = True
        ' After the cancel, RecordCount writes the row at the cursor back into the boxes, which
        ' drops anything typed after Add.
        BS.CancelEdit()
        RecordCount()
    End Sub

    Private Sub DeleteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteButton.Click
        Try
            cmd.Connection = cnn
            cmd.CommandText = "delete from TCode where FIELD1=?"
            cmd.Parameters.Clear()
            ' The row deleted is the one whose FIELD1 equals the serial in Text1 at the time of
            ' the click.
            cmd.Parameters.AddWithValue("@Key", Text1.Text)
            cnn.Open()
            cmd.ExecuteNonQuery()
            MessageBox.Show(" تمت عملية الحذف", "حذف بيانات", MessageBoxButtons.OK, MessageBoxIcon.Information)
            RecordCount()
            cnn.Close()
        Catch ex As OleDb.OleDbException
            MessageBox.Show(ex.Message)
        Finally
            cnn.Close()
        End Try
        ' The reload refreshes the list and the label and moves back to the first row.
        frmLibraryCode_Load(sender, e)

    End Sub

  Private Sub frmLibraryCode_KeyUp(ByVal sender As Object, _
  ByVal e As System.Windows.Forms.KeyEventArgs) _
  Handles MyBase.KeyUp, _
  ComboBox.KeyUp, _
  Text2.KeyUp
        On Error Resume Next

        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter is turned into Tab, so the user moves to the next control by pressing
                ' Enter. Escape closes the form.
                SendKeys.SendWait("{TAB}")
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub ListBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox.Click
        On Error Resume Next
        ' Because the list is bound to BS, the clicked index can be used as the cursor position
        ' directly.
        BS.Position() = ListBox.SelectedIndex()
        RecordCount()
    End Sub

End Class
