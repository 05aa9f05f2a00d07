' Sets up the main window from settings read through mykey, builds a scrolling news line from the
' COMPANY table, and routes menu, context-menu, toolbar and function-key commands to other forms
' or helpers. Load calls LoadMyDatabase first. It then applies the M1 to M8 flags to the menus,
' fills the news line, and reads the settings for input language, media player, toolbar, news bar,
' extra menus and the two start windows. The greeting and agenda windows open through BeginInvoke,
' and their FormClosed handler gives the focus back here. Closing can run the backup, then
' releases the connection, tray icon and mykey and ends the whole program. Context-menu items call
' the same handlers as the matching main menu items, so both open the same forms.
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic

Imports System.Data

Imports Microsoft.Office.Interop.Access.Dao

Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Imports System.IO

Imports Microsoft.Office.Interop
Imports System.ServiceProcess
Imports System.Management
Imports System.Security.Permissions
Imports System.Net.Mail
Imports System.Web.Mail

Partial Public Class frmMAIN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' NEWSBAR binds this to the COMPANY rows it loads and walks them by moving Position, so it
    ''' stays bound to that DataSet afterwards.
    ''' </summary>
    Private WithEvents BS As New BindingSource

    Private Sub frmMAIN_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next
        ' Application.Exit (the calculator's File menu, or Mono after an unhandled exception) holds
        ' its list of forms while it closes them, and End in there waits for ever for the
        ' finalizers; so that call is refused and this window closes right after it, as the user
        ' closes it.
        If e.CloseReason = CloseReason.ApplicationExitCall Then e.Cancel = True : BeginInvoke(New MethodInvoker(AddressOf Close)) : Exit Sub
        Application.DoEvents()
        ' When BACKUP is "YES", the same backup as the menu command runs before anything is
        ' released. Any other value skips it.
        Select Case mykey.GetValue("BACKUP", "NO")
            Case "YES"
                Call MENU6_Click(sender, e)
            Case "NO"
        End Select
        SqlConnection1.Dispose()
        SqlConnection1.Dispose()
        ' Hiding the tray icon before the program ends takes it out of the notification area.
        NotifyIcon1.Visible = False
        mykey.Close()
        ' Exits the whole application, not just this form, so every other open screen closes with
        ' it. Application.Exit closes this form again, so this handler must not run twice.
        RemoveHandler Me.FormClosing, AddressOf frmMAIN_FormClosing
        Application.Exit()
        ' frmMAIN runs in frmLOGIN's ShowDialog; under Mono, Exit ends only that inner loop and the
        ' hidden login's loop would keep the process alive, so the program ends here.
        End
    End Sub

    ''' <summary>
    ''' F5 to F9 and Home reuse the menu handlers. F10, F11 and F12 pass 2, 1 and 0 to
    ''' Module1.MYSHUTDOWN. End closes this window, which through FormClosing ends the program.
    ''' </summary>
    Private Sub frmMAIN_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.F5
                Call MENU14_Click(sender, e)
            Case Keys.F6
                Call MENU15_Click(sender, e)
            Case Keys.F7
                Call MENU3_Click(sender, e)
            Case Keys.F8
                Call MNUFILESTORING_Click(sender, e)
            Case Keys.F9
                Call MENU16_Click(sender, e)
            Case Keys.F10
                Call Module1.MYSHUTDOWN(2)
            Case Keys.F11
                Call Module1.MYSHUTDOWN(1)
            Case Keys.F12
                Call Module1.MYSHUTDOWN(0)
            Case Keys.Home
                Call MNUOPENPROGRAM_Click(sender, e)
            Case Keys.End
                Me.Close()
            Case Else
                Exit Sub
        End Select
        ' Only the keys listed above are marked handled.
        e.Handled = True
    End Sub
    Private Sub frmMAIN_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        ' Runs before every other step in Load, so the later database queries such as NEWSBAR come
        ' after it.
        Call LoadMyDatabase()
        TBUTTON3.Enabled = True
        TBUTTON4.Enabled = True

        ' The M1 to M8 flags are set outside this class. MAIN4 takes M4, MMAIN5 takes M5, MAINSQL
        ' takes M6 and ToolStripMenuItem10 takes M8.
        MAIN1.Enabled = M1
        MAIN2.Enabled = M2
        MAIN3.Enabled = M3
        MAIN4.Enabled = M4
        MMAIN5.Enabled = M5
        MAINSQL.Enabled = M6
        MAIN7.Enabled = M7
        ToolStripMenuItem10.Enabled = M8

        Call SHOWMAIN5()

        Call NEWSBAR()

        Dim ff As frmDATE
        Dim ff1 As frmMoment

        ' Each GetValue supplies a default for a missing entry. A stored value other than the ones
        ' matched below selects no case and leaves those controls as designed.
        Dim nueve As String = mykey.GetValue("NEWEVENTS", "NO")
        Dim smov As String
        Dim smom As Object
        Dim sPRO As Object
        Dim sLANG As String = mykey.GetValue("LANGUAGE", "ARABIC")

        Dim s1ong As String = mykey.GetValue("SONG", "None")
        Dim plo As String = mykey.GetValue("PLAY", "NO")
        Dim voi As String = mykey.GetValue("VIEW", "NO")
        Dim MY1BAR As String = mykey.GetValue("TBAR", "NO")
        Dim MYNEWS As String = mykey.GetValue("TNEWS", "NO")
        Dim eplor As String = mykey.GetValue("eplor", "NO")
        smov = mykey.GetValue("SHOWMOVIES", "YES")
        smom = mykey.GetValue("SHOWMOMENT", "YES")
        sPRO = mykey.GetValue("SHOWPROMISED", "YES")

        ' NEWSBAR has already started Timer2, so "NO" here stops a ticker that is already running.
        ' The NEWSBAR call must stay above this block.
        Select Case nueve
            Case "YES"
                Timer2.Start()
            Case "NO"
                Timer2.Stop()
        End Select

        ' The index follows the order of the installed input languages. With only one installed,
        ' Item(1) fails and On Error Resume Next skips the change.
        Select Case sLANG
            Case "ARABIC"
                InputLanguage.CurrentInputLanguage = InputLanguage.InstalledInputLanguages.Item(1)
            Case "ENGLISH"
                InputLanguage.CurrentInputLanguage = InputLanguage.InstalledInputLanguages.Item(0)
        End Select

        ' Starts disabled. MENU17_Click is the code here that enables it.
        MENU18.Enabled = False

        Select Case voi
            Case "YES"
                AxWindowsMediaPlayer1.Visible = True
                Button1.Visible = True
            Case "NO"
                AxWindowsMediaPlayer1.Visible = False
                Button1.Visible = False
        End Select

        ' "YES" loads the SONG path into the player and starts it, and enables Timer4. "NO" clears
        ' the URL and stops playback.
        Select Case plo
            Case "YES"
                Timer4.Enabled = True
                AxWindowsMediaPlayer1.URL = s1ong
                AxWindowsMediaPlayer1.dvd.resume()
                AxWindowsMediaPlayer1.Ctlcontrols.play()
            Case "NO"
                Timer4.Enabled = False
                AxWindowsMediaPlayer1.URL = ""
                AxWindowsMediaPlayer1.dvd.resume()
                AxWindowsMediaPlayer1.Ctlcontrols.stop()
        End Select

        ' The menu bar sizes itself: where its captions take a second row, what lies below it moves
        ' down as much.
        Dim grow As Integer = Math.Max(0, MenuStrip1.Bottom - Panel1.Top)
        ' Example: if MenuStrip1.Bottom is 48 and Panel1.Top is 24, each of these four controls
        ' moves down 24. A menu on one row gives 0 through Math.Max.
        For Each c As Control In New Control() {Panel1, ToolStrip1, AxWindowsMediaPlayer1, Button1}
            c.Top += grow
        Next
        Select Case MY1BAR
            Case "YES"
                ToolStrip1.Visible = True

                MNUTOOLBARVIEW.Checked = True
            Case "NO"
                ToolStrip1.Visible = False
                MNUTOOLBARVIEW.Checked = False
        End Select

        'MNUNEWSBARVIEW
        Select Case MYNEWS
            Case "YES"
                NEWEVENTS.Visible = True
                Panel1.Visible = True
                MNUNEWSBARVIEW.Checked = True
            Case "NO"
                NEWEVENTS.Visible = False
                Panel1.Visible = False
                MNUNEWSBARVIEW.Checked = False
        End Select

        Select Case eplor
            Case "YES"
                explormnu()
            Case "NO"
                explormnuremove()
        End Select

        ' The two menu items and their separators are shown or hidden together, so no stray
        ' separator is left behind.
        Select Case smov
            Case "YES"
                mnutransaction.Visible = True
                ToolStripSeparator60.Visible = True
                MNUCERTICATE.Visible = True
                ToolStripSeparator88.Visible = True
            Case "NO"
                mnutransaction.Visible = False
                ToolStripSeparator60.Visible = False
                MNUCERTICATE.Visible = False
                ToolStripSeparator88.Visible = False
        End Select
        ' The form is always created. smom is an Object, so the comparisons with "YES" and "NO"
        ' are late-bound. A value that is neither leaves the form unshown and the balance menu as
        ' designed.
        ff1 = New frmMoment
        If smom = "YES" Then
            ' The Arabic text combines the day name, the formatted date and the figure returned by
            ' ModuleBalanceMoment.Fs5().
            ff1.Label1.Text = "البوم " & Format(Now, ("dddd")) & vbCrLf & vbCrLf & Format(Now, ("dd--MMMM--yyyy")) & vbCrLf & vbCrLf & "اهلاَ ومرحباً بكم مع برنامج" & vbCrLf & vbCrLf & "محاسبة مكاتب النقل والملاحة" & vbCrLf & vbCrLf & " رصيدك النهائى اليوم " & vbCrLf & vbCrLf & ModuleBalanceMoment.Fs5() & "ج م"
            AddHandler ff1.FormClosed, AddressOf StartWindow_FormClosed
            BeginInvoke(New MethodInvoker(AddressOf ff1.Show))
            MENU16.Visible = True
            ToolStripSeparator29.Visible = True
        ElseIf smom = "NO" Then
            ff1.Close()
            MENU16.Visible = False
            ToolStripSeparator29.Visible = False
        End If
        ff = New frmDATE
        ' And does not short-circuit, so MYVDATE runs even when SHOWPROMISED is "NO". Both must
        ' hold for the agenda to open.
        If MYVDATE() = True And sPRO = "YES" Then
            AddHandler ff.FormClosed, AddressOf StartWindow_FormClosed
            BeginInvoke(New MethodInvoker(AddressOf ff.Show))
        Else
            ff.Close()
        End If
        ' CreateDirectory does nothing when the folder already exists, so this runs on every start
        ' without error.
        IO.Directory.CreateDirectory(Application.StartupPath & "\DOCUMENTS")
    End Sub

    ' The greeting and the agenda open once this window's modal loop runs; under Mono the keyboard
    ' does not come back to this window when they close, so it takes the focus again.
    Private Sub StartWindow_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        Focus()
    End Sub

    ''' <summary>
    ''' Moves the news line one pixel to the right per tick.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        On Error Resume Next
        Application.DoEvents()
        NEWEVENTS.Left += 1
        ' The limit is the length of NEWEVENTS.ToString plus 800. With a 150-character string,
        ' Left climbs from -1000 to 950 and then jumps to -800. The equality is reached because
        ' the step is exactly 1.
        If NEWEVENTS.Left = Val(NEWEVENTS.ToString.Length) + 800 Then
            NEWEVENTS.Left = -800
        End If
    End Sub
    ''' <summary>
    ''' For each COMPANY row in CMP1 order, appends a news label followed by CMP2 to CMP6 joined
    ''' with " @ ". The text is appended to what is already there, so a second call would repeat
    ''' every row. An empty table leaves the text unchanged, but the ticker still starts.
    ''' </summary>
    Private Sub NEWSBAR()
        On Error Resume Next
        Dim DS As DataSet = New DataSet
        Dim SQLDAp As SqlDataAdapter
        Dim count As Integer
        Dim sqlcon001 As SqlConnection = New SqlConnection(constring)
        sqlcon001.Open()
        Dim Syntax As String = "SELECT * FROM COMPANY ORDER BY CMP1"
        SQLDAp = New SqlDataAdapter(Syntax, sqlcon001)
        DS.Clear()
        SQLDAp.Fill(DS, "COMPANY")
        BS.DataSource = DS
        BS.DataMember = "COMPANY"
        ' Current is read and Position then advanced, so the loop runs once per row, BS.Count
        ' times. A field that fails to concatenate has only that statement skipped.
        For count = 1 To BS.Count
            NEWEVENTS.Text = NEWEVENTS.Text + "   الاخبار  " + BS.Current("CMP2")
            NEWEVENTS.Text = NEWEVENTS.Text + " @ " + BS.Current("CMP3")
            NEWEVENTS.Text = NEWEVENTS.Text + " @ " + BS.Current("CMP4")
            NEWEVENTS.Text = NEWEVENTS.Text + " @ " + BS.Current("CMP5")
            NEWEVENTS.Text = NEWEVENTS.Text + " @ " + BS.Current("CMP6")
            BS.Position += 1
        Next
        ' Places the text off to the left so that Timer2_Tick scrolls it into view.
        NEWEVENTS.Left = -1000
        Timer2.Start()
        SQLDAp.Dispose()
        sqlcon001.Close()

    End Sub
    ''' <summary>
    ''' Each click opens another non-modal instance, so repeated clicks give several windows. MENU5
    ''' is the exception and opens modally.
    ''' </summary>
    Private Sub MENU1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU1.Click
        On Error Resume Next
        Dim frm As frmCompany
        frm = New frmCompany
        frm.Show()

    End Sub

    Private Sub MENU2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU2.Click
        On Error Resume Next
        Dim frm As frmBASICDATA
        frm = New frmBASICDATA
        frm.Show()

    End Sub

    Private Sub MENU3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU3.Click
        On Error Resume Next
        Dim frm As frmMyCosts
        frm = New frmMyCosts
        frm.Show()
    End Sub

    Private Sub MENU4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU4.Click
        On Error Resume Next
        Dim frm As frmMyMessages
        frm = New frmMyMessages
        frm.Show()
    End Sub

    Private Sub MENU5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU5.Click
        On Error Resume Next
        Dim frm As frmNewFile
        frm = New frmNewFile
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' The caption shows the backup status until backup_database returns and is then restored.
    ''' FormClosing also calls this when BACKUP is "YES".
    ''' </summary>
    Private Sub MENU6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MENU6.Click
        On Error Resume Next
        Dim formtext As String
        formtext = Text
        Text = "MOHASEB EP.....IS BACKING UP NOW"
        Call backup_database(MYDATABASE1)
        Text = formtext

    End Sub

    Private Sub MENU13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU13.Click
        On Error Resume Next
        Dim frm As frmTRANSPORT
        frm = New frmTRANSPORT
        frm.Show()
    End Sub

    Private Sub MENU14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU14.Click
        On Error Resume Next
        Dim frm As frmEGYPT
        frm = New frmEGYPT
        frm.Show()
    End Sub

    Private Sub MENU15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU15.Click
        On Error Resume Next
        Dim frm As frmDOLLAR
        frm = New frmDOLLAR
        frm.Show()
    End Sub

    Private Sub MENU16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU16.Click
        On Error Resume Next
        Dim frm As frmBALANCE
        frm = New frmBALANCE
        frm.Show()
    End Sub
    ''' <summary>
    ''' Sets every item of the context menu to FLAG together. The only call here, from MENU17,
    ''' passes False.
    ''' </summary>
    Private Sub HIDEMAIN5(ByVal FLAG As Boolean)
        On Error Resume Next
        CMENU4.Enabled = FLAG
        CMENU1.Enabled = FLAG
        CMENU7.Enabled = FLAG
        CMENU8.Enabled = FLAG
        CMENU9.Enabled = FLAG
        CMENU10.Enabled = FLAG
        CMENU11.Enabled = FLAG
        CMENU12.Enabled = FLAG
        CMENU13.Enabled = FLAG
        CMNUCASHIER.Enabled = FLAG

    End Sub
    ''' <summary>
    ''' Locks the screen down to MAIN4. All other top menus and the context items are disabled, and
    ''' MENU17 and MENU18 swap their enabled state.
    ''' </summary>
    Private Sub MENU17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU17.Click
        On Error Resume Next
        MAIN1.Enabled = False
        MAIN2.Enabled = False
        MAIN3.Enabled = False
        MAINSQL.Enabled = False
        MMAIN5.Enabled = False
        MAIN7.Enabled = False
        ToolStripMenuItem10.Enabled = False
        MENU17.Enabled = False
        MENU18.Enabled = True

        MAIN4.Enabled = True

        Call HIDEMAIN5(False)


    End Sub
    ''' <summary>
    ''' The context items follow the same flags as the main menus. CMENU4, 7, 11, 1 and 12, MENU7
    ''' and MENU10 take M2. CMENU8, 9, 10, 13 and CMNUCASHIER take M3.
    ''' </summary>
    Private Sub SHOWMAIN5()
        On Error Resume Next
        MENU7.Enabled = M2
        MENU10.Enabled = M2
        CMENU7.Enabled = M2
        CMENU4.Enabled = M2
        CMENU8.Enabled = M3
        CMENU9.Enabled = M3
        CMNUCASHIER.Enabled = M3
        CMENU10.Enabled = M3
        CMENU11.Enabled = M2
        CMENU1.Enabled = M2
        CMENU12.Enabled = M2
        CMENU13.Enabled = M3

    End Sub
    Private Sub MENU22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU22.Click
        On Error Resume Next

        Dim frm As New frmUSERS
        frm.Show()
    End Sub

    ''' <summary>
    ''' CMENU7 to CMENU12 forward to MENU13, 14, 15, 16, 3 and 4 in turn, so each opens the same
    ''' form as its menu item.
    ''' </summary>
    Private Sub CMENU7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMENU7.Click
        On Error Resume Next

        Call MENU13_Click(sender, e)
    End Sub

    Private Sub CMENU8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMENU8.Click
        On Error Resume Next

        Call MENU14_Click(sender, e)
    End Sub

    Private Sub CMENU9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMENU9.Click
        On Error Resume Next

        Call MENU15_Click(sender, e)
    End Sub

    Private Sub CMENU10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMENU10.Click
        On Error Resume Next

        Call MENU16_Click(sender, e)
    End Sub

    Private Sub CMENU11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMENU11.Click
        On Error Resume Next
        Call MENU3_Click(sender, e)
    End Sub

    Private Sub CMENU12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMENU12.Click
        On Error Resume Next
        Call MENU4_Click(sender, e)
    End Sub

    Private Sub CMENU13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMENU13.Click
        On Error Resume Next
        ' Starts calc.exe by name, so the executable must be found on the search path.
        Process.Start("calc.exe")
    End Sub

    Private Sub TBUTTON2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBUTTON2.Click
        On Error Resume Next
        ' Opens the Windows Date and Time control panel through rundll32, minimized with focus.
        Shell("rundll32.exe shell32.dll,Control_RunDLL timedate.cpl", vbMinimizedFocus)
    End Sub

    ''' <summary>
    ''' TBUTTON3 and TBUTTON4 toggle each other: the one pressed is disabled and the other enabled.
    ''' Index 1 and index 0 match Load's ARABIC and ENGLISH choices.
    ''' </summary>
    Private Sub TBUTTON3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBUTTON3.Click
        On Error Resume Next
        InputLanguage.CurrentInputLanguage = InputLanguage.InstalledInputLanguages.Item(1)
        TBUTTON3.Enabled = False
        TBUTTON4.Enabled = True

    End Sub

    Private Sub TBUTTON4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBUTTON4.Click
        On Error Resume Next
        InputLanguage.CurrentInputLanguage = InputLanguage.InstalledInputLanguages.Item(0)
        TBUTTON3.Enabled = True
        TBUTTON4.Enabled = False

    End Sub
End Class
