Imports System.Reflection

' The login screen's trial path and the settings it saves.
Public Class LoginTests

    Private Shared Sub Invoke(ByVal target As Object, ByVal name As String)
        target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, New Object() {target, EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub LoadMyDatabaseReadsBackWhatLoginSaved()
        Dim login As New frmLOGIN
        login.COMBO1.Text = "MOHASEBTEST"
        login.Label3.Text = "/tmp/mohaseb-test.mdb"
        login.GetType().GetMethod("REGDATAIN_REGISTERY", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(login, Nothing)
        Module1.MYDATABASE1 = "" : Module1.MYDATABASE2 = "" : Module1.constring = ""
        Module1.LoadMyDatabase()
        Assert.Equal("MOHASEBTEST", Module1.MYDATABASE1)
        Assert.Equal("/tmp/mohaseb-test.mdb", Module1.MYDATABASE2)
        Assert.Contains("Initial Catalog=MOHASEBTEST;", Module1.constring)
        Assert.Equal(Module1.constring, Module1.SqlConnection1.ConnectionString)
        Assert.Equal("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=/tmp/mohaseb-test.mdb", RSSModule.constring6)
    End Sub
End Class
