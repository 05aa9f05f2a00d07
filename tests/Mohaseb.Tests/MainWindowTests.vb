Imports System.Reflection

' frmMAIN's own jobs, driven through its handlers.
Public Class MainWindowTests

    Private Shared Sub Invoke(ByVal target As Object, ByVal name As String)
        target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, New Object() {target, EventArgs.Empty})
    End Sub

    Private Shared Function OpenForm(Of T As Form)() As T
        For Each f As Form In Application.OpenForms
            If TypeOf f Is T Then Return CType(f, T)
        Next
        Return Nothing
    End Function

    ' Runs an action while a timer closes every message box it raises; returns their texts.
    Private Shared Function ClosingMessageBoxes(ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                   If f.GetType().Name.Contains("MessageBox") Then
                                       For Each c As Control In f.Controls
                                           If c.Text <> "" Then texts.Add(c.Text)
                                       Next
                                       texts.Add(f.Text)
                                       f.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Stop()
        End Try
        Return texts
    End Function

    ' A main window shown and loaded, to be hidden and disposed (never closed) by the caller.
    Private Shared Function ShownMain() As frmMAIN
        mykey.SetValue("SHOWMOMENT", "NO")
        mykey.SetValue("SHOWPROMISED", "NO")
        Dim main As New frmMAIN
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    Private Shared Sub Drop(ByVal main As frmMAIN)
        main.Hide()
        main.Dispose()
    End Sub

    <Fact>
    Public Sub OptionsAppliedAreReadByANewMainWindow()
        Dim main As New frmMAIN
        Invoke(main, "MENU23_Click")
        Dim opt As frmOPTIONS = OpenForm(Of frmOPTIONS)()
        Assert.NotNull(opt)
        opt.ComboBox9.Text = "YES"
        opt.ComboBox10.Text = "YES"
        opt.ComboBox8.Text = "YES"
        opt.ComboBox12.Text = "NO"
        opt.ComboBox13.Text = "NO"
        opt.ComboBox14.Text = "NO"
        Invoke(opt, "ButtonAPPLY_Click")
        Assert.False(opt.Visible)
        opt.Dispose()
        main.Dispose()

        Dim again As frmMAIN = ShownMain()
        Assert.True(again.ToolStrip1.Visible And again.MNUTOOLBARVIEW.Checked)
        Assert.True(again.Panel1.Visible And again.MNUNEWSBARVIEW.Checked)
        Assert.True(again.AxWindowsMediaPlayer1.Visible And again.Button1.Visible)
        Assert.False(again.mnutransaction.Visible Or again.MNUCERTICATE.Visible)
        Drop(again)
    End Sub
    <Fact>
    Public Sub ToolbarAndNewsBarTogglesPersist()
        mykey.SetValue("TBAR", "NO")
        mykey.SetValue("TNEWS", "NO")
        Dim main As frmMAIN = ShownMain()
        Assert.False(main.ToolStrip1.Visible Or main.Panel1.Visible)
        Invoke(main, "MNUTOOLBARVIEW_Click")
        main.TBUTTON5.PerformClick()
        Assert.True(main.ToolStrip1.Visible And main.MNUTOOLBARVIEW.Checked And main.Panel1.Visible And main.MNUNEWSBARVIEW.Checked)
        Assert.Equal("YES", mykey.GetValue("TBAR"))
        Assert.Equal("YES", mykey.GetValue("TNEWS"))
        Drop(main)
        Dim again As frmMAIN = ShownMain()
        Assert.True(again.ToolStrip1.Visible And again.Panel1.Visible)
        Invoke(again, "MNUNEWSBARVIEW_Click")
        Assert.False(again.Panel1.Visible Or again.MNUNEWSBARVIEW.Checked)
        Assert.Equal("NO", mykey.GetValue("TNEWS"))
        Drop(again)
    End Sub

    <Fact>
    Public Sub LockThenLoginAgainGivesTheMenusOfTheUserWhoLogsIn()
        M1 = True : M2 = False : M3 = False : M4 = True : M5 = False : M6 = True : M7 = False : M8 = False
        Dim main As frmMAIN = ShownMain()
        Assert.False(main.MAIN2.Enabled)
        Invoke(main, "MENU17_Click")
        Assert.False(main.MAIN1.Enabled)
        Assert.True(main.MENU18.Enabled)
        ClosingMessageBoxes(Sub() Invoke(main, "MENU18_Click"))
        Assert.True(main.IsDisposed)
        mykey.SetValue("PROBE", "1")
        Dim login As frmLOGIN = OpenForm(Of frmLOGIN)()
        Assert.True(login.Visible)

        ' The trial user logs in (the second click of the trial link, within its 10 days).
        Global.Mohaseb.My.MySettings.Default.Demo = True
        Global.Mohaseb.My.MySettings.Default.MyDate = Now.Date
        Dim seen As frmMAIN = Nothing
        Dim menus As Boolean() = Nothing
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               seen = OpenForm(Of frmMAIN)()
                               If seen Is Nothing OrElse Not seen.Visible Then Exit Sub
                               t.Stop()
                               menus = {seen.MAIN1.Enabled, seen.MAIN2.Enabled, seen.MAIN7.Enabled, seen.MENU17.Enabled, seen.MENU18.Enabled}
                               seen.Dispose()
                           End Sub
        t.Start()
        Invoke(login, "LinkLabel1_Click")
        Assert.Equal(New Boolean() {True, True, True, True, False}, menus)
        mykey.SetValue("TBAR", "NO")
        login.Dispose()
    End Sub

    <Fact>
    Public Sub StatusBarShowsTimeDatesAndUser()
        USERNAME = "ahmed"
        Dim main As New frmMAIN
        Invoke(main, "Timer1_Tick")
        Dim h As New Globalization.HijriCalendar
        Assert.Equal(Format(Now, "dd-MM-yyyy"), main.TSL5.Text)
        Assert.Equal(h.GetYear(Now).ToString, main.TSL6.Text.Split("-"c)(2))
        Assert.Equal("ahmed", main.TSL7.Text)
        Assert.Equal(2, main.TSL1.Text.Length)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub ThePlayingSongStartsAgainWhenItEnds()
        mykey.SetValue("PLAY", "YES")
        mykey.SetValue("SONG", "/tmp/song.mp3")
        Dim main As frmMAIN = ShownMain()
        mykey.SetValue("PLAY", "NO")
        Assert.True(main.Timer4.Enabled)
        main.AxWindowsMediaPlayer1.Ctlcontrols.stop()
        Invoke(main, "Timer4_Tick")
        Assert.Equal(3, main.AxWindowsMediaPlayer1.playState)
        Drop(main)
    End Sub

    <Fact>
    Public Sub DownloadSavesTheFileAtTheAddress()
        Dim listener As New Net.HttpListener
        listener.Prefixes.Add("http://127.0.0.1:18437/")
        listener.Start()
        Dim server As New Threading.Thread(Sub()
                                               Dim ctx As Net.HttpListenerContext = listener.GetContext()
                                               Dim body As Byte() = Text.Encoding.UTF8.GetBytes("محتوى الملف")
                                               ctx.Response.OutputStream.Write(body, 0, body.Length)
                                               ctx.Response.Close()
                                           End Sub)
        server.Start()
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath, "mohaseb-download.txt")
        IO.File.Delete(file)
        Dim main As New frmMAIN
        Invoke(main, "MNUDOWNLOAD_Click")
        Dim frm As frmDownload = OpenForm(Of frmDownload)()
        frm.TextBox1.Text = "http://127.0.0.1:18437/a.txt"
        frm.TextBox2.Text = file
        Dim texts As List(Of String) = ClosingMessageBoxes(Sub() frm.ButtonDOWNLOAD.PerformClick())
        listener.Stop()
        Assert.Equal("محتوى الملف", IO.File.ReadAllText(file))
        Assert.Contains("تم تحميل الملف", texts)
        frm.Dispose()
        main.Dispose()
    End Sub
End Class
