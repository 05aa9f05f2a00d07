' Opens a separate tool or browser window for each item in the main form's menus. Each handler
' creates a new instance of a form and shows it modelessly, so repeated clicks open repeated
' windows and the main form stays usable. Online items first call InternetStatus and build the
' window only when it returns True; otherwise they show an Arabic notice that the internet is not
' working. Several handlers reuse frmNewVerion or frmPROGHELP as a generic browser by setting its
' caption and navigating its WebBrowser1 before Show. No state is shared between the handlers, and
' most use On Error Resume Next, so a failing step is skipped and execution continues with the
' next statement.
Imports GoogleSearchAPI
Partial Public Class frmMAIN
    Inherits System.Windows.Forms.Form

#Region "Search in Internet"
    Private Sub MNUSEARCHINTERNET_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUSEARCHINTERNET.Click

        ' Under On Error Resume Next, an exception while checking connectivity or constructing the
        ' search form is not reported, so a click can end with no window and no message.
        On Error Resume Next
        ' The search window is built only when InternetStatus returns True, so an offline user
        ' never gets a window that cannot load anything.
        If InternetStatus() = True Then
            Dim mySearch As New frmGoogleSearch
            mySearch.Show()

        Else
            ' MessageBoxOptions.RtlReading lays the Arabic text out right to left. The box has
            ' only an OK button, so the Button2 default has no button to select, and X is not read
            ' afterwards.
            Dim X As Integer = MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
            ' الانترنت لاتعمل
        End If
    End Sub
#End Region
    Private Sub MNUIPADDRESS_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUIPADDRESS.Click

        On Error Resume Next
        ' Uses the same connectivity gate as the search item, but opens the IP address window.
        If InternetStatus() = True Then
            Dim frm As New frmIPADDRESS()
            frm.Show()
        Else
            Dim X As Integer = MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
            ' الانترنت لاتعمل
        End If

    End Sub
#Region "Search in Internet"
    Private Sub MNULEARNBYINTERNET_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNULEARNBYINTERNET.Click
        On Error Resume Next
        ' Uses the same gate again. Because each handler builds its own form, two clicks give two
        ' independent learning windows.
        If InternetStatus() = True Then
            Dim mysearch2 As New frmLearnByInternet
            mysearch2.Show()
        Else
            Dim X As Integer = MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub
#End Region
    Private Sub MNUNEWEMAIL_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUNEWEMAIL.Click
        On Error Resume Next

        ' Unlike the search items, the mail window opens without a connectivity check, so it can
        ' be opened offline.
        Dim frm As New frmSendEMail()
        frm.Show()

    End Sub

    ''' <summary>
    ''' This handler has no On Error statement, so an exception from the form or from navigation
    ''' propagates out of the click handler.
    ''' </summary>
    Private Sub MNUMOHASEB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUMOHASEB.Click
        Dim frm As New frmNewVerion()
        frm.Text = "حول البرنامج"
        ' The help page is resolved against the executable's folder, not the current directory.
        ' Started from C:\App, it loads C:\App\MyHelp.mht.
        frm.WebBrowser1.Navigate(Application.StartupPath & "\MyHelp.mht")
        frm.Show()
    End Sub

    Private Sub MNUVBBOOKS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If InternetStatus() = True Then
            ' This window gets a caption but no Navigate call, so whatever it displays is decided
            ' by frmbrowsermedia itself.
            Dim brow As New frmbrowsermedia()
            brow.Text = "مكتبة كتب واسطوانات تعليمية وبرامج هندسية"
            brow.Show()
        Else
            Dim X As Integer = MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub

    Private Sub MNUALLBOOKS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If InternetStatus() = True Then
            Dim brow As New frmNewVerion()
            brow.Text = "مكتبة كتب قى كل المجالات"
            ' Navigation is started before Show, so the page may already be loading when the
            ' window first appears.
            brow.WebBrowser1.Navigate("http://www.kutub.info/library")
            brow.Show()
        Else
            Dim X As Integer = MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub

    Private Sub MNOACCESSPRINTREPORT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNOACCESSPRINTREPORT.Click
        On Error Resume Next
        ' The report-printing window opens without any connectivity check.
        Dim frm As New frmAccessPrintReport()
        frm.Show()
    End Sub

    Private Sub MNUDISPLAYRSS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUDISPLAYRSS.Click
        On Error Resume Next

        ' Creates Form2 and shows it. Any error in its construction is swallowed by the On Error
        ' statement above.
        Dim fr As New Form2()
        fr.Show()
    End Sub

    Private Sub mnuaddsourcenews_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuaddsourcenews.Click
        On Error Resume Next
        ' A new frmRSS3 is made on each click, so any news sources entered are held by that
        ' instance only.
        Dim frm As New frmRSS3
        frm.Show()
    End Sub

    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If InternetStatus() = True Then
            ' Same caption and address as MNUALLBOOKS_Click, but hosted in frmPROGHELP instead of
            ' frmNewVerion.
            Dim brow As New frmPROGHELP()
            brow.Text = "مكتبة كتب قى كل المجالات"
            brow.WebBrowser1.Navigate("http://www.kutub.info/library")
            brow.Show()
        Else
            Dim X As Integer = MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub

    Private Sub MNUIMAGE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUIMAGE.Click
        On Error Resume Next
        ' Opens frm_Main as a separate modeless window alongside this one.
        Dim frm As New frm_Main()
        frm.Show()
    End Sub

    Private Sub MNOLAWER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The lawyer, first and second library items all follow one pattern: check connectivity,
        ' caption the shared browser form, navigate, then show.
        If InternetStatus() = True Then
            Dim brow As New frmNewVerion()
            brow.Text = "مكتبة المحامى"
            brow.WebBrowser1.Navigate("http://library.example/shares/lawyer")
            brow.Show()
        Else
            Dim X As Integer = MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)

        End If
    End Sub

    Private Sub MNOLIB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If InternetStatus() = True Then
            Dim brow As New frmNewVerion()
            brow.Text = "مكتبة المحاسب الأولى"
            ' Each library item navigates to its own fixed page under the same shares path.
            brow.WebBrowser1.Navigate("http://library.example/shares/first")
            brow.Show()
        Else
            Dim X As Integer = MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)

        End If
    End Sub

    Private Sub MNULIB2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If InternetStatus() = True Then
            Dim brow As New frmNewVerion()
            brow.Text = "مكتبة المحاسب الثانية"
            ' This is the second library page of the set.
            brow.WebBrowser1.Navigate("http://library.example/shares/second")
            brow.Show()
        Else
            Dim X As Integer = MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)

        End If
    End Sub

    Private Sub MNUEDITOR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUEDITOR.Click
        On Error Resume Next
        ' The editor window needs no connectivity and is simply created and shown.
        Dim frm As New frm_Editor()
        frm.Show()
    End Sub

    Private Sub MNULIB3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Unlike MNOLIB1 and MNULIB2, this item and the ones below skip InternetStatus. When
        ' offline, the browser window still opens and only the navigation fails.
        On Error Resume Next
        Dim frm As New frmNewVerion()
        frm.Text = "مكتبة برامج وكتب  الكترونية"
        frm.WebBrowser1.Navigate("http://library.example/shares/third")
        frm.Show()
    End Sub

    Private Sub MNULIB4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        Dim frm As New frmNewVerion()
        frm.Text = "مكتبة برامج وكتب  الكترونية"
        ' Same caption as MNULIB3_Click, but a different page, so two open windows can look
        ' identical apart from their content.
        frm.WebBrowser1.Navigate("http://library.example/shares/fourth")
        frm.Show()
    End Sub

    Private Sub MNUSYSTEMINFORMATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUSYSTEMINFORMATION.Click
        ' Process.Start finds msinfo32.exe by name through the normal executable search. The
        ' returned Process object is kept in frm but not used further.
        Try
            Dim frm As Process = System.Diagnostics.Process.Start("msinfo32.exe")
        Catch ex As Exception
            ' Any start failure, for example when the executable cannot be found, is shown as the
            ' bare exception message.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub mnureadquran_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnureadquran.Click
        On Error Resume Next
        ' The Quran reader is local and opens without a connectivity check.
        Dim frm As New frmQuran
        frm.Show()
    End Sub

    Private Sub MNUAIA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUAIA.Click
        On Error Resume Next
        ' Creates frmAIA and shows it modelessly, with errors swallowed.
        Dim frm As New frmAIA
        frm.Show()
    End Sub

    Private Sub MNUQURANSEARCH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUQURANSEARCH.Click
        On Error Resume Next
        ' Search over the Quran text is a separate window from the reader opened above.
        Dim frm As New frmSEARCHOFQURAN()
        frm.Show()
    End Sub

    Private Sub MNICONNECTUS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNICONNECTUS.Click
        On Error Resume Next
        ' The contact window opens without checking connectivity first.
        Dim frm As New frmConnect()
        frm.Show()
    End Sub

    Private Sub MNUASLAMIC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        ' This opens frmAslamic, whereas the handler that actually declares Handles
        ' MNUASLAMIC.Click is MNUASLAMIC_Click_1, which opens frmPublicLibrary.
        Dim frm As New frmAslamic()
        frm.Show()
    End Sub

    Private Sub MNU85_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        Dim frm As New frmNewVerion()
        frm.Text = "مكتبة برامج وكتب  الكترونية"
        ' Follows the same caption-navigate-show sequence as the other library items, with errors
        ' swallowed.
        frm.WebBrowser1.Navigate("http://www.absba.info/pafile/pafiledb.php")
        frm.Show()
    End Sub

    Private Sub MNU100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        Dim frm As New frmNewVerion()
        frm.Text = "مكتبة تعليم البرامج  صوت وصورة من الأنترنت"
        ' The caption is set before Show, so the window appears already titled.
        frm.WebBrowser1.Navigate("http://www.freelearn110.com/")
        frm.Show()
    End Sub

    Private Sub MNUENG2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        ' Each engineering window is created fresh on every call.
        Dim frm As New frmENG2()
        frm.Show()
    End Sub

    Private Sub MNUENG3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        ' Same create-and-show pattern as MNUENG2_Click.
        Dim frm As New frmENG3()
        frm.Show()
    End Sub

    Private Sub MNU95_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        Dim frm As New frmNewVerion()
        frm.Text = "مكتبة برامج وكتب  الكترونية"
        ' This is the fifth page of the shares set, with the same caption as the third and fourth.
        frm.WebBrowser1.Navigate("http://library.example/shares/fifth")
        frm.Show()
    End Sub

    Private Sub MNUASLAMIC_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUASLAMIC.Click
        On Error Resume Next
        ' Sets the window's caption here, overriding whatever caption the form sets for itself
        ' before it is shown.
        Dim frm As New frmPublicLibrary()
        frm.Text = "المكتبة الشاملة"
        frm.Show()
    End Sub

    Private Sub MNUCODE_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUCODE.Click
        Try
            ' The executable path is built from the startup folder, and the Integer 1 is passed
            ' through as the argument string "1".
            Process.Start(Application.StartupPath & "\Code Library\GardeTix Code Library.exe", 1)
        Catch ex As Exception
            ' Message and source are joined with no separator between them, so they read as one
            ' run of text.
            MessageBox.Show(ex.Message & ex.Source)
        End Try
    End Sub

    Private Sub MNUDOWNLOAD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUDOWNLOAD.Click
        On Error Resume Next
        ' The download window opens regardless of connectivity, so any connection handling is left
        ' to frmDownload.
        Dim frm As New frmDownload
        frm.Show()
    End Sub

    ' SQL Server screens of the MAINSQL menu.
    Private Sub MNUNEWSATABASE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUNEWSATABASE.Click
        ' Each SQL Server screen below is independent: it opens its own window and relies on its
        ' form for any connection and server selection.
        On Error Resume Next
        Dim frm As New frmNewDatabase
        frm.Show()
    End Sub

    Private Sub MNUDELDATABASE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUDELDATABASE.Click
        On Error Resume Next
        ' The menu item for deleting a database opens frmDelDataTable.
        Dim frm As New frmDelDataTable
        frm.Show()
    End Sub

    Private Sub MNUSCRIPT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUSCRIPT.Click
        On Error Resume Next
        ' Opens the script-generation window with no arguments, so the target is chosen inside
        ' frmGenerateScript.
        Dim frm As New frmGenerateScript
        frm.Show()
    End Sub

    Private Sub MNUBROWSERDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUBROWSERDB.Click
        On Error Resume Next
        ' Opens the database browser window.
        Dim frm As New frmShowDB
        frm.Show()
    End Sub

    Private Sub MENUATTACH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENUATTACH.Click
        On Error Resume Next
        ' Attaching a database is handled entirely inside frmSQLAttach.
        Dim frm As New frmSQLAttach
        frm.Show()
    End Sub

    Private Sub BackupDatabaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackupDatabaseToolStripMenuItem.Click
        On Error Resume Next
        ' Backup and restore are separate windows and share no state through this form.
        Dim frm As New frmBackup
        frm.Show()
    End Sub

    Private Sub MNURESTOREDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNURESTOREDB.Click
        On Error Resume Next
        ' Opens the restore window, with any construction error swallowed.
        Dim frm As New frmRestore
        frm.Show()
    End Sub

    Private Sub MNUDEATCH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUDEATCH.Click
        On Error Resume Next
        ' Opens the detach window, the counterpart to the attach screen above.
        Dim frm As New frmDetach
        frm.Show()
    End Sub

    Private Sub MNUPLAYER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUPLAYER.Click
        On Error Resume Next
        ' Opens the media player as another modeless window.
        Dim frm As New frmEgyPlayer()
        frm.Show()
    End Sub

    Private Sub MNUTRANSLATE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUTRANSLATE.Click
        On Error Resume Next
        ' The translation window opens without a connectivity check.
        Dim frm As New frmTranslate()
        frm.Show()
    End Sub

    Private Sub MENU25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU25.Click
        On Error Resume Next
        ' Creates frmJAWAL on each click and shows it modelessly.
        Dim frm As New frmJAWAL()
        frm.Show()
    End Sub

    Private Sub MNUSEARCHCUSTPMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUSEARCHCUSTPMS.Click
        On Error Resume Next
        ' Creates the customs search window and shows it, with errors swallowed.
        Dim frm As New frmSearchCustoms()
        frm.Show()
    End Sub

#Region "Access databases, code library and news ticker"
    Private Sub MNUNEWFACCESS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUNEWFACCESS.Click
        On Error Resume Next
        ' The Access items mirror the SQL Server ones: the new file, create and backup windows
        ' each work independently.
        Dim frm As New frmNewFileAccess
        frm.Show()
    End Sub

    Private Sub MNUCREATEDBACCESS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUCREATEDBACCESS.Click
        On Error Resume Next
        ' Creates the window for building an Access database.
        Dim frm As New frmCreateDatabaseAccess
        frm.Show()
    End Sub

    Private Sub MNUPRESSTUREDATABASEACCESS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUPRESSTUREDATABASEACCESS.Click
        On Error Resume Next
        ' The menu item named for compression opens frmBackupAccess.
        Dim frm As New frmBackupAccess
        frm.Show()
    End Sub

    Private Sub MNUVODE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUVODE.Click
        On Error Resume Next
        ' Opens the in-app code library window, distinct from the external executable started by
        ' MNUCODE_Click_1.
        Dim frm As New frmLibraryCode
        frm.Show()
    End Sub

    ''' <summary>
    ''' This handler is attached to two events, the MNURSS menu item and CMENU14, so both open the
    ''' same kind of Form1 window.
    ''' </summary>
    Private Sub MNURSS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNURSS.Click, CMENU14.Click
        On Error Resume Next
        Dim frm As New Form1
        frm.Show()
    End Sub
#End Region


    Private Sub ألةحاسيةToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ألةحاسيةToolStripMenuItem.Click
        On Error Resume Next
        ' The Arabic-named menu item opens calculatorform, again as a new modeless instance on
        ' each click.
        Dim frm As New calculatorform()
        frm.Show()
    End Sub

End Class
