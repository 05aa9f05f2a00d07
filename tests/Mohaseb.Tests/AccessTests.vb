Imports System.IO
Imports System.Reflection

' The Access (.mdb) jobs: program database, code library, backup/restore/password, RSS sources.
Public Class AccessTests

    Private Shared Sub Invoke(ByVal target As Object, ByVal name As String)
        target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, New Object() {target, EventArgs.Empty})
    End Sub

    ' Closes every message box that opens while the timer runs, keeping their captions; a file
    ' dialog is answered with its Open button (the file name set beforehand).
    Private Shared Function CloseBoxes(ByVal seen As List(Of String)) As Timer
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                   If f.GetType.FullName.Contains("MessageBox") Then
                                       seen.Add(f.Text)
                                       f.Close()
                                   ElseIf f.GetType.FullName.Contains("DialogForm") Then
                                       Dim open = Descendants(f).OfType(Of Button).FirstOrDefault(Function(c) c.Text = "Open")
                                       If open IsNot Nothing Then open.PerformClick()
                                   End If
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    Private Shared Function Descendants(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) New Control() {x}.Concat(Descendants(x)))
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

    ' The tables frmNewFileAccess lists for a file and password (Nothing when it cannot open the file).
    Private Shared Function ListedTables(ByVal file As String, ByVal password As String) As String()
        Dim seen As New List(Of String)
        Dim n As New frmNewFileAccess
        n.Show()
        n.TextBox1.Text = file
        n.TextBox3.Text = password
        Dim t = CloseBoxes(seen)
        n.GetType().GetMethod("FILLCOMBOBOXITEMSAccess", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(n, Nothing)
        t.Stop()
        Dim names = n.List1.Items.Cast(Of DataRowView).Select(Function(r) CStr(r("TABLE_NAME"))).OrderBy(Function(x) x).ToArray
        n.Close()
        Return If(seen.Contains("Error"), Nothing, names)
    End Function

    Private Shared ReadOnly EightTables As String() = New String() {"TCode", "TLearnByInternet", "TNewMail", "TNote", "TReport", "TRSSDatabase", "TSendEMail", "TSettingEmail"}.OrderBy(Function(n) n).ToArray

    <Fact>
    Public Sub NewFileAccessCreatesTheEightTables()
        Dim seen As New List(Of String)
        Dim f = NewProgramMdb(seen)
        Dim names = f.List1.Items.Cast(Of DataRowView).Select(Function(r) CStr(r("TABLE_NAME"))).OrderBy(Function(n) n).ToArray
        Assert.Equal(EightTables, names)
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
        ' frmNewFileAccess lists the tables of the file only with the new password.
        Assert.Null(ListedTables(file, ""))
        Assert.Equal(EightTables, ListedTables(file, "sesame"))
        b.Close()
    End Sub

    <Fact>
    Public Sub CompactShrinksTheFileInPlaceAndKeepsItsDataTwiceInARow()
        Dim seen As New List(Of String)
        Dim file As String = NewProgramMdb(seen).TextBox1.Text
        ' Appointments written through the agenda, all but the first deleted again: free pages to compact.
        RSSModule.constring6 = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & file
        Dim agenda As New frmDATE
        MainWindowTests.ClosingMessageBoxes(Sub()
                                                For i As Integer = 1 To 5
                                                    agenda.TextBox1.Text = New String("x"c, 100000)
                                                    Invoke(agenda, "ButtonSAVE_Click")
                                                Next
                                            End Sub)
        agenda.Dispose()
        Dim cn As New ADODB.Connection With {.ConnectionString = RSSModule.constring6}
        cn.Open()
        cn.Execute("DELETE FROM TNote WHERE FIELD1 > 1")
        cn.Close()
        ' A working copy left behind by a failed run does not stop the compaction.
        IO.File.WriteAllText(Path.Combine(Path.GetTempPath, "myDB_BackUp.mdb"), "leftover")
        Dim size As Long = New FileInfo(file).Length
        Dim b As New frmBackupAccess
        b.Show()
        b.TextBox7.Text = file
        Dim texts As List(Of String) = MainWindowTests.ClosingMessageBoxes(Sub()
                                                                               Invoke(b, "ButtonCOMPACT_Click")
                                                                               Invoke(b, "ButtonCOMPACT_Click")
                                                                           End Sub)
        b.Close()
        Assert.Equal(New String() {"تمت العملية بنجاح", "تمت العملية بنجاح"}, texts.ToArray)
        Assert.True(New FileInfo(file).Length < size)
        Assert.True(MYVDATE())
    End Sub

    <Fact>
    Public Sub BackupAndRestoreCopyTheFile()
        Dim seen As New List(Of String)
        Dim file As String = NewProgramMdb(seen).TextBox1.Text
        Dim backup As String = TempMdb()
        Dim b As New frmBackupAccess
        b.Show()
        b.TextBox7.Text = file
        b.TextBox6.Text = backup
        seen.Clear()
        Dim t = CloseBoxes(seen)
        Invoke(b, "ButtonBACKUP_Click")
        Assert.Equal(EightTables, ListedTables(backup, ""))
        ' The live file changes after the backup (a news source is added); restore puts the backup back.
        RSSModule.constring6 = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & file
        Dim r As New frmRSS3
        r.Show()
        r.TextBox1.Text = "x"
        Invoke(r, "ButtonSAVE_Click")
        r.Close()
        Dim before As Byte() = IO.File.ReadAllBytes(file)
        b.OpenFileDialog1.FileName = backup
        Invoke(b, "ButtonRESTORE_Click")
        t.Stop()
        Assert.Equal(backup, b.TextBox6.Text)
        Assert.NotEqual(before, IO.File.ReadAllBytes(file))
        Assert.Equal(IO.File.ReadAllBytes(backup), IO.File.ReadAllBytes(file))
        Assert.Equal("استعادة البيانات", seen.Last)
        ' A database that is no longer there is reported as a failure by the backup and the compaction.
        b.TextBox7.Text = file & ".gone"
        Dim failed As List(Of String) = MainWindowTests.ClosingMessageBoxes(Sub()
                                                                                Invoke(b, "ButtonBACKUP_Click")
                                                                                Invoke(b, "ButtonCOMPACT_Click")
                                                                            End Sub)
        Assert.Equal(New String() {"فشل البرنامج فى انشاء نسخه احتياطيه", "فشل البرنامج فى عملية الضغط"}, failed.ToArray)
        b.Close()
    End Sub

    <Fact>
    Public Sub LibraryCodeAddsEditsFindsAndDeletesASnippet()
        Dim seen As New List(Of String)
        Dim file As String = NewProgramMdb(seen).TextBox1.Text
        RSSModule.constring6 = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & file
        BUTTONSAVE = True : BUTTONEDIT = True : BUTTONDELETE = True
        seen.Clear()
        Dim t = CloseBoxes(seen)
        Dim f As New frmLibraryCode
        f.Show()
        For Each title As String In New String() {"Hello", "Sum"}
            Invoke(f, "AddButton_Click")
            f.Text2.Text = title
            f.ComboBox.Text = "VB"
            f.TextBox1.Text = "explains " & title
            f.TextBox2.Text = "MsgBox(""" & title & """)"
            Invoke(f, "SaveButton_Click")
        Next
        Assert.Equal(2, f.ListBox.Items.Count)
        Assert.Equal("2", f.Text1.Text)
        Assert.Equal(New Object() {"VB"}, f.ComboBox.Items.Cast(Of Object).ToArray)
        ' Find: picking the first title in the list shows its snippet.
        f.ListBox.SelectedIndex = 0
        Invoke(f, "ListBox_Click")
        Assert.Equal("1", f.Text1.Text)
        Assert.Equal("MsgBox(""Hello"")", f.TextBox2.Text)
        ' Edit it.
        f.Text2.Text = "Hello world"
        Invoke(f, "EditButton_Click")
        Assert.Equal("Hello world", f.ds.Tables("TCode").Rows(0)("FIELD2"))
        Assert.Equal("Hello world", f.Text2.Text)
        ' Delete it.
        Invoke(f, "DeleteButton_Click")
        ' A serial typed over the shown one renumbers that snippet.
        f.Text1.Text = "5"
        Invoke(f, "EditButton_Click")
        t.Stop()
        Assert.Equal(1, f.ds.Tables("TCode").Rows.Count)
        Assert.Equal("Sum", f.ds.Tables("TCode").Rows(0)("FIELD2"))
        Assert.Equal(5, CInt(f.ds.Tables("TCode").Rows(0)("FIELD1")))
        Assert.Equal(New String() {"حذف بيانات"}, seen.ToArray)
        f.Close()
    End Sub

    <Fact>
    Public Sub SourceAddedInRSS3IsReadByForm2()
        Dim seen As New List(Of String)
        Dim file As String = NewProgramMdb(seen).TextBox1.Text
        RSSModule.constring6 = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & file
        Dim feed As String = Path.Combine(Path.GetTempPath, "mohaseb-feed-" & Guid.NewGuid.ToString("N") & ".xml")
        IO.File.WriteAllText(feed, "<?xml version=""1.0"" encoding=""utf-8""?><rss version=""2.0""><channel><title>Local</title>" &
            "<item><title>خبر أول</title><link>http://127.0.0.1/1</link></item>" &
            "<item><title>خبر ثان</title><link>http://127.0.0.1/2</link></item></channel></rss>")
        seen.Clear()
        Dim t = CloseBoxes(seen)
        Dim r As New frmRSS3
        r.Show()
        r.TextBox1.Text = "أخبار محلية"
        r.TextBox2.Text = New Uri(feed).AbsoluteUri
        Invoke(r, "ButtonSAVE_Click")
        Assert.Equal("", r.TextBox1.Text)
        r.Close()
        Dim f As New Form2
        f.Show()
        Assert.Equal("أخبار محلية", f.ComboBox1.Text)
        Invoke(f, "ButtonSHOW_Click")
        t.Stop()
        Assert.Equal(New String() {"مصدر اخبارى جديد"}, seen.ToArray)
        Assert.Equal(New String() {"خبر أول", "خبر ثان"}, f.ListBox1.Items.Cast(Of Object).Select(Function(i) f.ListBox1.GetItemText(i)).ToArray)
        f.Close()
    End Sub
End Class
