' Backs up, compacts and restores a Jet .mdb database chosen by the user, and sets, changes or
' removes its database password. Button1_Click's picker puts the live database path in TextBox7.
' The backup path is kept in TextBox6, filled by the save dialog, by the restore handler's open
' dialog or by a timestamped default from the check boxes. Compaction and backup go through DAO's
' CompactDatabase, restore is a plain file copy, and the password handlers open the file named in
' TextBox8 over ADODB in exclusive mode and run ALTER DATABASE PASSWORD. Every click handler
' serves two controls.
Imports ADODB
Imports System.IO

Public Class frmBackupAccess


    ''' <summary>
    ''' Compacts the database in place in three steps. DAO writes a compacted copy to a fixed name
    ''' in the temp folder, that copy is written over the original, and then the temp copy is
    ''' removed. Any exception, including a missing source file or a database still open elsewhere,
    ''' ends in the single failure message.
    ''' </summary>
    Private Sub ButtonCOMPACT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCOMPACT.Click, ButtonXP9.Click
        Try
            ' The early Return leaves the Try block, so the cursor reset after End Try is skipped
            ' on this path.
            If Len(TextBox7.Text) = 0 Then
                MessageBox.Show("من فضلك حدد قاعدة البيانات  ", "حدد قاعدة البيانات", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                TextBox7.Focus()
                Return
            End If
            'اخذ متغير لقيمة المسار
            Dim OldPath As String
            Dim path As String

            OldPath = TextBox7.Text
            ' A fixed temp name means two compactions running at once would share one working
            ' file.
            path = IO.Path.Combine(IO.Path.GetTempPath, "myDB_BackUp.mdb")

            'check if file  exists in the destination directory
            If File.Exists(OldPath) Then
                'create db 
                Dim dbe As New DAO.DBEngine
                ' DAO CompactDatabase refuses to write over an existing target, so a working copy
                ' left by a failed run is deleted first.
                If File.Exists(path) Then File.Delete(path)
                dbe.CompactDatabase(TextBox7.Text, path)
            Else
                ' Thrown on purpose so that a missing source reaches the same failure message as a
                ' DAO error.
                Throw New FileNotFoundException(OldPath)
            End If
            ' The original is replaced only if the compacted copy was actually produced. File.Copy
            ' with overwrite True replaces the source file in place, so its path and name stay the
            ' same.
            If File.Exists(path) Then
                'Copy files to the user selected directory
                File.Copy(path, TextBox7.Text, True)
            End If
            ' The working copy is deleted so the next compaction can create it again.
            If File.Exists(path) Then
                File.Delete(path)
            End If

            ' One pass on the UI thread sets the bar from 1 to 5000. The success message and the
            ' CheckBox1 reset run only on the last iteration, when i reaches 5000.
            For i As Integer = 1 To 5000
                ProgressBar1.Visible = True
                ProgressBar1.Minimum = 1
                ProgressBar1.Maximum = 5000
                ProgressBar1.Step = 1
                ProgressBar1.Value = i
                If i = 5000 Then
                    ProgressBar1.Visible = False
                    MessageBox.Show("تمت العملية بنجاح", "ضغط قاعدة البيانات", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.DefaultDesktopOnly)
                    CheckBox1.Checked = False
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("فشل البرنامج فى عملية الضغط", "ضغط قاعدة البيانات", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
        End Try
        ' Reached after both success and failure, but not after the early Return inside the Try.
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Picks the destination for a backup and stores it in TextBox6. It requires a source database
    ''' first, so a backup path is never chosen before the database it belongs to. Cancelling the
    ''' dialog leaves TextBox6 unchanged.
    ''' </summary>
    Private Sub BUTTON2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BUTTON2.Click, ButtonXP6.Click
        Try
            If Len(TextBox7.Text) = 0 Then
                MessageBox.Show("من فضلك حدد قاعدة البيانات  ", "حدد قاعدة البيانات", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                TextBox7.Focus()
                Return
            End If

            SaveFileDialog1.Filter = "Microsoft Access Database File(*.mdb)|*.mdb|All files (*.*)|*.*" 'Filter out the file types
            With SaveFileDialog1
                .FilterIndex = 3
                .Title = "حفظ ملف"
                .InitialDirectory = "D:\Bellavan\MyDATA\ACCESS"
                ' AddExtension appends the selected filter's extension when the typed name has
                ' none.
                .AddExtension = True
                If .ShowDialog() = Windows.Forms.DialogResult.OK AndAlso Len(.FileName) > 0 Then
                    TextBox6.Text = SaveFileDialog1.FileName
                Else : Return
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message & ex.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Fills TextBox7, the path that the compact, backup and restore handlers all read. Cancel
    ''' returns without touching the current value.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, ButtonXP10.Click
        Try
            OpenFileDialog1.Filter = "Microsoft Access Database File(*.mdb)|*.mdb|All files (*.*)|*.*" 'Filter out the file types
            With OpenFileDialog1
                ' RestoreDirectory puts the process working directory back after the dialog
                ' closes, so relative paths elsewhere are not moved by browsing.
                .RestoreDirectory = True

                .FilterIndex = 1
                .Title = "اختيار قاعدة بيانات اكسس"
                .InitialDirectory = "D:\Bellavan\MyDATA\ACCESS"
                .AddExtension = True
                If .ShowDialog() = Windows.Forms.DialogResult.OK AndAlso Len(.FileName) > 0 Then
                    TextBox7.Text = OpenFileDialog1.FileName
                Else
                    Return
                End If

            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message & ex.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Makes a backup by compacting the live database straight into the file named in TextBox6. The
    ''' original is only read, never replaced. Per the rule noted in the compact handler,
    ''' CompactDatabase will not write over an existing target, so a backup name that already exists
    ''' ends in the failure message.
    ''' </summary>
    Private Sub ButtonBACKUP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBACKUP.Click, ButtonXP7.Click
        Try
            ' Both paths must be filled. The source is checked first, so with both empty the user
            ' is sent to TextBox7.
            If Len(TextBox7.Text) = 0 Then
                MessageBox.Show("من فضلك حدد قاعدة البيانات  ", "حدد قاعدة البيانات", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                TextBox7.Focus()
                Return
            ElseIf Len(TextBox6.Text) = 0 Then
                MessageBox.Show("من فضلك حدد اسم النسخة الأحتياطية  ", "حدد قاعدة البيانات", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                TextBox6.Focus()
                Return
            End If
            Dim OLDFile As String
            Dim CompactedFile As String

            OLDFile = TextBox7.Text
            CompactedFile = TextBox6.Text

            'check if file  exists in the destination directory
            If File.Exists(OLDFile) Then
                'create backup db 
                Dim dbe As New DAO.DBEngine
                ' The backup is a compacted copy, so it is usually smaller than the source and not
                ' byte-identical to it.
                dbe.CompactDatabase(OLDFile, CompactedFile)
            Else
                Throw New FileNotFoundException(OLDFile)
            End If

            For i As Integer = 1 To 5000
                ProgressBar1.Visible = True
                ProgressBar1.Minimum = 1
                ProgressBar1.Maximum = 5000
                ProgressBar1.Step = 1
                ProgressBar1.Value = i
                If i = 5000 Then
                    ProgressBar1.Visible = False
                    ' The confirmation shows the trimmed backup path, while CompactDatabase
                    ' received the untrimmed text.
                    MessageBox.Show("تم انشاء نسخه احتياطية من قاعدة البيانات الحالية فى المسار التالى  " & vbCrLf & vbCrLf & TextBox6.Text.Trim, "انشاء نسخه احتياطيه", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.DefaultDesktopOnly)
                    ' Setting Checked in code does not raise Click, so clearing the box here does
                    ' not generate a new default backup name.
                    CheckBox1.Checked = False
                End If
            Next

        Catch ex As Exception
            MessageBox.Show("فشل البرنامج فى انشاء نسخه احتياطيه", "انشاء نسخه احتياطيه", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Restores by overwriting the live database (TextBox7) with a backup file picked here
    ''' (TextBox6). The picked path replaces whatever TextBox6 held before, so a path typed earlier
    ''' or generated by the check boxes is not used.
    ''' </summary>
    Private Sub ButtonRESTORE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRESTORE.Click, ButtonXP8.Click
        Try
            If Len(TextBox7.Text) = 0 Then
                MessageBox.Show("من فضلك حدد قاعدة البيانات  ", "حدد قاعدة البيانات", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                TextBox7.Focus()
                Return
            End If

            OpenFileDialog1.Filter = "Microsoft Access Database File(*.mdb)|*.mdb|All files (*.*)|*.*" 'Filter out the file types
            With OpenFileDialog1
                .RestoreDirectory = True
                .FilterIndex = 1
                .Title = "حدد مسار النسخة الاحتياطية"
                .InitialDirectory = "D:\Bellavan\MyDATA\ACCESS"
                .AddExtension = True
                If .ShowDialog() = Windows.Forms.DialogResult.OK AndAlso Len(.FileName) > 0 Then
                    TextBox6.Text = OpenFileDialog1.FileName
                Else : Return
                End If
            End With
            If Len(TextBox6.Text) = 0 Then
                MessageBox.Show("من فضلك حدد مسار النسخة الأحتياطية  ", "حدد قاعدة البيانات", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                TextBox6.Focus()
                Return
            End If
            Dim CompactedFile As String
            Dim OLDFile As String

            ' The names are swapped relative to the backup handler: here the backup file is the
            ' copy source and the live database is the target.
            CompactedFile = TextBox7.Text
            OLDFile = TextBox6.Text

            ' The copy overwrites the target, so the database must not be open elsewhere or
            ' File.Copy throws and the failure message is shown.
            If File.Exists(OLDFile) Then
                'Copy files to the user selected directory
                File.Copy(OLDFile, CompactedFile, True)
            End If

            For i As Integer = 1 To 5000
                ProgressBar1.Visible = True
                ProgressBar1.Minimum = 1
                ProgressBar1.Maximum = 5000
                ProgressBar1.Step = 1
                ProgressBar1.Value = i
                If i = 5000 Then
                    ProgressBar1.Visible = False
                    MessageBox.Show("تمت العملية بنجاح", "استعادة البيانات", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.DefaultDesktopOnly)
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("فشل البرنامج فى استعادة البيانات", "استعادة البيانات", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Fills TextBox6 with a default backup name in a fixed folder, stamped with the current time.
    ''' </summary>
    Private Sub CheckBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.Click, CheckBox2.Click
        Try
            Dim s As String
            ' The format gives day-month-year, 12-hour hour, minute and the AM/PM designator; at
            ' 2:05 in the afternoon the name ends "-02-05-PM.mdb". Resolution is one minute, so
            ' two clicks in the same minute produce the same name, and a second backup to it fails
            ' because the target already exists.
            s = Format(Now, "dd-MM-yyyy-hh-mm-tt")
            TextBox6.Text = "D:\Bellavan\MyDATA\Access\MyBackup" & s & ".mdb"
        Catch ex As Exception
            MessageBox.Show(ex.Message & ex.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Escape closes the form. Any other key leaves through Exit Sub before Handled is set, so the
    ''' key keeps its normal processing.
    ''' </summary>
    Private Sub frmBackupAccess_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Escape
                    Me.Close()
                Case Else
                    Exit Sub
            End Select
            ' Only reached for Escape.
            e.Handled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Changes an existing password. TextBox8 is the database, TextBox10 the current password and
    ''' TextBox9 the new one, which must be at least 4 characters. Checks run in that order, and the
    ''' first empty field stops the handler with a prompt.
    ''' </summary>
    Private Sub ButtonXP1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXP1.Click, ButtonXP15.Click
        'change password
        Dim cn As New Connection
        Dim strsql As String
        If TextBox8.Text = "" Then
            MessageBox.Show("حدد قاعدو البيانات", "ملحوظة", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.DefaultDesktopOnly)
        ElseIf TextBox10.Text = "" Then
            MessageBox.Show("ادخل كلمة مرور قاعدة البيانات القديمة اولا", "ملحوظة", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.DefaultDesktopOnly)
            TextBox10.Focus()
            'اكسس اقل شىء فيها 4 خانات
        ElseIf TextBox9.Text = "" Or Len(TextBox9.Text) < 4 Then
            MessageBox.Show("اكتب كلمة المرور الجديدة على ان لا تقل عن 4 خانات", "ملحوظة", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.DefaultDesktopOnly)
            TextBox9.Focus()
        Else
            Try
                With cn
                    .ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & TextBox8.Text.Trim & " ;Jet OLEDB:Database Password=" & TextBox10.Text.Trim & ""
                    ' Jet only accepts ALTER DATABASE PASSWORD on a connection opened exclusively,
                    ' so Open fails if anyone else has the file open.
                    .Mode = ADODB.ConnectModeEnum.adModeShareExclusive
                    .Open()
                End With
                ' Jet's syntax is new password first, then old password, separated by a space. The
                ' current password here is the same one used to open the connection.
                strsql = "ALTER DATABASE PASSWORD " & TextBox9.Text.Trim & " " & TextBox10.Text.Trim
                With cn
                    .Execute(strsql)
                    cn.Close()
                End With
                ' On success the three fields are cleared so the passwords do not stay on screen.
                For i As Integer = 1 To 5000
                    ProgressBar1.Visible = True
                    ProgressBar1.Minimum = 1
                    ProgressBar1.Maximum = 5000
                    ProgressBar1.Step = 1
                    ProgressBar1.Value = i
                    If i = 5000 Then
                        ProgressBar1.Visible = False
                        MessageBox.Show("تم بنجاح تغيير كلمة مرور قاعدة البيانات", "جاح تغيير كلمة المرور", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.DefaultDesktopOnly)
                        CheckBox1.Checked = False
                    End If
                Next
                TextBox8.Text = ""
                TextBox10.Text = ""
                TextBox9.Text = ""
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' State 1 is adStateOpen, so the connection is closed only if it was opened before
                ' the failure.
                If cn.State = 1 Then cn.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Fills TextBox8, the database used by the three password handlers. This value is kept apart
    ''' from TextBox7, which the backup handlers use.
    ''' </summary>
    Private Sub ButtonXP4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXP4.Click, ButtonXP12.Click
        Try
            OpenFileDialog1.Filter = "Microsoft Access Database File(*.mdb)|*.mdb|All files (*.*)|*.*" 'Filter out the file types
            With OpenFileDialog1
                .RestoreDirectory = True
                .FilterIndex = 1
                .Title = "اختيار قاعدة بيانات اكسس"
                .InitialDirectory = "D:\Bellavan\MyDATA\ACCESS"

                .AddExtension = True
                If .ShowDialog() = Windows.Forms.DialogResult.OK AndAlso Len(.FileName) > 0 Then
                    TextBox8.Text = OpenFileDialog1.FileName
                Else
                    Return
                End If

            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message & ex.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the password, so the database opens without one afterwards. The current password is
    ''' still required, both to open the connection and as the old-password argument of the
    ''' statement.
    ''' </summary>
    Private Sub ButtonXP2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXP2.Click, ButtonXP14.Click
        'remove password
        Dim cn As New Connection
        Dim strsql As String
        If TextBox8.Text = "" Then
            MessageBox.Show("حدد قاعدو البيانات", "ملحوظة", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.DefaultDesktopOnly)
        ElseIf TextBox10.Text = "" Then
            MessageBox.Show("ادخل كلمة مرور قاعدة البيانات القديمة اولا", "ملحوظة", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.DefaultDesktopOnly)
            TextBox10.Focus()
        Else
            Try
                With cn
                    .ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & TextBox8.Text.Trim & " ;Jet OLEDB:Database Password=" & TextBox10.Text.Trim & ""
                    .Mode = ADODB.ConnectModeEnum.adModeShareExclusive
                    .Open()
                End With
                ' NULL in the new-password position tells Jet to clear the password, and the
                ' current password follows as the old one.
                strsql = "ALTER DATABASE PASSWORD NULL " & TextBox10.Text.Trim
                With cn
                    .Execute(strsql)
                    cn.Close()
                End With
                For i As Integer = 1 To 5000
                    ProgressBar1.Visible = True
                    ProgressBar1.Minimum = 1
                    ProgressBar1.Maximum = 5000
                    ProgressBar1.Step = 1
                    ProgressBar1.Value = i
                    If i = 5000 Then
                        ProgressBar1.Visible = False
                        MessageBox.Show("تم بنجاح مسح كلمة مرور قاعدة البيانات", "مسح كلمة السر", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.DefaultDesktopOnly)
                        CheckBox1.Checked = False
                    End If
                Next
                TextBox8.Text = ""
                TextBox10.Text = ""
                TextBox9.Text = ""
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                If cn.State = 1 Then cn.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Sets a password on a database that has none. TextBox10 is not validated here, so an empty
    ''' value is placed in the connection string, which is how an unprotected file is opened.
    ''' </summary>
    Private Sub ButtonXP5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXP5.Click, ButtonXP11.Click
        'new password
        Dim cn As New Connection
        Dim strsql As String
        If TextBox8.Text = "" Then
            MessageBox.Show("حدد قاعدو البيانات", "ملحوظة", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.DefaultDesktopOnly)
        ElseIf TextBox9.Text = "" Or Len(TextBox9.Text) < 4 Then
            MessageBox.Show("اكتب كلمة المرور الجديدة على ان لا تقل عن 4 خانات", "ملحوظة", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.DefaultDesktopOnly)
            TextBox9.Focus()
        Else
            Try
                With cn
                    ' The same exclusive-open rule as in the change handler applies.
                    .ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & TextBox8.Text.Trim & " ;Jet OLEDB:Database Password=" & TextBox10.Text.Trim & ""
                    .Mode = ADODB.ConnectModeEnum.adModeShareExclusive
                    .Open()
                End With
                ' Only the new password is taken from the form. Nothing from TextBox10 is added to
                ' the statement.
                strsql = "ALTER Database Password " & TextBox9.Text.Trim & "``"
                With cn
                    .Execute(strsql)
                    cn.Close()
                End With
                For i As Integer = 1 To 5000
                    ProgressBar1.Visible = True
                    ProgressBar1.Minimum = 1
                    ProgressBar1.Maximum = 5000
                    ProgressBar1.Step = 1
                    ProgressBar1.Value = i
                    If i = 5000 Then
                        ProgressBar1.Visible = False
                        MessageBox.Show("تتم بنجاح وضع كلمة سر جديدة لقاعدة البيانات", "كلمة سر جديدة", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.DefaultDesktopOnly)
                        CheckBox1.Checked = False
                    End If
                Next
                ' Clears all three fields, matching the other password handlers.
                TextBox8.Text = ""
                TextBox10.Text = ""
                TextBox9.Text = ""
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                If cn.State = 1 Then cn.Close()
            End Try
        End If
    End Sub

End Class
