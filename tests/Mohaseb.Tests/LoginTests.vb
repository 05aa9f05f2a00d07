Imports System.Reflection

' The login screen: what it saves for the next start, and the trial way in.
Public Class LoginTests

    Private Shared Sub Click(ByVal target As Object, ByVal name As String)
        target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, New Object() {target, EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub LoadMyDatabaseReadsBackWhatLoginSaved()
        Dim login As New frmLOGIN
        login.COMBO1.Text = "MOHASEBTEST"
        login.Label3.Text = "/tmp/mohaseb-test.mdb"
        login.GetType().GetMethod("REGDATAIN_REGISTERY", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(login, Nothing)
        Module1.MYDATABASE1 = "" : Module1.MYDATABASE2 = "" : Module1.constring = "" : RSSModule.constring6 = ""
        Module1.LoadMyDatabase()
        Assert.Equal("MOHASEBTEST", Module1.MYDATABASE1)
        Assert.Equal("/tmp/mohaseb-test.mdb", Module1.MYDATABASE2)
        Assert.Contains("Initial Catalog=MOHASEBTEST;", Module1.constring)
        Assert.Equal(Module1.constring, Module1.SqlConnection1.ConnectionString)
        Assert.Equal("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=/tmp/mohaseb-test.mdb", RSSModule.constring6)
    End Sub

    <Fact>
    Public Sub TrialLinkFirstRecordsTheStartThenOpensTheMainWindowWithAllMenus()
        Dim err As Exception = Nothing
        Dim th As New Threading.Thread(Sub()
                                           Try
                                               TrialBody()
                                           Catch ex As Exception
                                               err = ex
                                           End Try
                                       End Sub, 64 * 1024 * 1024)
        th.SetApartmentState(Threading.ApartmentState.STA)
        th.Start()
        th.Join()
        If err IsNot Nothing Then Throw err
    End Sub

    Private Sub TrialBody()
        Global.Mohaseb.My.MySettings.Default.Demo = False
        Module1.M1 = False : Module1.M8 = False : Module1.BUTTONPRINT = False
        Dim login As New frmLOGIN
        Click(login, "LinkLabel1_Click")
        Assert.True(Global.Mohaseb.My.MySettings.Default.Demo)
        Assert.Equal(Date.Today, Global.Mohaseb.My.MySettings.Default.MyDate)
        Assert.Empty(Application.OpenForms.OfType(Of frmMAIN)())

        Dim seen As frmMAIN = Nothing
        Dim enabled As Boolean
        Dim t As New Timer With {.Interval = 500}
        AddHandler t.Tick, Sub()
                               seen = Application.OpenForms.OfType(Of frmMAIN)().FirstOrDefault()
                               If seen Is Nothing OrElse Not seen.Visible Then Return
                               t.Stop()
                               enabled = seen.MAIN1.Enabled And seen.MAIN2.Enabled And seen.MAIN3.Enabled And seen.MAIN4.Enabled And seen.MMAIN5.Enabled And seen.MAINSQL.Enabled And seen.MAIN7.Enabled And seen.ToolStripMenuItem10.Enabled
                               RemoveHandler seen.FormClosing, CType([Delegate].CreateDelegate(GetType(FormClosingEventHandler), seen, "frmMAIN_FormClosing"), FormClosingEventHandler)
                               seen.Hide()
                           End Sub
        t.Start()
        Click(login, "LinkLabel1_Click")
        Assert.NotNull(seen)
        Assert.EndsWith("نسخة تجريبية", seen.Text)
        Assert.True(enabled)
        Assert.True(Module1.BUTTONPRINT)
    End Sub

    ' Closing the main window and the 10-day check end the program (End), so they run in a program of its own,
    ' driven on the display.
    <Fact>
    Public Sub TrialPastTenDaysEndsTheProgram()
        Dim home As String = IO.Path.Combine(IO.Path.GetTempPath(), "mohaseb-trial-" & Guid.NewGuid.ToString("N"))
        Dim first As Process = StartProgram(home)
        Dim config As String = EnterTrial(first, home)
        ' The main window's End key closes it, and that ends the whole program.
        Assert.True(ProgramEnded(first, Sub(windows)
                                     Dim main As String = windows.FirstOrDefault(Function(l) l.Contains("نسخة تجريبية"""))
                                     If main IsNot Nothing Then Shell("xdotool key --window " & main.Trim.Split(" "c)(0) & " End")
                                 End Sub))
        Assert.NotNull(config)
        IO.File.WriteAllText(config, IO.File.ReadAllText(config).Replace(Format(Date.Today, "yyyy-MM-dd"), Format(Date.Today.AddDays(-11), "yyyy-MM-dd")))

        Dim second As Process = StartProgram(home)
        ClickTrialLink(second)
        For i As Integer = 1 To 240
            If second.HasExited Then Exit For
            Shell("xdotool search --name '^OK$' key Return")
            Threading.Thread.Sleep(500)
        Next
        Dim ended As Boolean = second.HasExited
        If Not ended Then second.Kill()
        Assert.True(ended)
        Assert.DoesNotContain("نسخة تجريبية""", Shell("xwininfo -root -tree"))
    End Sub

    ' The calculator's File, Exit ends the whole program, as closing the main window does.
    <Fact>
    Public Sub CalculatorExitEndsTheProgram()
        Dim home As String = IO.Path.Combine(IO.Path.GetTempPath(), "mohaseb-calc-" & Guid.NewGuid.ToString("N"))
        Dim program As Process = StartProgram(home)
        EnterTrial(program, home)
        Assert.True(ProgramEnded(program, Sub(windows)
                                       Dim calculator As String = windows.FirstOrDefault(Function(l) l.Contains(""" calculator"""))
                                       Dim main As String = windows.FirstOrDefault(Function(l) l.Contains("نسخة تجريبية"""))
                                       If calculator IsNot Nothing Then
                                           ClickAt(calculator, 14, 10) : ClickAt(calculator, 20, 47)
                                       ElseIf main IsNot Nothing Then
                                           ' Tools, Calculator, the program's calculator.
                                           ClickAt(main, 409, 13) : ClickAt(main, 456, 99) : ClickAt(main, 801, 132)
                                       End If
                                   End Sub))
    End Sub

    ' Clicks the trial link twice: the first click records the start in user.config (returned), the second enters;
    ' then closes the greeting that a fresh profile shows over the main window.
    Private Shared Function EnterTrial(ByVal program As Process, ByVal home As String) As String
        ClickTrialLink(program)
        Dim config As String = Nothing
        For i As Integer = 1 To 240
            config = IO.Directory.GetFiles(home, "user.config", IO.SearchOption.AllDirectories).FirstOrDefault()
            If config IsNot Nothing Then Exit For
            Threading.Thread.Sleep(500)
        Next
        ClickTrialLink(program)
        Dim seen As Boolean = False
        For i As Integer = 1 To 240
            Dim greeting As String = Shell("xwininfo -root -tree").Split(New Char() {ChrW(10)}).FirstOrDefault(Function(l) l.Contains("""التنبيهات"""))
            If greeting IsNot Nothing Then
                Shell("xdotool key --window " & greeting.Trim.Split(" "c)(0) & " Escape")
                seen = True
            ElseIf seen Then
                Exit For
            End If
            Threading.Thread.Sleep(500)
        Next
        Return config
    End Function

    ' Until the program ends, hands act the window list; returns whether the program ended by itself within two
    ' minutes.
    Private Shared Function ProgramEnded(ByVal program As Process, ByVal act As Action(Of String())) As Boolean
        For i As Integer = 1 To 240
            If program.HasExited Then Exit For
            act(Shell("xwininfo -root -tree").Split(New Char() {ChrW(10)}))
            Threading.Thread.Sleep(500)
        Next
        Dim closed As Boolean = program.HasExited
        If Not closed Then program.Kill()
        program.WaitForExit()
        Return closed
    End Function

    ' Points at x, y inside the window of an xwininfo line, waits for menus to follow, and clicks.
    Private Shared Sub ClickAt(ByVal window As String, ByVal x As Integer, ByVal y As Integer)
        Dim m = Text.RegularExpressions.Regex.Match(window, "\d+x\d+\+-?\d+\+-?\d+ +\+(-?\d+)\+(-?\d+)")
        Shell("xdotool mousemove " & (CInt(m.Groups(1).Value) + x) & " " & (CInt(m.Groups(2).Value) + y) & " sleep 1 click 1 sleep 1")
    End Sub

    Private Shared Function StartProgram(ByVal home As String) As Process
        ' The program beside the tests (not xunit's shadow copy, which lacks the stand-ins).
        Dim info As New ProcessStartInfo("mono", """" & New Uri(GetType(frmLOGIN).Assembly.CodeBase).LocalPath & """")
        info.UseShellExecute = False
        info.EnvironmentVariables("HOME") = home
        Return Process.Start(info)
    End Function

    Private Shared Function Shell(ByVal command As String) As String
        Dim info As New ProcessStartInfo("bash", "-c """ & command & " 2>/dev/null""")
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        Using p As Process = Process.Start(info)
            Dim text As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return text
        End Using
    End Function

    ' Answers the start-up messages, waits until the login window is shown and stands still (it slides in), and clicks the trial link once.
    Private Shared Sub ClickTrialLink(ByVal program As Process)
        Dim last As String = ""
        For i As Integer = 1 To 120
            Shell("xdotool search --name '^OK$' key Return")
            Dim line As String = Shell("xwininfo -root -tree").Split(New Char() {ChrW(10)}).FirstOrDefault(Function(l) l.Contains("""تشغيل نسخة تجريبية"))
            If line IsNot Nothing AndAlso line = last AndAlso Shell("xwininfo -id " & line.Trim.Split(" "c)(0)).Contains("IsViewable") Then
                Dim m = Text.RegularExpressions.Regex.Match(line, "(\d+)x(\d+)\+-?\d+\+-?\d+ +\+(-?\d+)\+(-?\d+)")
                Dim x As Integer = CInt(m.Groups(3).Value) + CInt(m.Groups(1).Value) \ 2
                Dim y As Integer = CInt(m.Groups(4).Value) + CInt(m.Groups(2).Value) \ 2
                Shell("xdotool mousemove " & x & " " & y & " click 1")
                Return
            End If
            last = line
            Threading.Thread.Sleep(1000)
        Next
        Throw New TimeoutException("the login window did not appear")
    End Sub
End Class
