Imports System.Data.SqlClient
Imports System.IO
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Public Class frmLOGIN
    Private clearDisplay As Boolean
    ''' <summary>
    ''' Each double-click toggles Timer4. While Timer4 runs, every tick turns Timer3 off, so this
    ''' stops the slide-down that would otherwise submit the form.
    ''' </summary>
    Private Sub frmLOGIN_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick
        On Error Resume Next
        Timer4.Enabled = Not Timer4.Enabled
    End Sub

    ''' <summary>
    ''' Escape closes the form. Any other key leaves through Exit Sub before e.Handled is set, so
    ''' the key still reaches the focused control.
    ''' </summary>
    Private Sub frmLOGIN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Escape
                    Me.Close()
                Case Else
                    Exit Sub
            End Select
            e.Handled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the last SQL database name and Access file path from mykey, fills the database list
    ''' and places the form just below the screen.
    ''' </summary>
    Private Sub frmLOGIN_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        COMBO1.Text = mykey.GetValue("MYDATABASE1", "")
        Label3.Text = mykey.GetValue("MYDATABASE2", "")
        ' The bundled .mdb under the startup folder is stored only when that file exists and no
        ' Access path was saved, so a path the user chose earlier is never replaced.
        If System.IO.File.Exists(Application.StartupPath & "\Databases\Mohaseb2011.mdb") And Label3.Text = "" Then
            mykey.SetValue("MYDATABASE2", Application.StartupPath & "\Databases\Mohaseb2011.mdb")
            Label3.Text = mykey.GetValue("MYDATABASE2", "")
        End If
        ' LoadDataBase1 fills COMBO1 from the local SQL Express instance before LoadMyDatabase
        ' runs.
        LoadDataBase1()
        LoadMyDatabase()
        USERNAME = ""
        PASSWORD = ""
        ' Converting to twips and back leaves plain pixels, so this centres the form horizontally:
        ' a 1920-pixel screen and a 400-pixel form give Left = (1920 - 400) / 2 = 760.
        Me.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Screen.PrimaryScreen.Bounds.Width) - VB6.PixelsToTwipsX(Me.Width)) / 2
        ' Top equal to the screen height puts the form just past the bottom edge, where Timer1
        ' ticks lift it into view.
        Me.Top = Screen.PrimaryScreen.Bounds.Height
        ' Writing "1" into TEXTBOX2 raises TextChanged, which enables OKBUTTON before the user
        ' types anything.
        TEXTBOX1.Text = 1
        TEXTBOX2.Text = 1
    End Sub

    Private Sub frmLOGIN_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        On Error Resume Next
        SqlConnection1.Dispose()
    End Sub
    ''' <summary>
    ''' Connects to master on this machine's SQLEXPRESS instance with Windows authentication and
    ''' lists the user databases; dbid 1 to 4 are the SQL Server system databases.
    ''' </summary>
    Private Sub LoadDataBase1()
        Dim rdr
        Try
            Dim constring1 As String = "Initial Catalog =master;Server =" & My.Computer.Name & "\SQLEXPRESS; Integrated Security = SSPI;"
            Dim conSql As New System.Data.SqlClient.SqlConnection(constring1)
            Dim cmdsql As New System.Data.SqlClient.SqlCommand("SELECT sysdatabases.name FROM sysdatabases Where sysdatabases.dbid NOT IN(1,2,3,4)")
            conSql.Open()
            cmdsql.Connection = conSql
            rdr = cmdsql.ExecuteReader
            With COMBO1
                ' Names are appended to whatever COMBO1 already holds, so a second call would list
                ' each database twice.
                While rdr.Read
                    .Items.Add(rdr("name"))
                End While
            End With
            rdr.Close()
            conSql.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Enter in the user name box sends Tab, moving focus to the next control in tab order.
    ''' </summary>
    Private Sub TEXTBOX1_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TEXTBOX1.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                SendKeys.SendWait("{TAB}")
        End Select
    End Sub
    ''' <summary>
    ''' Enter in the password box submits the login directly, whether or not OKBUTTON is enabled.
    ''' </summary>
    Private Sub TEXTBOX2_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TEXTBOX2.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                OKBUTTON_Click(sender, e)
        End Select
    End Sub
    Private Sub TEXTBOX2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TEXTBOX2.TextChanged
        On Error Resume Next
        ' OKBUTTON stays enabled only while the password box holds at least one character.
        OKBUTTON.Enabled = TEXTBOX2.TextLength > 0
        OKBUTTON.Enabled = TEXTBOX2.TextLength > 0
    End Sub

    ''' <summary>
    ''' Checks both database choices, saves them and their connection strings, then looks up the
    ''' user. A match copies the row's permission flags and opens frmMAIN modally with this form
    ''' hidden.
    ''' </summary>
    Private Sub OKBUTTON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKBUTTON.Click
        On Error Resume Next
        ' With no SQL database named, the user is told, focus moves to COMBO1 and nothing is
        ' saved.
        If Len(COMBO1.Text) = 0 Then
            MessageBox.Show("من فضلك حدد قاعدة بيانات سيكول الافتراضية للبرنامج", "قاعدة بيانات سيكول للبرنامج", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
            COMBO1.Focus()
            Exit Sub
        End If
        ' With no Access path, the file chooser opens through its button; the user must press OK
        ' again afterwards.
        If Len(Label3.Text) = 0 Then
            MessageBox.Show("من فضلك حدد قاعدة بيانات أكسس الافتراضية للبرنامج", "قاعدة بيانات اكسس للبرنامج", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
            ButtonCHOOSEACCESSDATABASE.PerformClick()
            Exit Sub
        End If
        ' This must run first because it builds constring from the current COMBO1 text, and
        ' SqlConnection1 uses that string on the next lines.
        REGDATAIN_REGISTERY()
        USERNAME = Trim(TEXTBOX1.Text)
        PASSWORD = Trim(TEXTBOX2.Text)
        ds.Clear()
        SqlConnection1.ConnectionString = constring
        Dim strSql As String
        strSql = "select * from USERS where USR2=@USR2 and USR3=@USR3"
        SqlDataAdapter1 = New SqlClient.SqlDataAdapter(strSql, SqlConnection1)
        ' The typed name and password go in as parameters, not as part of the SQL text.
        SqlDataAdapter1.SelectCommand.Parameters.AddWithValue("@USR2", USERNAME)
        SqlDataAdapter1.SelectCommand.Parameters.AddWithValue("@USR3", PASSWORD)
        SqlDataAdapter1.Fill(ds, "USERS")
        ' Fill can fail silently under On Error Resume Next and leave no USERS table, so the
        ' table's presence is checked before the row count.
        If ds.Tables.Contains("USERS") AndAlso ds.Tables("USERS").Rows.Count > 0 Then
            ' A real login resets Demo, so the next LinkLabel1 click starts a fresh day count.
            If My.Settings.Demo = True Then
                My.Settings.Demo = False
                My.Settings.Save()
            End If
            ' CType throws on DBNull. Under On Error Resume Next that assignment is then skipped,
            ' and the variable keeps its earlier value.
            M1 = CType(ds.Tables("USERS").Rows(0).Item("USR5"), Boolean)
            M2 = CType(ds.Tables("USERS").Rows(0).Item("USR6"), Boolean)
            M3 = CType(ds.Tables("USERS").Rows(0).Item("USR7"), Boolean)
            M4 = CType(ds.Tables("USERS").Rows(0).Item("USR11"), Boolean)
            M5 = CType(ds.Tables("USERS").Rows(0).Item("USR12"), Boolean)
            M7 = CType(ds.Tables("USERS").Rows(0).Item("USR14"), Boolean)
            ' M6 is set True whatever the row holds.
            M6 = True
            M8 = CType(ds.Tables("USERS").Rows(0).Item("USR15"), Boolean)
            BUTTONSAVE = CType(ds.Tables("USERS").Rows(0).Item("USR8"), Boolean)
            BUTTONEDIT = CType(ds.Tables("USERS").Rows(0).Item("USR9"), Boolean)
            BUTTONDELETE = CType(ds.Tables("USERS").Rows(0).Item("USR10"), Boolean)
            BUTTONPRINT = CType(ds.Tables("USERS").Rows(0).Item("USR16"), Boolean)
            SqlDataAdapter1.Dispose()
            SqlConnection1.Dispose()
            Me.Hide()
            Dim frm3 As New frmMAIN
            ' ShowDialog blocks until frmMAIN closes, so the registry write below runs only after
            ' the main form ends or after a failed-login message.
            frm3.ShowDialog()
            SqlConnection1.Dispose()
        Else
            Timer4.Enabled = False
            MessageBox.Show("تأكد من ادخال كلمة السر أو اسم المستخدم بشكل صحيح", "كلمة السر", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
            TEXTBOX2.Focus()
        End If
        Dim rk As Microsoft.Win32.RegistryKey
        ' The subkey path is used exactly as spelled, spaces included. VALUE is written whether or
        ' not the login matched.
        rk = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("software \ CUSTOMS \ STARTUP")
        rk.SetValue("VALUE", True)
        rk.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        On Error Resume Next
        ' Each tick lifts the form by 50 twips, about 3 pixels at 96 DPI, where 15 twips make one
        ' pixel.
        Me.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.Top) - 50)
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        On Error Resume Next
        ' Timer1 stops once the form rises above the vertical centre: with a 1080-pixel screen and
        ' a 300-pixel form, that is when Top drops below 390.
        If Me.Top < Val(Screen.PrimaryScreen.Bounds.Height - Me.Height) / 2 Then
            Timer1.Enabled = False
        End If
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' Stops the centring check, then slides the form down 50 twips per tick. Once it passes
        ' the screen bottom it clicks OK with whatever the boxes hold, "1" and "1" if untouched.
        Timer2.Enabled = False
        Me.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.Top) + 50)
        If VB6.PixelsToTwipsY(Me.Top) > VB6.PixelsToTwipsY(Screen.PrimaryScreen.Bounds.Height) Then
            OKBUTTON.PerformClick()
        End If
    End Sub

    Private Sub Timer4_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer4.Tick
        On Error Resume Next
        ' Stops the Timer3 slide-down on every tick.
        Timer3.Enabled = False
    End Sub
    ''' <summary>
    ''' Stores both choices in the shared variables and in mykey. It builds the SQL Express
    ''' connection string with Windows authentication and the Jet OLE DB string pointing at the
    ''' chosen Access file.
    ''' </summary>
    Private Sub REGDATAIN_REGISTERY()
        On Error Resume Next
        MYDATABASE1 = COMBO1.Text
        mykey.SetValue("MYDATABASE1", COMBO1.Text)
        constring = "Data Source=" & My.Computer.Name & "\SQLEXPRESS;Initial Catalog=" & COMBO1.Text & ";Integrated Security=SSPI;persist security info=False;"
        mykey.SetValue("constring", constring)
        MYDATABASE2 = Label3.Text.Trim
        mykey.SetValue("MYDATABASE2", Label3.Text.Trim)
        constring6 = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Label3.Text.Trim
        mykey.SetValue("constring6", constring6)
    End Sub
    Private Sub ButtonCHOOSEACCESSDATABASE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCHOOSEACCESSDATABASE.Click
        Try
            ' Timer5 is paused while the dialog is open and restarts only when a file is picked,
            ' so cancelling leaves it stopped.
            Timer5.Enabled = False
            With OpenFileDialog1
                .FileName = ""
                .DefaultExt = ".mdb"
                .Filter = "Access(*.mdb)|*.mdb"
                .InitialDirectory = "D:\Owner\MyDATA\Access"
            End With
            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                Label3.Text = OpenFileDialog1.FileName
                MYDATABASE2 = Label3.Text.Trim
                ' Saving at once lets Timer5's second branch reload this new path from the
                ' registry.
                mykey.SetValue("MYDATABASE2", Label3.Text.Trim)
                Timer5.Enabled = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub ButtonDELREG_Click()
        ' Clears both choices. The SQL name is stored as empty, the constring and Access values
        ' are deleted, and constring6 is rebuilt with an empty data source. DeleteValue throws for
        ' a missing name, and Resume Next skips past it.
        On Error Resume Next
        COMBO1.Text = ""
        MYDATABASE1 = COMBO1.Text
        mykey.SetValue("MYDATABASE1", COMBO1.Text)
        constring = "Data Source=" & My.Computer.Name & "\SQLEXPRESS;Initial Catalog=" & COMBO1.Text & ";Integrated Security=SSPI;persist security info=False;"
        mykey.DeleteValue("constring")

        Label3.Text = ""
        MYDATABASE2 = Label3.Text.Trim
        mykey.DeleteValue("MYDATABASE2")
        constring6 = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Label3.Text.Trim
        mykey.DeleteValue("constring6")
    End Sub
    Private Sub ButtonAttachDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAttachDatabase.Click
        On Error Resume Next
        ' frmSQLAttach opens modeless, so the login form stays usable beside it.
        Dim frm4 As New frmSQLAttach
        frm4.Show()
    End Sub

    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick
        On Error Resume Next
        ' Each tick swaps between Label6, the SQL data file, and Label3, the Access path, and
        ' changes LinkLabel1's colour to match. Leaving Label6 reruns the COMBO1 lookup to refresh
        ' it. Leaving Label3 reloads its text from mykey.
        If Label6.Visible = True Then
            LinkLabel1.LinkColor = Color.LightCyan
            COMBO1_SelectedIndexChanged(sender, e)
            Label6.Visible = False
            Label3.Visible = True
        Else
            LinkLabel1.LinkColor = Color.LightGreen
            Label3.Visible = True
            Label3.Text = mykey.GetValue("MYDATABASE2", "")
            Label3.Visible = False
            Label6.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Runs on any change to COMBO1: it opens the named database and calls sp_helpfile. Every row
    ''' overwrites Label6, so Label6 ends with the filename of the last file listed.
    ''' </summary>
    Private Sub COMBO1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles COMBO1.SelectedIndexChanged, COMBO1.SelectedValueChanged, COMBO1.TextChanged
        Dim rdr1
        Try
            If COMBO1.Text.Length > 0 Then
                ' This local constring6 hides the shared one, so the value saved by
                ' REGDATAIN_REGISTERY is not touched.
                Dim constring6 As String = "Initial Catalog =" & COMBO1.Text & ";Server =" & My.Computer.Name & "\SQLEXPRESS; Integrated Security = SSPI;"
                Dim conSql1 As New System.Data.SqlClient.SqlConnection(constring6)
                Dim cmdsql1 As New System.Data.SqlClient.SqlCommand("EXEC sp_helpfile")
                conSql1.Open()
                cmdsql1.Connection = conSql1
                rdr1 = cmdsql1.ExecuteReader
                While rdr1.Read
                    Label6.Text = rdr1("filename")
                End While
                rdr1.Close()
                conSql1.Close()
            Else
                Label6.Text = ""
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LinkLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel1.Click
        On Error Resume Next
        ' The first click with Demo off only records today's date and sets Demo; it does not open
        ' the main form.
        If My.Settings.Demo = False Then
            My.Settings.MyDate = Now.Date
            My.Settings.Demo = True
            My.Settings.Save()
        Else
            ' The day gap is taken as an absolute value, so a stored date in either direction
            ' counts. Stored 3 days ago gives 3, a message, then full access; 11 days gives the
            ' closing message and End.
            If Math.Abs(DateDiff(DateInterval.Day, Now.Date, My.Settings.MyDate)) > 10 Then
                MessageBox.Show("انتهت الفترة التجريبية", "برنامج المحاسب 2011", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
                End
            Else
                If Math.Abs(DateDiff(DateInterval.Day, Now.Date, My.Settings.MyDate)) > 0 Then
                    MessageBox.Show("امضى من المدة التجريبية" & Math.Abs(DateDiff(DateInterval.Day, Now.Date, My.Settings.MyDate)).ToString & " يوم", "برنامج المحاسب 2011", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
                End If
                ' Every permission flag is forced on, and frmMAIN opens with a suffix added to its
                ' title.
                M1 = True
                M2 = True
                M3 = True
                M4 = True
                M5 = True
                M6 = True
                M7 = True
                M6 = True
                M8 = True
                BUTTONSAVE = True
                BUTTONEDIT = True
                BUTTONDELETE = True
                BUTTONPRINT = True
                Me.Hide()
                Dim frm3 As New frmMAIN
                frm3.Text = frm3.Text & "   نسخة تجريبية"
                frm3.ShowDialog()
            End If
        End If
    End Sub
End Class
