Imports System.IO
Imports System.Reflection

' The Access (.mdb) jobs: program database, code library, backup/restore/password, RSS sources.
Public Class AccessTests

    Private Shared Sub Invoke(ByVal target As Object, ByVal name As String)
        target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, New Object() {target, EventArgs.Empty})
    End Sub

    ' Closes every message box (and file dialog) that opens while the timer runs; keeps their captions.
    Private Shared Function CloseBoxes(ByVal seen As List(Of String)) As Timer
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                   If f.GetType.FullName.Contains("MessageBox") OrElse f.GetType.FullName.Contains("FileDialog") Then
                                       seen.Add(f.Text)
                                       f.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    Private Shared Function TempMdb() As String
        Dim p As String = Path.Combine(Path.GetTempPath, "mohaseb-access-" & Guid.NewGuid.ToString("N") & ".mdb")
        Return p
    End Function

    ' Creates the program's .mdb through frmNewFileAccess, as its create button does.
    Private Shared Function NewProgramMdb(ByVal seen As List(Of String)) As frmNewFileAccess
        Dim f As New frmNewFileAccess
        f.Show()
        f.TextBox1.Text = TempMdb()
        Dim t = CloseBoxes(seen)
        Invoke(f, "ButtonNCREATEDATABASEACCESS_Click")
        t.Stop()
        Return f
    End Function

    <Fact>
    Public Sub NewFileAccessCreatesTheEightTables()
        Dim seen As New List(Of String)
        Dim f = NewProgramMdb(seen)
        Dim names = f.List1.Items.Cast(Of DataRowView).Select(Function(r) CStr(r("TABLE_NAME"))).OrderBy(Function(n) n).ToArray
        Assert.Equal(New String() {"TCode", "TLearnByInternet", "TNewMail", "TNote", "TReport", "TRSSDatabase", "TSendEMail", "TSettingEmail"}.OrderBy(Function(n) n).ToArray, names)
        Assert.Equal(New String() {"انشاء قاعدة بيانات جديد"}, seen.ToArray)
        f.Close()
    End Sub

    <Fact>
    Public Sub PasswordSetInBackupAccessIsNeededToOpenTheFile()
        Dim seen As New List(Of String)
        Dim file As String = NewProgramMdb(seen).TextBox1.Text
        Dim b As New frmBackupAccess
        b.Show()
        b.TextBox8.Text = file
        b.TextBox9.Text = "sesame"
        Dim t = CloseBoxes(seen)
        Invoke(b, "ButtonXP5_Click")
        t.Stop()
        Assert.Equal("", b.TextBox8.Text)
        ' frmNewFileAccess lists the tables of the file named in its boxes: only with the new password.
        Dim n As New frmNewFileAccess
        n.Show()
        n.TextBox1.Text = file
        seen.Clear()
        t = CloseBoxes(seen)
        n.GetType().GetMethod("FILLCOMBOBOXITEMSAccess", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(n, Nothing)
        Assert.Equal(New String() {"Error"}, seen.ToArray)
        Assert.Equal(0, n.List1.Items.Count)
        n.TextBox3.Text = "sesame"
        n.GetType().GetMethod("FILLCOMBOBOXITEMSAccess", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(n, Nothing)
        t.Stop()
        Assert.Equal(8, n.List1.Items.Count)
        n.Close()
        b.Close()
    End Sub
End Class
