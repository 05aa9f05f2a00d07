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
End Class
