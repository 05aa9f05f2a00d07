Imports System.Reflection

' frmMAIN's own jobs, driven through its handlers.
Public Class MainWindowTests

    Friend Shared Sub Invoke(ByVal target As Object, ByVal name As String)
        target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, New Object() {target, EventArgs.Empty})
    End Sub

    Friend Shared Function OpenForm(Of T As Form)() As T
        For Each f As Form In Application.OpenForms
            If TypeOf f Is T Then Return CType(f, T)
        Next
        Return Nothing
    End Function

    ' Runs an action while a timer closes every message box it raises; returns their texts.
    Friend Shared Function ClosingMessageBoxes(ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                   If f.GetType().Name.Contains("MessageBox") Then
                                       ' Mono's message box keeps its text in a private field.
                                       Dim fi As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                                       If fi IsNot Nothing Then texts.Add(CStr(fi.GetValue(f)))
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

    ' Starts a timer that answers every message box with the given result; the caller stops it.
    Friend Shared Function Answering(ByVal result As DialogResult) As Timer
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                   If f.GetType.Name = "MessageBoxForm" Then f.DialogResult = result
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    ' The program's Access database, made and chosen as frmNewFileAccess does.
    Friend Shared Sub NewProgramMdb()
        Dim f As New frmNewFileAccess
        f.TextBox1.Text = IO.Path.Combine(IO.Path.GetTempPath, "mohaseb-main-" & Guid.NewGuid.ToString("N") & ".mdb")
        ClosingMessageBoxes(Sub() Invoke(f, "ButtonNCREATEDATABASEACCESS_Click"))
        Invoke(f, "ButtonSAVEDEFDATABASE_Click")
        f.Dispose()
    End Sub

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
    Public Sub OptionsAppliedUntouchedOnAFreshProfileKeepTheStartSwitches()
        Dim switches As String() = {"SHOWMOVIES", "SHOWMOMENT", "SHOWPROMISED"}
        For Each name As String In switches
            mykey.DeleteValue(name, False)
        Next
        Dim main As New frmMAIN
        Invoke(main, "MENU23_Click")
        Dim opt As frmOPTIONS = OpenForm(Of frmOPTIONS)()
        Invoke(opt, "ButtonAPPLY_Click")
        opt.Dispose()
        main.Dispose()
        For Each name As String In switches
            Assert.Equal("YES", mykey.GetValue(name, "missing"))
        Next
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
    <Fact>
    Public Sub AgendaShowsTheAppointmentsDueAndTheStartSeesThem()
        NewProgramMdb()
        Assert.False(MYVDATE())
        Dim main As New frmMAIN
        Invoke(main, "MNUNOTE_Click")
        Dim frm As frmDATE = OpenForm(Of frmDATE)()
        frm.DateTimePicker1.Value = Date.Today.AddDays(3)
        frm.TextBox1.Text = "موعد قادم"
        ClosingMessageBoxes(Sub() frm.ButtonSAVE.PerformClick())
        Assert.False(MYVDATE())
        Assert.Equal(0, frm.DataGridView1.Rows.Count)
        frm.DateTimePicker1.Value = Date.Today
        frm.TextBox1.Text = "مراجعة الجمرك"
        ClosingMessageBoxes(Sub() frm.ButtonSAVE.PerformClick())
        Assert.True(MYVDATE())
        Assert.Equal(1, frm.DataGridView1.Rows.Count)
        Assert.Equal("مراجعة الجمرك", frm.DataGridView1.Rows(0).Cells("FIELD3").Value)
        frm.Dispose()
        main.Dispose()
    End Sub

    <Fact>
    Public Sub EMailGoesThroughTheSmtpServerOfTheSettingsAndIsKept()
        NewProgramMdb()
        Dim received As String = ""
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Dim port As Integer = CType(listener.LocalEndpoint, Net.IPEndPoint).Port
        Dim server As New Threading.Thread(Sub()
                                               Using client As Net.Sockets.TcpClient = listener.AcceptTcpClient()
                                                   Dim r As New IO.StreamReader(client.GetStream)
                                                   Dim w As New IO.StreamWriter(client.GetStream) With {.AutoFlush = True, .NewLine = vbCrLf}
                                                   w.WriteLine("220 test")
                                                   Dim line As String = r.ReadLine()
                                                   While line IsNot Nothing
                                                       received &= line & vbLf
                                                       If line.StartsWith("DATA") Then
                                                           w.WriteLine("354 go")
                                                           Do
                                                               line = r.ReadLine()
                                                               received &= line & vbLf
                                                           Loop Until line = "."
                                                           w.WriteLine("250 ok")
                                                       ElseIf line.StartsWith("QUIT") Then
                                                           w.WriteLine("221 bye")
                                                           Exit While
                                                       Else
                                                           w.WriteLine("250 ok")
                                                       End If
                                                       line = r.ReadLine()
                                                   End While
                                               End Using
                                           End Sub)
        server.Start()
        Dim main As New frmMAIN
        Invoke(main, "MNUNEWEMAIL_Click_1")
        Dim frm As frmSendEMail = OpenForm(Of frmSendEMail)()
        frm.TextBox1.Text = "127.0.0.1"
        frm.TextBox2.Text = port.ToString
        frm.TextBox3.Text = "office@mohaseb.test"
        ClosingMessageBoxes(Sub() frm.ButtonSAVESETTING.PerformClick())
        frm.Dispose()
        Invoke(main, "MNUNEWEMAIL_Click_1")
        frm = OpenForm(Of frmSendEMail)()
        Assert.Equal(port.ToString, frm.TextBox2.Text)
        frm.ComboBox1.Text = "client@mohaseb.test"
        frm.TextBox5.Text = "Invoice"
        frm.TextBox6.Text = "Your invoice is ready"
        Dim texts As List(Of String) = ClosingMessageBoxes(Sub() frm.ButtonSEND.PerformClick())
        server.Join(5000)
        listener.Stop()
        Assert.Contains("تم ارسال الرسالة", texts)
        Assert.Contains("RCPT TO:<client@mohaseb.test>", received)
        Assert.Contains("Your invoice is ready", received)
        Assert.Equal(1, frm.DataGridView1.Rows.Count)
        Assert.Contains("client@mohaseb.test", frm.ComboBox1.Items.Cast(Of Object).Select(Function(x) x.ToString))
        frm.Dispose()
        main.Dispose()
    End Sub

    <Fact>
    Public Sub EncyclopaediaAndReportsKeepWhatIsSaved()
        NewProgramMdb()
        Dim learn As New frmLearnByInternet
        learn.Show()
        learn.TextBox1.Text = "الجمارك"
        learn.TextBox2.Text = "http://127.0.0.1/customs"
        learn.ButtonSAVE.PerformClick()
        learn.Dispose()
        learn = New frmLearnByInternet
        learn.Show()
        Assert.Equal("http://127.0.0.1/customs", learn.DataGridView1.Rows(0).Cells("FIELD3").Value)
        learn.Dispose()

        Dim main As New frmMAIN
        Invoke(main, "MNOACCESSPRINTREPORT_Click")
        Dim rep As frmAccessPrintReport = OpenForm(Of frmAccessPrintReport)()
        rep.TextBox1.Text = "تقرير الشهر"
        rep.TextBox2.Text = "نص التقرير"
        rep.ButtonSAVE.PerformClick()
        Assert.Equal("تقرير الشهر", rep.DataGridView1.Rows(0).Cells("FIELD2").Value)
        rep.Dispose()
        main.Dispose()
    End Sub
End Class

' The main window's jobs on the program's SQL database (SQL Server stand-in).
<Collection("SqlServer")>
Public Class MainWindowSqlTests

    Private Shared Function ProgramDatabase() As String
        Dim scripts As String = IO.Path.Combine(Application.StartupPath, "Databases")
        IO.Directory.CreateDirectory(scripts)
        For Each f As String In IO.Directory.GetFiles(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Databases"), "MOHASEB*.sql")
            IO.File.Copy(f, IO.Path.Combine(scripts, IO.Path.GetFileName(f)), True)
        Next
        Dim name As String = "MOHASEB" & Guid.NewGuid.ToString("N").Substring(0, 8)
        ExecuteSql("master", "CREATE DATABASE [" & name & "]")
        ExecutesqlFile(name, scripts & "\MOHASEB2005.sql")
        MYDATABASE1 = name
        constring = "Data Source=" & My.Computer.Name & "\SQLEXPRESS;Initial Catalog=" & name & ";Integrated Security=SSPI;persist security info=False;"
        Return name
    End Function

    <Fact>
    Public Sub LockThenLoginAgainGivesTheMenusOfTheUserWhoLogsIn()
        Dim name As String = ProgramDatabase()
        ExecuteSql(name, "INSERT INTO USERS (USR1, USR2, USR3, USR4, USR5, USR6, USR7, USR8, USR9, USR10, USR11, USR12, USR13, USR14, USR15, USR16) VALUES (2, N'sara', N'pw', N'', 1, 0, 1, 1, 1, 1, 1, 0, 1, 0, 1, 1)")
        M1 = True : M2 = True : M3 = True : M4 = True : M5 = True : M6 = True : M7 = True : M8 = True
        Dim main As New frmMAIN
        MainWindowTests.Invoke(main, "MENU17_Click")
        Assert.False(main.MAIN1.Enabled Or main.MAIN2.Enabled)
        Assert.True(main.MENU18.Enabled)

        Dim answers As New Queue(Of String)({"sara", "pw"})
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                   Dim box As TextBox = f.Controls.OfType(Of TextBox).FirstOrDefault
                                   If box Is Nothing OrElse f.GetType() IsNot GetType(Form) OrElse answers.Count = 0 Then Continue For
                                   box.Text = answers.Dequeue()
                                   CType(f.AcceptButton, Button).PerformClick()
                               Next
                           End Sub
        t.Start()
        MainWindowTests.Invoke(main, "MENU18_Click")
        t.Stop()
        Assert.Equal("sara", USERNAME)
        Assert.True(main.MAIN1.Enabled And main.MAIN3.Enabled And main.MENU17.Enabled)
        Assert.False(main.MAIN2.Enabled Or main.MMAIN5.Enabled Or main.MAIN7.Enabled Or main.MENU18.Enabled)
        Assert.False(main.CMENU1.Enabled)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub TimedBackupRunsEveryChosenMinutesWhenSwitchedOn()
        Dim name As String = ProgramDatabase()
        Dim folder As String = IO.Path.Combine(Application.StartupPath, "BACKUP")
        Dim main As New frmMAIN
        mykey.SetValue("BACKUPTIME", "NO")
        MainWindowTests.Invoke(main, "Timer3_Tick")
        mykey.SetValue("BACKUPTIME", "YES")
        mykey.SetValue("BACKUPCOMBO", "2")
        MainWindowTests.Invoke(main, "Timer3_Tick")
        Assert.False(IO.Directory.Exists(folder) AndAlso IO.Directory.GetFiles(folder, name & "_*.bak").Length > 0)
        MainWindowTests.Invoke(main, "Timer3_Tick")
        Assert.Single(IO.Directory.GetFiles(folder, name & "_*.bak"))
        mykey.SetValue("BACKUPTIME", "NO")
        main.Dispose()
    End Sub

    <Fact>
    Public Sub CompanySavedIsShownOnTheNewsBar()
        ProgramDatabase()
        Dim main As New frmMAIN
        MainWindowTests.Invoke(main, "MENU1_Click")
        Dim frm As frmCompany = MainWindowTests.OpenForm(Of frmCompany)()
        frm.TextBox1.Text = "1"
        frm.TextBox2.Text = "شركة النيل للملاحة"
        frm.TextBox3.Text = "الاسكندرية"
        frm.ButtonSAVE.PerformClick()
        Assert.Equal(1, frm.DataGridView1.Rows.Count)
        frm.Dispose()
        main.GetType().GetMethod("NEWSBAR", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(main, Nothing)
        Assert.Contains("الاخبار  شركة النيل للملاحة @ الاسكندرية", main.NEWEVENTS.Text)
        main.Dispose()
    End Sub
End Class
