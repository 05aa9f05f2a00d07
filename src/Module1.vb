Imports System.Data.SqlClient
Imports Microsoft.Win32

Module Module1
    ' The program's settings (databases, options switches) live under this key.
    Public mykey As RegistryKey = Registry.CurrentUser.CreateSubKey("software \ CUSTOMS \ CUSTOMERS")
    Public key As RegistryKey

    Public constring As String = ""
    Public MYDATABASE1 As String = ""
    Public MYDATABASE2 As String = ""
    Public ds As New DataSet
    Public SqlConnection1 As New SqlConnection
    Public SqlDataAdapter1 As SqlDataAdapter
    Public USERNAME As String = ""
    Public PASSWORD As String = ""

    ' Menu permissions of the user who logged in.
    Public M1, M2, M3, M4, M5, M6, M7, M8 As Boolean
    ' Record-button permissions of the user who logged in.
    Public BUTTONSAVE, BUTTONEDIT, BUTTONDELETE, BUTTONPRINT As Boolean

    Private Declare Function ExitWindowsEx Lib "user32" (ByVal uFlags As Integer, ByVal dwReserved As Integer) As Integer

    Private ReadOnly MonthsWord() As String = {"يناير", "فبراير", "مارس", "أبريل", "مايو", "يونيو", "يوليو", "أغسطس", "سبتمبر", "أكتوبر", "نوفمبر", "ديسمبر"}
    Private ReadOnly DaysWord() As String = {"الأحد", "الاثنين", "الثلاثاء", "الأربعاء", "الخميس", "الجمعة", "السبت"}
    Private ReadOnly OnesWord() As String = {"", "واحد", "اثنان", "ثلاثة", "أربعة", "خمسة", "ستة", "سبعة", "ثمانية", "تسعة", "عشرة", _
        "أحد عشر", "اثنا عشر", "ثلاثة عشر", "أربعة عشر", "خمسة عشر", "ستة عشر", "سبعة عشر", "ثمانية عشر", "تسعة عشر"}
    Private ReadOnly TensWord() As String = {"", "", "عشرون", "ثلاثون", "أربعون", "خمسون", "ستون", "سبعون", "ثمانون", "تسعون"}
    Private ReadOnly HundredsWord() As String = {"", "مائة", "مائتان", "ثلاثمائة", "أربعمائة", "خمسمائة", "ستمائة", "سبعمائة", "ثمانمائة", "تسعمائة"}

    ' Reads back what frmLOGIN.REGDATAIN_REGISTERY saved.
    Public Sub LoadMyDatabase()
        On Error Resume Next
        MYDATABASE1 = mykey.GetValue("MYDATABASE1", "")
        constring = mykey.GetValue("constring", "")
        MYDATABASE2 = mykey.GetValue("MYDATABASE2", "")
        constring6 = mykey.GetValue("constring6", constring6)
        SqlConnection1.ConnectionString = constring
    End Sub

    Private Function ServerConnection(ByVal DatabaseName As String) As SqlConnection
        Return New SqlConnection("Initial Catalog =" & DatabaseName & ";Server =" & My.Computer.Name & "\SQLEXPRESS; Integrated Security = SSPI;")
    End Function

    Public Sub ExecuteSql(ByVal DatabaseName As String, ByVal Sql As String)
        Using cn As SqlConnection = ServerConnection(DatabaseName)
            Dim cmd As New SqlCommand(Sql, cn)
            cn.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ' Runs a script file batch by batch; batches are separated by GO lines.
    Public Sub ExecutesqlFile(ByVal DatabaseName As String, ByVal FileName As String)
        Dim batch As New System.Text.StringBuilder
        For Each line As String In IO.File.ReadAllLines(FileName)
            If line.Trim.ToUpper = "GO" Then
                If batch.ToString.Trim <> "" Then ExecuteSql(DatabaseName, batch.ToString)
                batch.Length = 0
            Else
                batch.AppendLine(line)
            End If
        Next
        If batch.ToString.Trim <> "" Then ExecuteSql(DatabaseName, batch.ToString)
    End Sub

    ' Ends this program's pooled sessions so that a database can be dropped, renamed or detached.
    Public Sub CloseAllConnection(ByVal DatabaseName As String, ByVal frm As Form)
        On Error Resume Next
        SqlConnection1.Close()
        SqlConnection.ClearAllPools()
    End Sub

    Public Function StatusService(ByVal ServiceName As String) As Boolean
        Try
            Using sc As New ServiceProcess.ServiceController(ServiceName)
                Return sc.Status = ServiceProcess.ServiceControllerStatus.Running
            End Using
        Catch
            ' No service manager here: the instance runs when it answers.
            Try
                Using cn As SqlConnection = ServerConnection("master")
                    cn.Open()
                    Return True
                End Using
            Catch
                Return False
            End Try
        End Try
    End Function

    ' Empties one table of a database (a new year's file).
    Public Sub NEWFILE(ByVal TableName As String, ByVal DatabaseName As String)
        Try
            ExecuteSql(DatabaseName, "DELETE FROM [" & TableName & "]")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Public Sub backup_database(ByVal DatabaseName As String)
        Try
            Dim folder As String = IO.Path.Combine(Application.StartupPath, "BACKUP")
            IO.Directory.CreateDirectory(folder)
            Using cn As SqlConnection = ServerConnection("master")
                Dim cmd As New SqlCommand("BACKUP DATABASE [" & DatabaseName & "] TO DISK = @FILE WITH INIT", cn)
                cmd.Parameters.AddWithValue("@FILE", IO.Path.Combine(folder, DatabaseName & Format(Now, "_yyyyMMdd_HHmmss") & ".bak"))
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Public Function GetSql(ByVal Name As String, ByVal FromDatabasesFolder As Boolean) As String
        If FromDatabasesFolder Then Name = IO.Path.Combine(IO.Path.Combine(Application.StartupPath, "Databases"), Name)
        Return ReadTextFromFile(Name)
    End Function

    Public Function ReadTextFromFile(ByVal FileName As String) As String
        Return IO.File.ReadAllText(FileName)
    End Function

    Public Sub WriteTextToFile(ByVal FileName As String, ByVal Text As String)
        IO.File.WriteAllText(FileName, Text)
    End Sub

    ' Deletes the record whose key is in KeyBox from a table of the current database.
    Public Sub MYDELETERECORD(ByVal TableName As String, ByVal KeyField As String, ByVal KeyBox As Control, ByVal bs As BindingSource, ByVal Ask As Boolean)
        Try
            If Ask AndAlso MessageBox.Show("هل تريد حذف هذا السجل ؟", "حذف", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
            Using cn As New SqlConnection(constring)
                Dim cmd As New SqlCommand("DELETE FROM " & TableName & " WHERE " & KeyField & " = @KEY", cn)
                cmd.Parameters.AddWithValue("@KEY", KeyBox.Text)
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
            If bs IsNot Nothing AndAlso bs.Count > 0 Then bs.RemoveCurrent()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ' Clears the form's own text boxes and the input boxes inside one of its containers.
    Public Sub CLEARDATA(ByVal frm As Form, ByVal Container As Control)
        For Each c As Control In frm.Controls
            If TypeOf c Is TextBox Then c.Text = ""
        Next
        For Each c As Control In Container.Controls
            If TypeOf c Is TextBox OrElse TypeOf c Is ComboBox Then
                c.Text = ""
            ElseIf TypeOf c Is CheckBox Then
                CType(c, CheckBox).Checked = False
            ElseIf c.HasChildren Then
                CLEARDATA(frm, c)
            End If
        Next
    End Sub

    ' Clears the input boxes of a whole form.
    Public Sub CLEARDATA1(ByVal frm As Form)
        CLEARDATA(frm, frm)
    End Sub

    ' Fills a combo with the distinct values of one field of a table of the current SQL database.
    Public Sub FILLCOMBOBOX(ByVal TABLE As String, ByVal FIELD As String, ByVal COMBO As Object)
        On Error Resume Next
        Dim tbl As New DataTable
        Using ad As New SqlDataAdapter("SELECT DISTINCT " & FIELD & " FROM " & TABLE, constring)
            ad.Fill(tbl)
        End Using
        COMBO.Items.Clear()
        For Each row As DataRow In tbl.Rows
            COMBO.Items.Add(row(0))
        Next
    End Sub

    ' Points every table of a report at a database of this machine's SQL Server; no user name
    ' means Windows (integrated) logon.
    Public Sub GETSERVERNAMEANDDATABASENAME(ByVal rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument, ByVal DatabaseName As String, ByVal UserID As String, ByVal Password As String)
        Dim logon As New CrystalDecisions.Shared.TableLogOnInfo
        With logon.ConnectionInfo
            .ServerName = My.Computer.Name & "\SQLEXPRESS"
            .DatabaseName = DatabaseName
            .UserID = UserID
            .Password = Password
            .IntegratedSecurity = (UserID = "")
        End With
        For Each tbl As CrystalDecisions.CrystalReports.Engine.Table In rpt.Database.Tables
            tbl.ApplyLogOnInfo(logon)
        Next
    End Sub

    Public Sub FILLCOMBOBOXITEMSAccess(ByVal TABLE As String, ByVal FIELD As String, ByVal COMBO As Object)
        FILLCOMBOBOXITEMS1(TABLE, FIELD, COMBO)
    End Sub

    Public Function AvailableConnect() As Boolean
        Return InternetStatus()
    End Function

    ' True when an appointment of the agenda (TNote) falls due today or earlier.
    Public Function MYVDATE() As Boolean
        Try
            Using cn As New OleDb.OleDbConnection(constring6)
                Dim cmd As New OleDb.OleDbCommand("SELECT COUNT(*) FROM TNote WHERE FIELD2 <= ?", cn)
                cmd.Parameters.AddWithValue("@FIELD2", Date.Today.AddDays(1).AddSeconds(-1))
                cn.Open()
                Return CInt(cmd.ExecuteScalar()) > 0
            End Using
        Catch
            Return False
        End Try
    End Function

    ' Adds the program to the Explorer context menu of folders.
    Public Sub explormnu()
        On Error Resume Next
        Registry.ClassesRoot.CreateSubKey("Folder\shell\Mohaseb\command").SetValue("", Application.ExecutablePath)
    End Sub

    Public Sub explormnuremove()
        On Error Resume Next
        Registry.ClassesRoot.DeleteSubKeyTree("Folder\shell\Mohaseb")
    End Sub

    ' 0 = log off, 1 = shut down, 2 = restart Windows.
    Public Sub MYSHUTDOWN(ByVal Mode As Integer)
        On Error Resume Next
        ExitWindowsEx(Mode, 0)
    End Sub

    ' The date written out in words.
    Public Function MydateWord(ByVal d As Date) As String
        Return DaysWord(d.DayOfWeek) & " " & NumberWord(d.Day) & " " & MonthsWord(d.Month - 1) & " سنة " & NumberWord(d.Year)
    End Function

    Private Function NumberWord(ByVal n As Integer) As String
        If n = 0 Then Return "صفر"
        Dim parts As New List(Of String)
        Dim t As Integer = n \ 1000
        If t = 1 Then
            parts.Add("ألف")
        ElseIf t = 2 Then
            parts.Add("ألفان")
        ElseIf t >= 3 And t <= 10 Then
            parts.Add(OnesWord(t) & " آلاف")
        ElseIf t > 10 Then
            parts.Add(NumberWord(t) & " ألف")
        End If
        Dim r As Integer = n Mod 1000
        If r \ 100 > 0 Then parts.Add(HundredsWord(r \ 100))
        r = r Mod 100
        If r > 0 And r < 20 Then
            parts.Add(OnesWord(r))
        ElseIf r >= 20 Then
            parts.Add(If(r Mod 10 > 0, OnesWord(r Mod 10) & " و", "") & TensWord(r \ 10))
        End If
        Return String.Join(" و", parts.ToArray)
    End Function
End Module
