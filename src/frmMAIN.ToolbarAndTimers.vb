Partial Public Class frmMAIN
    Inherits System.Windows.Forms.Form

    ' Minutes counted by Timer3 since the last timed backup.
    Private BackupMinutes As Integer

    Private Sub MENU23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU23.Click
        On Error Resume Next
        Dim frm As New frmOPTIONS
        frm.Show()
    End Sub

    Private Sub MNUTOOLBARVIEW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUTOOLBARVIEW.Click
        On Error Resume Next
        ToolStrip1.Visible = Not ToolStrip1.Visible
        MNUTOOLBARVIEW.Checked = ToolStrip1.Visible
        mykey.SetValue("TBAR", IIf(ToolStrip1.Visible, "YES", "NO"))
    End Sub

    Private Sub MNUNEWSBARVIEW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUNEWSBARVIEW.Click, TBUTTON5.Click
        On Error Resume Next
        Panel1.Visible = Not Panel1.Visible
        NEWEVENTS.Visible = Panel1.Visible
        MNUNEWSBARVIEW.Checked = Panel1.Visible
        mykey.SetValue("TNEWS", IIf(Panel1.Visible, "YES", "NO"))
    End Sub

    Private Sub TBUTTON9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBUTTON9.Click
        On Error Resume Next
        AxWindowsMediaPlayer1.Visible = Not AxWindowsMediaPlayer1.Visible
        Button1.Visible = AxWindowsMediaPlayer1.Visible
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error Resume Next
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Mpeg Files (*.mp2;*.mp3;*.mp4;*.mpeg;*.mpg;*.dat)|*.mp2;*.mp3;*.mp4;*.mpeg;*.mpg;*.dat|Wave Files (*.wav)| *.wav|Windows Media(*.avi;*.asf;*.wmv;*.wma)|*.avi;*.asf;*.wmv;*.wma|All Files(*.*)|*.*"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            AxWindowsMediaPlayer1.URL = OpenFileDialog1.FileName
            AxWindowsMediaPlayer1.Ctlcontrols.play()
        End If
    End Sub

    ' Keeps the song of the options playing: when it ends it starts again.
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        On Error Resume Next
        If AxWindowsMediaPlayer1.URL <> "" And AxWindowsMediaPlayer1.playState = 1 Then
            AxWindowsMediaPlayer1.Ctlcontrols.play()
        End If
    End Sub

    Private Sub TBUTTON6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBUTTON6.Click
        On Error Resume Next
        Call Module1.MYSHUTDOWN(1)
    End Sub

    Private Sub TBUTTON7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBUTTON7.Click
        On Error Resume Next
        Call Module1.MYSHUTDOWN(2)
    End Sub

    Private Sub TBUTTON8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBUTTON8.Click
        On Error Resume Next
        Call Module1.MYSHUTDOWN(0)
    End Sub

    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        On Error Resume Next
        Process.Start("calc.exe")
    End Sub

    Private Sub MNUEXITPROGRAM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUEXITPROGRAM.Click, mnuexit.Click
        On Error Resume Next
        Me.Close()
    End Sub

    ''' <summary>
    ''' Brings the main window back from the task bar (tray menu "فتح البرنامج", Home key).
    ''' </summary>
    Private Sub MNUOPENPROGRAM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUOPENPROGRAM.Click
        On Error Resume Next
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        Me.Activate()
    End Sub

    ''' <summary>
    ''' The file archive screen is not part of this code; F8 comes here as the menu does.
    ''' </summary>
    Private Sub MNUFILESTORING_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUFILESTORING.Click
    End Sub

    ''' <summary>
    ''' The way back after MENU17: a user logs in again (name and password as on the login screen)
    ''' and the menus follow his permissions, as frmLOGIN reads them and Load applies them.
    ''' </summary>
    Private Sub MENU18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU18.Click
        On Error Resume Next
        Dim user As String = Trim(InputBox("اسم المستخدم", MENU18.Text))
        Dim pass As String = Trim(InputBox("كلمة السر", MENU18.Text))
        ds.Clear()
        SqlConnection1.ConnectionString = constring
        SqlDataAdapter1 = New SqlClient.SqlDataAdapter("select * from USERS where USR2=@USR2 and USR3=@USR3", SqlConnection1)
        SqlDataAdapter1.SelectCommand.Parameters.AddWithValue("@USR2", user)
        SqlDataAdapter1.SelectCommand.Parameters.AddWithValue("@USR3", pass)
        SqlDataAdapter1.Fill(ds, "USERS")
        SqlDataAdapter1.Dispose()
        If ds.Tables("USERS").Rows.Count = 0 Then
            MessageBox.Show("تأكد من ادخال كلمة السر أو اسم المستخدم بشكل صحيح", "كلمة السر", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
            Exit Sub
        End If
        USERNAME = user
        PASSWORD = pass
        With ds.Tables("USERS").Rows(0)
            M1 = CType(.Item("USR5"), Boolean)
            M2 = CType(.Item("USR6"), Boolean)
            M3 = CType(.Item("USR7"), Boolean)
            M4 = CType(.Item("USR11"), Boolean)
            M5 = CType(.Item("USR12"), Boolean)
            M7 = CType(.Item("USR14"), Boolean)
            M6 = True
            M8 = CType(.Item("USR15"), Boolean)
            BUTTONSAVE = CType(.Item("USR8"), Boolean)
            BUTTONEDIT = CType(.Item("USR9"), Boolean)
            BUTTONDELETE = CType(.Item("USR10"), Boolean)
            BUTTONPRINT = CType(.Item("USR16"), Boolean)
        End With
        MAIN1.Enabled = M1
        MAIN2.Enabled = M2
        MAIN3.Enabled = M3
        MAIN4.Enabled = M4
        MMAIN5.Enabled = M5
        MAINSQL.Enabled = M6
        MAIN7.Enabled = M7
        ToolStripMenuItem10.Enabled = M8
        Call SHOWMAIN5()
        MENU17.Enabled = True
        MENU18.Enabled = False
    End Sub

    ''' <summary>
    ''' Status bar: hour, minute, second, day, date, Hijri date and the user.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        On Error Resume Next
        If HCal Is Nothing Then HCal = New System.Globalization.HijriCalendar
        TSL1.Text = Format(Now, "HH")
        TSL2.Text = Format(Now, "mm")
        TSL3.Text = Format(Now, "ss")
        TSL4.Text = Format(Now, "dddd")
        TSL5.Text = Format(Now, "dd-MM-yyyy")
        TSL6.Text = HCal.GetDayOfMonth(Now) & "-" & HCal.GetMonth(Now) & "-" & HCal.GetYear(Now)
        TSL7.Text = USERNAME
    End Sub

    ''' <summary>
    ''' Timed backup: with BACKUPTIME = "YES" the database is backed up every BACKUPCOMBO minutes
    ''' (Timer3 ticks once a minute).
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        On Error Resume Next
        If mykey.GetValue("BACKUPTIME", "NO") <> "YES" Then Exit Sub
        BackupMinutes += 1
        If BackupMinutes >= Val(mykey.GetValue("BACKUPCOMBO", "0")) Then
            BackupMinutes = 0
            Call MENU6_Click(sender, e)
        End If
    End Sub

    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        On Error Resume Next
        MessageBox.Show(Module1.MydateWord(Date.Now), ToolStripMenuItem8.Text, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading)
    End Sub

    Private Sub MNUNOTE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUNOTE.Click
        On Error Resume Next
        Dim frm As New frmDATE
        frm.Show()
    End Sub
End Class
