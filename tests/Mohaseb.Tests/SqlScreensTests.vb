Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection

' The SQL Server screens of the MAINSQL menu, driven through their own handlers against the stand-in.
<Collection("SqlServer")>
Public Class SqlScreensTests

    Private ReadOnly Folder As String

    Public Sub New(ByVal server As SqlServerFixture)
        Folder = Path.Combine(Path.GetTempPath(), "sqlscreens-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Folder)
        ' GetSql reads Application.StartupPath\Databases, the test host's folder here: put the scripts there too.
        Dim scripts As String = Path.Combine(Application.StartupPath, "Databases")
        Directory.CreateDirectory(scripts)
        For Each f As String In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Databases"), "*.txt")
            File.Copy(f, Path.Combine(scripts, Path.GetFileName(f)), True)
        Next
    End Sub

    ' Answers every MessageBox (Mono's is a Form) with Yes and keeps its text.
    Private Class Answers
        Implements IDisposable
        Public ReadOnly Texts As New List(Of String)
        Private WithEvents T As New Timer With {.Interval = 50}
        Public Sub New()
            T.Start()
        End Sub
        Private Sub T_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles T.Tick
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                If f.GetType.Name = "MessageBoxForm" AndAlso f.Visible Then
                    Texts.Add(CStr(f.GetType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                    f.DialogResult = DialogResult.Yes
                End If
            Next
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            T.Dispose()
        End Sub
    End Class

    ' Runs a form's own handler as its button would, answering the MessageBoxes it shows.
    Private Shared Function Click(ByVal frm As Form, ByVal handler As String) As List(Of String)
        Using a As New Answers
            frm.GetType.GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(frm, New Object() {frm, EventArgs.Empty})
            Application.DoEvents()
            Return a.Texts
        End Using
    End Function

    Private Shared Function Query(ByVal db As String, ByVal sql As String) As DataTable
        Dim t As New DataTable
        Using ad As New SqlDataAdapter(sql, "Initial Catalog =" & db & ";Server =" & My.Computer.Name & "\SQLEXPRESS; Integrated Security = SSPI;")
            ad.Fill(t)
        End Using
        Return t
    End Function

    ' A database with one table Items (ID, Name) and two rows, its files in this test's folder.
    Private Function NewDatabase(ByVal name As String) As String
        Module1.ExecuteSql("master", "CREATE DATABASE [" & name & "] ON PRIMARY ( NAME = N'" & name & "_Data', FILENAME = N'" & Path.Combine(Folder, name & "_Data.mdf") & "') LOG ON ( NAME = N'" & name & "_log', FILENAME = N'" & Path.Combine(Folder, name & "_log.ldf") & "')")
        Module1.ExecuteSql(name, "CREATE TABLE Items (ID int NOT NULL, Name nvarchar(50) NULL)")
        Module1.ExecuteSql(name, "INSERT INTO Items (ID, Name) VALUES (1, N'قلم')")
        Module1.ExecuteSql(name, "INSERT INTO Items (ID, Name) VALUES (2, N'ورق')")
        Return name
    End Function

    Private Shared Function Items(ByVal c As ComboBox) As List(Of String)
        Return c.Items.Cast(Of Object).Select(Function(o) o.ToString).ToList
    End Function

    Private Shared Sub Pick(ByVal c As ComboBox, ByVal value As String)
        c.SelectedIndex = Items(c).IndexOf(value)
        Assert.Equal(value, c.Text)
    End Sub

    <Fact>
    Public Sub NewDatabaseCreatesDatabaseAndTableRunsScriptAndDrops()
        Dim f As New frmNewDatabase
        f.Show()
        Try
            f.TextBox2.Text = "SCRNEW"
            f.TextBox3.Text = Folder
            Click(f, "ButtonXP1_Click")
            Assert.Contains("SCRNEW", Items(f.ComboBox2))
            Assert.True(File.Exists(Path.Combine(Folder, "SCRNEW_Data.mdf")))

            ' A table from the field grid: key, identity, a nullable text field.
            Pick(f.ComboBox2, "SCRNEW")
            f.TextBox4.Text = "Goods"
            f.DataGridView1.Rows.Add(1, True, "ID", "INT IDENTITY(1,1)", False)
            f.DataGridView1.Rows.Add(2, False, "Title", "nvarchar(50)", True)
            Assert.Contains("تم اضافة جدول جديد بنجاح", Click(f, "ButtonXCreateTable_Click"))
            Assert.Contains("Goods", Items(f.ComboBox3))
            Module1.ExecuteSql("SCRNEW", "INSERT INTO Goods (Title) VALUES (N'a')")
            Assert.Equal(1, CInt(Query("SCRNEW", "SELECT ID FROM Goods").Rows(0)(0)))

            ' A script file of GO batches written without ";" runs against the chosen database: an IF
            ' governs only the statement after it, and each ALTER TABLE line is a statement of its own.
            ' A line typed into the box after the file is opened runs with it.
            Dim script As String = Path.Combine(Folder, "extra.sql")
            File.WriteAllText(script, "IF OBJECT_ID('Extra') IS NOT NULL DROP TABLE Extra" & vbCrLf & "CREATE TABLE Extra (A int)" & vbCrLf & "ALTER TABLE Extra ADD B int" & vbCrLf & "ALTER TABLE Extra ADD C int" & vbCrLf & "GO" & vbCrLf &
                              "INSERT INTO Extra VALUES (7, 0, 1)" & vbCrLf & "INSERT INTO Extra VALUES (8, 0, 1)" & vbCrLf & "GO" & vbCrLf)
            f.OpenFileDialog1.FileName = script
            f.TextBox1.Text = Module1.ReadTextFromFile(script) & "INSERT INTO Extra VALUES (9, 0, 1)" & vbCrLf
            Pick(f.ComboBox2, "SCRNEW")
            Click(f, "ButtonXP2_Click")
            Assert.Equal(27, CInt(Query("SCRNEW", "SELECT SUM(A) + SUM(C) FROM Extra").Rows(0)(0)))

            Pick(f.ComboBox2, "SCRNEW")
            Pick(f.ComboBox3, "Extra")
            Click(f, "ButtonXP6_Click")
            Pick(f.ComboBox2, "SCRNEW")
            Assert.DoesNotContain("Extra", Items(f.ComboBox3))
            Assert.Contains("Goods", Items(f.ComboBox3))

            Pick(f.ComboBox2, "SCRNEW")
            Click(f, "ButtonXP5_Click")
            Assert.DoesNotContain("SCRNEW", Items(f.ComboBox2))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub MaintenanceChangesColumnsAndPrimaryKey()
        Dim db As String = NewDatabase("SCRCOLS")
        Dim f As New frmDelDataTable
        f.Show()
        Try
            Dim sel = Sub(col As String)
                          Pick(f.ComboBox2, db)
                          Pick(f.ComboBox3, "Items")
                          f.ComboBox4.Text = col
                      End Sub
            sel("Name")
            f.TextBox1.Text = "Title"
            Click(f, "ButtonRENCOLM_Click")
            Assert.Equal("قلم", Query(db, "SELECT Title FROM Items WHERE ID = 1").Rows(0)(0))
            sel("Title")
            Assert.Contains("Title", Items(f.ComboBox4))

            sel("")
            f.TextBox1.Text = "Price"
            f.ComboBox5.Text = "money"
            f.ComboBox6.Text = "NULL"
            Click(f, "ButtonADDCOL_Click")
            sel("Price")
            f.ComboBox5.Text = "decimal(18, 0)"
            f.ComboBox6.Text = "NULL"
            Click(f, "Buttontypecolm_Click")
            Assert.Equal("decimal", Query(db, "SELECT * FROM information_schema.COLUMNS WHERE TABLE_NAME = 'Items' AND COLUMN_NAME = 'Price'").Rows(0)("DATA_TYPE"))
            sel("Price")
            Click(f, "Buttondelcolum_Click")
            sel("ID")
            Assert.DoesNotContain("Price", Items(f.ComboBox4))

            ' The key refuses a second row with ID 1; without it the row goes in.
            Click(f, "ButtonPRIMAR_Click")
            Assert.Throws(Of SqlException)(Sub() Module1.ExecuteSql(db, "INSERT INTO Items (ID) VALUES (1)"))
            sel("ID")
            Click(f, "ButtonDELPRIMAR_Click")
            Module1.ExecuteSql(db, "INSERT INTO Items (ID) VALUES (1)")
            Assert.Equal(2, CInt(Query(db, "SELECT COUNT(*) FROM Items WHERE ID = 1").Rows(0)(0)))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub MaintenanceRenamesEmptiesAndDropsTables()
        Dim db As String = NewDatabase("SCRTABS")
        Module1.ExecuteSql(db, "CREATE TABLE Spare (A int)")
        Dim f As New frmDelDataTable
        f.Show()
        Try
            Pick(f.ComboBox2, db)
            Pick(f.ComboBox3, "Items")
            f.TextBox1.Text = "Goods"
            Click(f, "Buttonrentab_Click")
            Pick(f.ComboBox2, db)
            Assert.Contains("Goods", Items(f.ComboBox3))
            Assert.DoesNotContain("Items", Items(f.ComboBox3))

            ' Emptying one table backs the database up first (into the program's BACKUP folder).
            Dim before As Integer = If(Directory.Exists(Path.Combine(Application.StartupPath, "BACKUP")), Directory.GetFiles(Path.Combine(Application.StartupPath, "BACKUP"), db & "_*.bak").Length, 0)
            Pick(f.ComboBox3, "Goods")
            Click(f, "ButtonXP1_Click")
            Assert.Equal(0, CInt(Query(db, "SELECT COUNT(*) FROM Goods").Rows(0)(0)))
            Dim backups As String() = Directory.GetFiles(Path.Combine(Application.StartupPath, "BACKUP"), db & "_*.bak")
            Assert.Equal(before + 1, backups.Length)
            Array.ForEach(backups, Sub(b) File.Delete(b))

            Pick(f.ComboBox2, db)
            Pick(f.ComboBox3, "Spare")
            Click(f, "ButtonXP6_Click")
            Pick(f.ComboBox2, db)
            Assert.DoesNotContain("Spare", Items(f.ComboBox3))
        Finally
            For Each w As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) TypeOf x Is frmBackup).ToList
                w.Close()
            Next
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub MaintenanceSetsLevelShrinksRenamesAndDropsDatabase()
        Dim db As String = NewDatabase("SCRDB")
        Dim f As New frmDelDataTable
        f.Show()
        Try
            Pick(f.ComboBox2, db)
            Click(f, "Button2000_Click")
            Assert.Equal(80, CInt(Query("master", "SELECT cmptlevel FROM master.dbo.sysdatabases WHERE name = 'SCRDB'").Rows(0)(0)))
            Pick(f.ComboBox2, db)
            Dim shown = Click(f, "ButtonLOGDATAVASE_Click")
            Assert.Equal(1, shown.Count)

            Pick(f.ComboBox2, db)
            f.TextBox1.Text = "SCRDB2"
            Click(f, "Buttonmoddatabasename_Click")
            Assert.Contains("SCRDB2", Items(f.ComboBox2))
            Assert.DoesNotContain("SCRDB", Items(f.ComboBox2))
            Assert.Equal(2, Query("SCRDB2", "SELECT * FROM Items").Rows.Count)

            Pick(f.ComboBox2, "SCRDB2")
            Click(f, "ButtonXP5_Click")
            f.GetType.GetMethod("frmDelDataTable_Load", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, New Object() {f, EventArgs.Empty})
            Assert.DoesNotContain("SCRDB2", Items(f.ComboBox2))
        Finally
            For Each w As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) TypeOf x Is frmShowDB).ToList
                w.Close()
            Next
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub GenerateScriptShowsCreateScriptOfTable()
        Dim db As String = NewDatabase("SCRGEN")
        Dim f As New frmGenerateScript
        f.Show()
        Try
            Pick(f.ComboBox2, db)
            Pick(f.ComboBox3, "Items")
            Assert.Empty(Click(f, "BUTTONGenerateScript_Click"))
            Assert.Contains("CREATE TABLE", f.TextBox1.Text)
            Assert.Contains("[ID]", f.TextBox1.Text)
            Assert.Contains("[Name]", f.TextBox1.Text)
            ' The database is gone before the next click: the screen says the script failed.
            Module1.CloseAllConnection(db, f)
            Module1.ExecuteSql("master", "DROP DATABASE [" & db & "]")
            Assert.Contains("فشل البرنامج فى عرض السكربت", Click(f, "BUTTONGenerateScript_Click"))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ShowDBEditsAndSavesARow()
        Dim db As String = NewDatabase("SCRSHOW")
        Module1.ExecuteSql(db, "ALTER TABLE [Items] ADD CONSTRAINT [PK_Items]  PRIMARY KEY([ID])")
        Module1.BUTTONSAVE = True
        Dim f As New frmShowDB
        f.Show()
        Try
            Pick(f.ComboBox2, db)
            ' The user clicks the table: its rows replace the column schema the screen opens with.
            f.ListBox1.SelectedItem = "Items"
            Click(f, "ListBox1_SelectedIndexChanged")
            Assert.Equal(2, f.DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
            ' The form sees keys first (KeyPreview) and leaves the arrow keys to the grid.
            Dim arrow As New KeyEventArgs(Keys.Down)
            f.GetType.GetMethod("frmShowDB_KeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, New Object() {f, arrow})
            Assert.False(arrow.Handled)
            Dim row As DataGridViewRow = f.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells("ID").Value) = 2)
            row.Cells("Name").Value = "دفتر"
            f.DataGridView1.EndEdit()
            f.BindingContext(f.DataGridView1.DataSource).EndCurrentEdit()
            Assert.Contains("تم تعديل البيانات بنجاح", Click(f, "ButtonSave_Click"))
            Assert.Equal("دفتر", Query(db, "SELECT Name FROM Items WHERE ID = 2").Rows(0)(0))
            ' After the save the grid shows the table again, and a row deleted there leaves the database.
            Assert.Equal(2, f.DataGridView1.Columns.Count)
            f.DataGridView1.ClearSelection()
            f.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) Not r.IsNewRow AndAlso CInt(r.Cells("ID").Value) = 1).Selected = True
            Assert.Contains("تمت عملية الحذف بنجاح", Click(f, "ButtonDelrecord_Click"))
            Assert.Equal(2, CInt(Query(db, "SELECT ID FROM Items").Rows.Cast(Of DataRow).Single()(0)))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub BackupDropRestoreAndDetachAttach()
        Dim db As String = NewDatabase("SCRBAK")
        Dim bak As String = Path.Combine(Folder, "SCRBAK.bak")
        Dim b As New frmBackup
        b.Show()
        Pick(b.ComboBox2, db)
        b.TextBox1.Text = bak
        Click(b, "ButtonBACKUP_Click")
        b.Close()
        Assert.True(File.Exists(bak))

        Module1.ExecuteSql("master", "DROP DATABASE [SCRBAK]")
        Dim r As New frmRestore
        r.Show()
        Assert.DoesNotContain(db, Items(r.ComboBox2))
        r.ComboBox2.Text = db
        r.TextBox1.Text = bak
        Assert.Contains("تمت العملية بنجاح", Click(r, "ButtonRESTORE_Click"))
        Assert.Contains(db, Items(r.ComboBox2))
        r.Close()
        Assert.Equal("ورق", Query(db, "SELECT Name FROM Items WHERE ID = 2").Rows(0)(0))

        Dim mdf As String = CStr(Query("master", "SELECT filename FROM master.dbo.sysdatabases WHERE name = 'SCRBAK'").Rows(0)(0))
        Dim d As New frmDetach
        d.Show()
        Pick(d.ComboBox2, db)
        Assert.Contains("تمت العملية بنجاح", Click(d, "ButtonDETACH_Click"))
        Assert.DoesNotContain(db, Items(d.ComboBox2))
        d.Close()

        Dim a As New frmSQLAttach
        a.Show()
        a.TextBox1.Text = mdf
        a.TextBox2.Text = db
        Assert.Contains("تمت العملية بنجاح", Click(a, "ButtonATTACH_Click"))
        Assert.Contains(db, Items(a.ComboBox2))
        a.Close()
        Assert.Equal(2, Query(db, "SELECT * FROM Items").Rows.Count)
    End Sub
End Class
