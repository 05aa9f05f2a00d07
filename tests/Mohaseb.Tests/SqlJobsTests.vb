Imports System.IO
Imports System.Reflection

' The jobs that start the program's own SQL database, run against the SQL Server stand-in.
<Collection("SqlServer")>
Public Class SqlJobsTests
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "mohaseb-sqljobs-" & Guid.NewGuid.ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(folder)
        ' The program reads its scripts from Application.StartupPath, which under the test host is
        ' the host's folder, not this output folder: put the scripts there too.
        Dim scripts As String = Path.Combine(Application.StartupPath, "Databases")
        Directory.CreateDirectory(scripts)
        For Each f As String In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Databases"), "MOHASEB*.sql")
            File.Copy(f, Path.Combine(scripts, Path.GetFileName(f)), True)
        Next
    End Sub

    Private Shared Sub Invoke(ByVal target As Object, ByVal name As String, ByVal ParamArray args As Object())
        Dim m As MethodInfo = target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        If args.Length = 0 AndAlso m.GetParameters().Length = 2 Then args = New Object() {target, EventArgs.Empty}
        m.Invoke(target, args)
    End Sub

    ' Runs a job while a timer hands every window it opens (message boxes, frmMAIN) to look, then closes it.
    Private Shared Function WithWindows(ByVal job As Action, Optional ByVal look As Action(Of Form) = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        Dim before As New List(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If before.Contains(f) OrElse Not f.Visible Then Continue For
                                   seen.Add(f.GetType().Name & ":" & f.Text)
                                   If look IsNot Nothing Then look(f)
                                   If TypeOf f Is frmMAIN Then
                                       RemoveHandler f.FormClosing, CType([Delegate].CreateDelegate(GetType(FormClosingEventHandler), f, "frmMAIN_FormClosing"), FormClosingEventHandler)
                                   End If
                                   f.Close()
                               Next
                           End Sub
        t.Start()
        Try
            job()
        Finally
            t.Stop()
        End Try
        Return seen
    End Function

    ' A program database made the way frmNewFile makes it, through Module1's routines.
    Private Function NewProgramDatabase() As String
        Dim name As String = "MOHASEB" & Guid.NewGuid.ToString("N").Substring(0, 8)
        ExecuteSql("master", "CREATE DATABASE [" & name & "] ON PRIMARY (NAME = N'" & name & "_Data', FILENAME = N'" & folder & "\" & name & "_Data.mdf')")
        ExecutesqlFile(name, Application.StartupPath & "\Databases\MOHASEB2005.sql")
        Module1.constring = "Data Source=" & My.Computer.Name & "\SQLEXPRESS;Initial Catalog=" & name & ";Integrated Security=SSPI;persist security info=False;"
        Return name
    End Function

    <Fact>
    Public Sub NewFileMakesADatabaseThatLoginListsWithTheSchemaTables()
        Dim name As String = "MOHASEB" & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim taken As String = "TAKEN" & Guid.NewGuid.ToString("N").Substring(0, 8)
        ExecuteSql("master", "CREATE DATABASE [" & taken & "] ON PRIMARY (NAME = N'" & taken & "_Data', FILENAME = N'" & folder & "\" & taken & "_Data.mdf')")
        Dim frm As New frmNewFile
        frm.TextBox2.Text = name
        frm.TextBox3.Text = folder
        Dim dialogs = WithWindows(Sub() Invoke(frm, "ButtonXP1_Click"))
        Assert.Empty(dialogs)
        Assert.True(File.Exists(Path.Combine(folder, name & "_Data.mdf")))

        Dim login As New frmLOGIN
        Invoke(login, "LoadDataBase1")
        Assert.Contains(name, login.COMBO1.Items.Cast(Of Object).Select(Function(x) x.ToString))
        login.COMBO1.Text = name
        Assert.EndsWith(name & "_log.ldf", login.Label6.Text)

        frm.ComboBox2.SelectedItem = name
        Dim tables = frm.ComboBox3.Items.Cast(Of Object).Select(Function(x) x.ToString).ToList()
        For Each t As String In {"USERS", "COMPANY", "CABLESCUSTOMSEMPLOYEES", "BASICDATA", "TELEPHONE", "LINES"}
            Assert.Contains(t, tables)
        Next

        ' A name the server already has: the failed CREATE DATABASE is reported, and the schema
        ' script leaves that database alone.
        frm.TextBox2.Text = taken
        Assert.Single(WithWindows(Sub() Invoke(frm, "ButtonXP1_Click")))
        frm.ComboBox2.SelectedItem = taken
        Assert.DoesNotContain("USERS", frm.ComboBox3.Items.Cast(Of Object).Select(Function(x) x.ToString))
    End Sub

    <Fact>
    Public Sub LoginAcceptsAUserAddedThroughUsersAndRefusesAWrongPassword()
        Dim name As String = NewProgramDatabase()
        Dim users As New frmUSERS
        users.Show()
        Invoke(users, "ADDBUTTON_Click")
        Assert.Equal("2", users.TEXTBOX1.Text)
        Assert.Equal("", users.TEXTBOX2.Text)
        users.TEXTBOX2.Text = "ali"
        users.TEXTBOX3.Text = "pw9"
        users.TEXTBOX4.Text = "pw9"
        users.TEXTBOX5.Checked = True
        WithWindows(Sub() Invoke(users, "SAVEBUTTON_Click"))
        users.Close()

        Dim menus As New Dictionary(Of String, Boolean)
        Dim login As New frmLOGIN
        login.COMBO1.Text = name
        login.Label3.Text = Path.Combine(folder, "x.mdb")
        login.TEXTBOX1.Text = "ali"
        login.TEXTBOX2.Text = "pw9"
        Dim seen = WithWindows(Sub() Invoke(login, "OKBUTTON_Click"),
                               Sub(f)
                                   If TypeOf f Is frmMAIN Then
                                       menus("MAIN1") = CType(f, frmMAIN).MAIN1.Enabled
                                       menus("MAIN2") = CType(f, frmMAIN).MAIN2.Enabled
                                   End If
                               End Sub)
        Assert.True(menus("MAIN1"))
        Assert.False(menus("MAIN2"))

        login = New frmLOGIN
        login.COMBO1.Text = name
        login.Label3.Text = Path.Combine(folder, "x.mdb")
        login.TEXTBOX1.Text = "ali"
        login.TEXTBOX2.Text = "wrong"
        seen = WithWindows(Sub() Invoke(login, "OKBUTTON_Click"))
        Assert.Equal(1, seen.Count)
        Assert.Contains("كلمة السر", seen(0))

        ' A database name the server hasn't got fills no USERS table, here at the program's start
        ' when none was filled before: the login is refused too.
        Module1.ds = New DataSet
        login = New frmLOGIN
        login.COMBO1.Text = "NOSUCH" & name
        login.Label3.Text = Path.Combine(folder, "x.mdb")
        login.TEXTBOX1.Text = "ali"
        login.TEXTBOX2.Text = "pw9"
        seen = WithWindows(Sub() Invoke(login, "OKBUTTON_Click"))
        Assert.Equal(1, seen.Count)
        Assert.Contains("كلمة السر", seen(0))
    End Sub

    <Fact>
    Public Sub EditingAUserChangesItWithoutAddingADuplicate()
        NewProgramDatabase()
        Dim users As New frmUSERS
        users.Show()
        users.TEXTBOX3.Text = "new"
        users.TEXTBOX4.Text = "new"
        WithWindows(Sub() Invoke(users, "EDITBUTTON_Click"))
        users.Close()
        Dim rows = Module1.ds.Tables("USERS").Rows
        Assert.Equal(1, rows.Count)
        Assert.Equal("new", rows(0)("USR3"))
    End Sub

    <Fact>
    Public Sub DeletingAUserRemovesItsRow()
        NewProgramDatabase()
        Dim users As New frmUSERS
        users.Show()
        Assert.Equal("1", users.TEXTBOX1.Text)
        WithWindows(Sub() Invoke(users, "DELETEBUTTON_Click"), Sub(f) f.DialogResult = DialogResult.Yes)
        users.Close()
        Assert.Equal(0, Module1.ds.Tables("USERS").Rows.Count)
    End Sub

    <Fact>
    Public Sub NewsBarShowsTheCompanyRows()
        Dim name As String = NewProgramDatabase()
        ExecuteSql(name, "INSERT INTO COMPANY (CMP1, CMP2, CMP3, CMP4, CMP5, CMP6) VALUES (1, N'شركة', N'b', N'c', N'd', N'e')")
        Dim main As New frmMAIN
        Invoke(main, "NEWSBAR")
        Assert.Contains("شركة @ b @ c @ d @ e", main.NEWEVENTS.Text)
    End Sub

    <Fact>
    Public Sub BackupMenuWritesTheDatabaseBackup()
        Module1.MYDATABASE1 = NewProgramDatabase()
        Dim backups As String = Path.Combine(Application.StartupPath, "BACKUP")
        Dim main As New frmMAIN
        Invoke(main, "MENU6_Click")
        Dim files = Directory.GetFiles(backups, Module1.MYDATABASE1 & "_*.bak")
        Assert.Single(files)
        Assert.True(New FileInfo(files(0)).Length > 0)
        File.Delete(files(0))
    End Sub
End Class
