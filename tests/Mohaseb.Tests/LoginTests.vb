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
                               seen.Hide()
                           End Sub
        t.Start()
        Click(login, "LinkLabel1_Click")
        ' Closing the main window closed the settings key; later tests need it open.
        Module1.mykey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("software \ CUSTOMS \ CUSTOMERS")
        Assert.NotNull(seen)
        Assert.EndsWith("نسخة تجريبية", seen.Text)
        Assert.True(enabled)
        Assert.True(Module1.BUTTONPRINT)
    End Sub
End Class
