''' <summary>
''' Maintains the USERS table: every row, ordered by USR1, is loaded into the shared dataset ds and
''' reached through BindingSource BS. The row at BS.Position is shown in four text boxes and twelve
''' check boxes, and changes go back through parameterized SQL commands on SqlConnection1, which is
''' opened and closed around each command. Every move of BS.Position goes through RecordCount, which
''' refreshes the counter, the navigation buttons and the displayed fields. Add proposes the next
''' USR1 through MAXRECORD. Save checks USR2 for duplicates (SEARCHUSERS sets flag) and compares
''' TEXTBOX3 with TEXTBOX4, then runs UPDATERECORD and SAVERECORD, reads saveError and reloads
''' through frmUSERS_Load, which edit and delete also call when they finish.
''' </summary>
Public Class frmUSERS

    ''' <summary>
    ''' Binding source over ds's USERS table; its Position is the current record for display and
    ''' navigation, and for putting the edited record back on screen.
    ''' </summary>
    Private WithEvents BS As New BindingSource
    ''' <summary>
    ''' Set by SEARCHUSERS when TEXTBOX2's value already exists; the save handler reads it to stop
    ''' before writing.
    ''' </summary>
    Dim flag As Boolean = False
    ''' <summary>
    ''' Error text left by the last SAVERECORD call; an empty string means the insert raised
    ''' nothing.
    ''' </summary>
    Dim saveError As String = ""
    ''' <summary>
    ''' F1 to F4 run add, save, edit and cancel, PageDown steps to the previous record, PageUp steps
    ''' to the next, and Escape closes the form. Other keys leave through Exit Sub before e.Handled
    ''' is set, so their normal handling still takes place.
    ''' </summary>
    Private Sub frmUSERS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F1
                    ADDBUTTON_Click(sender, e)
                Case Keys.F2
                    SAVEBUTTON_Click(sender, e)
                Case Keys.F3
                    EDITBUTTON_Click(sender, e)
                Case Keys.F4
                    BUTTONCANCEL_Click(sender, e)
                Case Keys.PageDown
                    PREVIOUSBUTTON_Click(sender, e)
                Case Keys.PageUp
                    NEXTBUTTON_Click(sender, e)
                Case Keys.Escape
                    Me.Close()
                Case Else
                    Exit Sub
            End Select
            e.Handled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the whole USERS table at startup and again after every save, edit and delete; each
    ''' reload clears ds and rebinds BS, so the position goes back to the first row. Under On Error
    ''' Resume Next a failed open or fill is skipped without a message, and the form shows whatever
    ''' ds then holds.
    ''' </summary>
    Private Sub frmUSERS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        On Error Resume Next
        SqlConnection1.ConnectionString = constring
        ' Constraints are off while the table is cleared and filled, so rows are not checked one
        ' by one during the load; turning them back on checks the loaded data as a whole.
        ds.EnforceConstraints = False
        SqlConnection1.Open()
        Dim strSQL As String = "SELECT * FROM USERS ORDER BY USR1"
        SqlDataAdapter1 = New SqlClient.SqlDataAdapter(strSQL, SqlConnection1)
        ds.Clear()
        SqlDataAdapter1.Fill(ds, "USERS")
        BS.DataSource = ds
        BS.DataMember = "USERS"
        ds.EnforceConstraints = True
        SqlDataAdapter1.Dispose()
        SqlConnection1.Close()
        RecordCount()
        ' Save stays disabled until Add starts a new entry.
        SAVEBUTTON.Enabled = False
    End Sub
    ''' <summary>
    ''' Refreshes the counter label, the navigation buttons and the displayed fields for the current
    ''' BS.Position. Example: position 2 with 5 rows gives "3 من 5" and enables First/Previous (2
    ''' &gt; 0) and Next/Last (2 &lt; 4). With no rows the position is -1, the label reads "0 من 0"
    ''' and all four buttons are disabled.
    ''' </summary>
    Private Sub RecordCount()
        On Error Resume Next
        Dim FirstRec As Boolean = False
        Dim LastRec As Boolean = False
        Dim TotalRecord As Integer
        Dim TheRecordPosition As Integer
        TotalRecord = BS.Count
        TheRecordPosition = BS.Position + 1
        RECORDSLABEL.Text = TheRecordPosition.ToString + " من " + TotalRecord.ToString
        If BS.Position > 0 Then FirstRec = True
        ' The upper bound uses the row count of ds's table rather than BS.Count; both count the
        ' same rows because BS has no filter.
        If BS.Position < ds.Tables("USERS").Rows.Count - 1 Then LastRec = True
        FIRSTBUTTON.Enabled = FirstRec
        PREVIOUSBUTTON.Enabled = FirstRec
        NEXTBUTTON.Enabled = LastRec
        LASTBUTTON.Enabled = LastRec
        DISPLAYRECORD()
    End Sub
    ''' <summary>
    ''' Also fires when the navigation buttons change the position, so RecordCount runs twice for
    ''' those moves; the second run draws the same values again.
    ''' </summary>
    Private Sub BS_PositionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BS.PositionChanged
        On Error Resume Next
        RecordCount()
    End Sub

    ''' <summary>
    ''' Proposes the key for a new record as the highest USR1 plus one; for example, a maximum of 7
    ''' puts 8 in TEXTBOX1. On an empty table MAX returns NULL, the CInt conversion fails and is
    ''' skipped, MyMAX stays 0 and the proposed key is 1.
    ''' </summary>
    Private Sub MAXRECORD()
        On Error Resume Next
        Dim cmd As SqlClient.SqlCommand
        Dim strsql As String
        Dim MyMAX As Integer
        strsql = "SELECT MAX(USR1) FROM USERS"
        cmd = New SqlClient.SqlCommand
        With cmd
            .CommandType = CommandType.Text
            .Connection = SqlConnection1
            ' Closing first means Open never meets a connection that is already open.
            If SqlConnection1.State = ConnectionState.Open Then SqlConnection1.Close()
            SqlConnection1.Open()
            .CommandText = strsql
            MyMAX = CInt(.ExecuteScalar)
        End With
        TEXTBOX1.Text = Val(MyMAX) + 1
        SqlConnection1.Close()
    End Sub
    ''' <summary>
    ''' Inserts the form's values as a new USERS row: the first four fields as trimmed text, and the
    ''' twelve check boxes as 1 when checked and 0 when not.
    ''' </summary>
    Private Sub SAVERECORD()
        On Error Resume Next
        Dim cmd As SqlClient.SqlCommand
        Dim strsql As String
        strsql = "INSERT INTO USERS(USR1, USR2, USR3, USR4, USR5, USR6, USR7, " & _
                 "USR8, USR9, USR10, USR11, USR12, USR13, USR14, USR15, USR16) " & _
                 "VALUES     (@USR1, @USR2, @USR3, @USR4, @USR5, @USR6, @USR7, @USR8, " & _
                 "@USR9, @USR10, @USR11, @USR12, @USR13, @USR14, @USR15, @USR16)"
        cmd = New SqlClient.SqlCommand
        With cmd
            .CommandType = CommandType.Text
            .Connection = SqlConnection1
            .Parameters.Add("@USR1", SqlDbType.NVarChar).Value = TEXTBOX1.Text.Trim
            .Parameters.Add("@USR2", SqlDbType.NVarChar).Value = TEXTBOX2.Text.Trim
            .Parameters.Add("@USR3", SqlDbType.NVarChar).Value = TEXTBOX3.Text.Trim
            .Parameters.Add("@USR4", SqlDbType.NVarChar).Value = TEXTBOX4.Text.Trim
            .Parameters.Add("@USR5", SqlDbType.Int).Value = Convert.ToInt32(TEXTBOX5.Checked)
            .Parameters.Add("@USR6", SqlDbType.Int).Value = Convert.ToInt32(TEXTBOX6.Checked)
            .Parameters.Add("@USR7", SqlDbType.Int).Value = Convert.ToInt32(TEXTBOX7.Checked)
            .Parameters.Add("@USR8", SqlDbType.Int).Value = Convert.ToInt32(TEXTBOX8.Checked)
            .Parameters.Add("@USR9", SqlDbType.Int).Value = Convert.ToInt32(TEXTBOX9.Checked)
            .Parameters.Add("@USR10", SqlDbType.Int).Value = Convert.ToInt32(TEXTBOX10.Checked)
            .Parameters.Add("@USR11", SqlDbType.Int).Value = Convert.ToInt32(TEXTBOX11.Checked)
            .Parameters.Add("@USR12", SqlDbType.Int).Value = Convert.ToInt32(TEXTBOX12.Checked)
            .Parameters.Add("@USR13", SqlDbType.Int).Value = Convert.ToInt32(TEXTBOX13.Checked)
            .Parameters.Add("@USR14", SqlDbType.Int).Value = Convert.ToInt32(TEXTBOX14.Checked)
            .Parameters.Add("@USR15", SqlDbType.Int).Value = Convert.ToInt32(TEXTBOX15.Checked)
            .Parameters.Add("@USR16", SqlDbType.Int).Value = Convert.ToInt32(TEXTBOX16.Checked)
            .CommandText = strsql
        End With
        If SqlConnection1.State = ConnectionState.Open Then SqlConnection1.Close()
        SqlConnection1.Open()
        cmd.ExecuteNonQuery()
        ' If any statement above raised an error under On Error Resume Next, such as a rejected
        ' insert, its description ends up here; the save handler treats an empty string as
        ' success.
        saveError = Err.Description
        SqlConnection1.Close()
    End Sub
    ''' <summary>
    ''' Sets flag when a USERS row already has the USR2 value typed in TEXTBOX2. It then shows a
    ''' right-to-left message that the user's data is already registered and puts focus back on the
    ''' field. The value is compared untrimmed, while the insert stores it trimmed.
    ''' </summary>
    Private Sub SEARCHUSERS()
        On Error Resume Next

        Dim dscheck As DataSet
        Dim SQLStr As String
        Dim sqlda1 As SqlClient.SqlDataAdapter
        Dim scn As New SqlClient.SqlConnection(constring)

        ' Reset on every call, so a duplicate found during an earlier save does not block this
        ' one.
        flag = False
        SQLStr = "SELECT USR2  FROM USERS " & _
                 " WHERE (USERS.USR2)=@USR2"
        dscheck = New DataSet()
        sqlda1 = New SqlClient.SqlDataAdapter(SQLStr, scn)
        sqlda1.SelectCommand.Parameters.AddWithValue("@USR2", TEXTBOX2.Text)
        dscheck.Clear()
        ' Fill opens and closes scn itself, because the connection is closed at this point.
        sqlda1.Fill(dscheck, "USERS")
        If dscheck.Tables(0).Rows.Count >= 1 Then
            MessageBox.Show("تم تسجيل بيانات المستخدم سابقاً", "تكرار بيانات مستخدم", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
            TEXTBOX2.Focus()
            flag = True

            Return
        End If
        sqlda1.Dispose()
        scn.Close()
    End Sub
    ''' <summary>
    ''' Copies the row at BS.Position straight from ds into the controls. Check box values pass
    ''' through VB's string-to-Boolean conversion, which accepts "1"/"0" as well as "True"/"False".
    ''' A NULL gives an empty string, the conversion fails, and that box keeps its previous state.
    ''' At position -1 every line fails the same way, so all the controls keep their old contents.
    ''' </summary>
    Private Sub DISPLAYRECORD()
        On Error Resume Next
        With Me
            .TEXTBOX1.Text = ds.Tables("USERS").Rows(BS.Position).Item("USR1").ToString
            .TEXTBOX2.Text = ds.Tables("USERS").Rows(BS.Position).Item("USR2").ToString
            .TEXTBOX3.Text = ds.Tables("USERS").Rows(BS.Position).Item("USR3").ToString
            .TEXTBOX4.Text = ds.Tables("USERS").Rows(BS.Position).Item("USR4").ToString
            .TEXTBOX5.Checked = ds.Tables("USERS").Rows(BS.Position).Item("USR5").ToString
            .TEXTBOX6.Checked = ds.Tables("USERS").Rows(BS.Position).Item("USR6").ToString
            .TEXTBOX7.Checked = ds.Tables("USERS").Rows(BS.Position).Item("USR7").ToString
            .TEXTBOX8.Checked = ds.Tables("USERS").Rows(BS.Position).Item("USR8").ToString
            .TEXTBOX9.Checked = ds.Tables("USERS").Rows(BS.Position).Item("USR9").ToString
            .TEXTBOX10.Checked = ds.Tables("USERS").Rows(BS.Position).Item("USR10").ToString
            .TEXTBOX11.Checked = ds.Tables("USERS").Rows(BS.Position).Item("USR11").ToString
            .TEXTBOX12.Checked = ds.Tables("USERS").Rows(BS.Position).Item("USR12").ToString
            .TEXTBOX13.Checked = ds.Tables("USERS").Rows(BS.Position).Item("USR13").ToString
            .TEXTBOX14.Checked = ds.Tables("USERS").Rows(BS.Position).Item("USR14").ToString
            .TEXTBOX15.Checked = ds.Tables("USERS").Rows(BS.Position).Item("USR15").ToString
            .TEXTBOX16.Checked = ds.Tables("USERS").Rows(BS.Position).Item("USR16").ToString
        End With
    End Sub
    ''' <summary>
    ''' Overwrites USR2 to USR16 in the row whose USR1 matches TEXTBOX1, with the same value
    ''' conversions as SAVERECORD. For a key not yet in the table the update matches no rows and
    ''' raises no error, which lets save run it ahead of the insert. Any failure is shown at once in
    ''' a message box.
    ''' </summary>
    Private Sub UPDATERECORD()
        On Error Resume Next
        Dim cmd As SqlClient.SqlCommand
        Dim strsql As String
        strsql = " Update USERS SET  USR2 = @USR2, USR3 = @USR3, USR4 = @USR4, USR5 = @USR5, " & _
                    "USR6 = @USR6, USR7 = @USR7, USR8 = @USR8, USR9 = @USR9, USR10 = @USR10, " & _
                    "USR11 = @USR11, USR12 = @USR12, " & _
                    "USR13 = @USR13, USR14 = @USR14, USR15 = @USR15, USR16 = @USR16 WHERE USR1 = @USR1"
        cmd = New SqlClient.SqlCommand
        cmd.CommandType = CommandType.Text
        cmd.Connection = SqlConnection1
        With cmd
            .CommandType = CommandType.Text
            .Connection = SqlConnection1
            .Parameters.Add("@USR1", SqlDbType.NVarChar).Value = TEXTBOX1.Text.Trim
            .Parameters.Add("@USR2", SqlDbType.NVarChar).Value = TEXTBOX2.Text.Trim
            .Parameters.Add("@USR3", SqlDbType.NVarChar).Value = TEXTBOX3.Text.Trim
            .Parameters.Add("@USR4", SqlDbType.NVarChar).Value = TEXTBOX4.Text.Trim
            .Parameters.Add("@USR5", SqlDbType.Int).Value = Convert.ToInt32(TEXTBOX5.Checked)
            .Parameters.Add("@USR6", SqlDbType.Int).Value = Convert.ToInt32(TEXTBOX6.Checked)
            .Parameters.Add("@USR7", SqlDbType.Int).Value = Convert.ToInt32(TEXTBOX7.Checked)
            .Parameters.Add("@USR8", SqlDbType.Int).Value = Convert.ToInt32(TEXTBOX8.Checked)
            .Parameters.Add("@USR9", SqlDbType.Int).Value = Convert.ToInt32(TEXTBOX9.Checked)
            .Parameters.Add("@USR10", SqlDbType.Int).Value = Convert.ToInt32(TEXTBOX10.Checked)
            .Parameters.Add("@USR11", SqlDbType.Int).Value = Convert.ToInt32(TEXTBOX11.Checked)
            .Parameters.Add("@USR12", SqlDbType.Int).Value = Convert.ToInt32(TEXTBOX12.Checked)
            .Parameters.Add("@USR13", SqlDbType.Int).Value = Convert.ToInt32(TEXTBOX13.Checked)
            .Parameters.Add("@USR14", SqlDbType.Int).Value = Convert.ToInt32(TEXTBOX14.Checked)
            .Parameters.Add("@USR15", SqlDbType.Int).Value = Convert.ToInt32(TEXTBOX15.Checked)
            .Parameters.Add("@USR16", SqlDbType.Int).Value = Convert.ToInt32(TEXTBOX16.Checked)
            .CommandText = strsql
        End With
        cmd.CommandText = strsql
        If SqlConnection1.State = ConnectionState.Open Then SqlConnection1.Close()
        SqlConnection1.Open()
        cmd.ExecuteNonQuery()
        If Err.Number <> 0 Then MessageBox.Show(Err.Description)
        SqlConnection1.Close()
    End Sub
    ''' <summary>
    ''' Releases the shared connection when the form closes.
    ''' </summary>
    Private Sub frmUsers_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        On Error Resume Next
        SqlConnection1.Dispose()
    End Sub
    Private Sub FIRSTBUTTON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FIRSTBUTTON.Click
        On Error Resume Next
        ' Each navigation button sets the position and redraws; a move past either end is held
        ' inside the row range by the binding source.
        BS.Position = 0
        RecordCount()
    End Sub
    Private Sub PREVIOUSBUTTON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PREVIOUSBUTTON.Click
        On Error Resume Next
        BS.Position = BS.Position - 1
        RecordCount()
    End Sub
    Private Sub NEXTBUTTON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NEXTBUTTON.Click
        On Error Resume Next
        BS.Position = BS.Position + 1
        RecordCount()
    End Sub
    Private Sub LASTBUTTON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LASTBUTTON.Click
        On Error Resume Next
        BS.Position = BS.Count - 1
        RecordCount()
    End Sub
    ''' <summary>
    ''' Starts a new entry: only Save and Cancel remain usable, CLEARDATA empties GroupBox1's inputs
    ''' and TEXTBOX1 receives the proposed key.
    ''' </summary>
    Private Sub ADDBUTTON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADDBUTTON.Click
        On Error Resume Next
        ADDBUTTON.Enabled = False
        SAVEBUTTON.Enabled = True
        EDITBUTTON.Enabled = False
        BUTTONCANCEL.Enabled = True
        DELETEBUTTON.Enabled = False
        CLEARDATA(Me, GroupBox1)
        MAXRECORD()
        TEXTBOX2.Focus()
    End Sub
    ''' <summary>
    ''' A duplicate USR2 (flag from SEARCHUSERS) or a difference between TEXTBOX3 and TEXTBOX4
    ''' re-enables Save and stops. Otherwise UPDATERECORD runs and then SAVERECORD, so an existing
    ''' key is updated and a new key is inserted. saveError decides whether the reload follows.
    ''' </summary>
    Private Sub SAVEBUTTON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SAVEBUTTON.Click
        Try
            ADDBUTTON.Enabled = True
            SAVEBUTTON.Enabled = False
            EDITBUTTON.Enabled = True
            BUTTONCANCEL.Enabled = True
            DELETEBUTTON.Enabled = True
            ' cb keeps the row count from before the save; after the reload it places the
            ' position.
            cb = BS.Count
            SEARCHUSERS()
            If flag = True Then
                SAVEBUTTON.Enabled = True
                Return
            End If
            If TEXTBOX3.Text <> TEXTBOX4.Text Then
                MessageBox.Show("من فضلك تأكد من صحة كلمة المرور", "حفظ سجل", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
                TEXTBOX4.Focus()
                SAVEBUTTON.Enabled = True
                Return
            Else
                UPDATERECORD()
                SAVERECORD()
                If saveError <> "" Then
                    MessageBox.Show(saveError)
                    SAVEBUTTON.Enabled = True
                    Return
                End If
                frmUSERS_Load(sender, e)
                RecordCount()
                ' Example: 5 rows before the save gives cb = 5. After the reload there are 6 rows
                ' with indexes 0 to 5, so position 6 is held to 5, the last row, which is where a
                ' new highest USR1 sorts.
                BS.Position = cb + 1
            End If
        Catch ex As Exception
            ' An exception anywhere in the block above falls back to running the update and the
            ' insert without the duplicate and password checks.
            UPDATERECORD()
            SAVERECORD()
        End Try
    End Sub
    ''' <summary>
    ''' Writes the current values back with the same update-then-insert pair that save uses, but
    ''' without the duplicate USR2 check and without reading saveError. cc keeps the position
    ''' because the reload sends BS back to the first row; restoring it keeps the edited record on
    ''' screen.
    ''' </summary>
    Private Sub EDITBUTTON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EDITBUTTON.Click
        Try
            ADDBUTTON.Enabled = True
            SAVEBUTTON.Enabled = False
            EDITBUTTON.Enabled = True
            BUTTONCANCEL.Enabled = True
            DELETEBUTTON.Enabled = True
            cc = BS.Position
            If TEXTBOX3.Text <> TEXTBOX4.Text Then
                MessageBox.Show("من فضلك تأكد من صحة كلمة المرور", "حفظ سجل", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
                TEXTBOX4.Focus()
            Else
                UPDATERECORD()
                SAVERECORD()
                frmUSERS_Load(sender, e)
            End If
            BS.Position = cc
            RecordCount()
        Catch ex As Exception
            UPDATERECORD()
            SAVERECORD()
        End Try
    End Sub
    ''' <summary>
    ''' Restores the normal button set, then redraws the current row from ds through RecordCount,
    ''' which replaces anything typed into the fields.
    ''' </summary>
    Private Sub BUTTONCANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BUTTONCANCEL.Click
        On Error Resume Next
        ADDBUTTON.Enabled = True
        SAVEBUTTON.Enabled = False
        EDITBUTTON.Enabled = True
        BUTTONCANCEL.Enabled = True
        DELETEBUTTON.Enabled = True
        BS.CancelEdit()
        RecordCount()
    End Sub
    Private Sub DELETEBUTTON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DELETEBUTTON.Click
        ' Passes the table name, the key column, the key text box and BS to MYDELETERECORD, then
        ' clears the inputs and reloads so the counter and navigation match the remaining rows.
        MYDELETERECORD("USERS", "USR1", TEXTBOX1, BS, True)
        CLEARDATA(Me, GroupBox1)
        frmUSERS_Load(sender, e)
    End Sub
    Private Sub TEXTBOX2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TEXTBOX2.KeyDown
        ' Enter in TEXTBOX2 becomes a Tab keystroke, so focus moves on to the next control.
        Select Case e.KeyCode
            Case Keys.Enter
                SendKeys.SendWait("{TAB}")
        End Select
    End Sub
    '________________________________________________________________________________
    'Select All 
    Private Sub ButtonSELALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSELALL.Click
        On Error Resume Next
        ' The caption holds the toggle state: while it reads "select all", every check box in
        ' GroupBox1 is ticked and the caption changes to "cancel selection"; the other branch
        ' clears them and changes the caption back.
        If ButtonSELALL.Text = "تحديد الكل" Then
            If GroupBox1 Is Nothing Then Exit Sub
            Dim control As CheckBox
            For Each control In GroupBox1.Controls
                If TypeOf control Is CheckBox Then
                    CType(control, CheckBox).Checked = True
                End If
            Next
            ButtonSELALL.Text = "الغاء التحديد"
        Else
            If GroupBox1 Is Nothing Then Exit Sub
            Dim control As CheckBox
            For Each control In GroupBox1.Controls
                If TypeOf control Is CheckBox Then
                    CType(control, CheckBox).Checked = False
                End If
            Next
            ButtonSELALL.Text = "تحديد الكل"
        End If
    End Sub
    ''' <summary>
    ''' cb and cc carry the record count from before a save and the position from before an edit
    ''' across that handler's reload.
    ''' </summary>
    Private cb, cc As Integer
End Class
