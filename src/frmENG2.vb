''' <summary>
''' A six-tab browser form in which each tab holds a WebBrowser that is pointed at a fixed start
''' page whenever an internet check passes. One toolbar of back, forward, save, print, print preview
''' and bookmark buttons acts on the browser that TABNUMBER selects. Every toolbar handler reads
''' TABNUMBER. Load, Tabs_SelectedIndexChanged (once Load has attached it) and each TabPage Click
''' handler write it. All browsers report into the single ProgressBar1, and five of them write the
''' form caption, so both show whichever browser raised an event last. Bookmarking passes the chosen
''' browser to FAVOURATIES, which builds a safe file name through ToFileName.
''' </summary>
Public Class frmENG2
    Private Sub frmENG2_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Any error in this handler is skipped without notice; other keys fall through the Select
        ' Case and are ignored.
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                ' SendWait blocks until the synthetic Tab keystroke is processed, so Enter moves
                ' focus to the next control in tab order.
                SendKeys.SendWait("{TAB}")
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub frmENG2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When the check fails nothing is set up: TABNUMBER stays 0 and the selection handler is
        ' never attached, so the toolbar does nothing until a TabPage Click handler sets
        ' TABNUMBER.
        If RSSModule.InternetStatus() = True Then
            TABNUMBER = 1
            ' The handler is attached here rather than with Handles, so tab changes are tracked
            ' only after an online Load; TABNUMBER = 1 matches the first tab being selected at
            ' start.
            AddHandler TabControl1.SelectedIndexChanged, AddressOf Tabs_SelectedIndexChanged
            WebBrowser1.ScrollBarsEnabled = True
            ' All six browsers start loading at once, so their progress and title events
            ' interleave on the shared ProgressBar1 and the form caption.
            WebBrowser1.Navigate("http://www.4shared.com/account/dir/LIBRARY1/sharing.html#")
            WebBrowser2.Navigate("http://www.4shared.com/file/LIBRARY2/library.html")
            WebBrowser3.Navigate("http://www.4shared.com/dir/LIBRARY3/sharing.html#")
            WebBrowser4.Navigate("http://www.4shared-china.com/dir/LIBRARY4/sharing.html#")
            WebBrowser5.Navigate("http://www.4shared.com/dir/LIBRARY5/sharing.html#")
            WebBrowser6.Navigate("http://tvtc.gov.sa/Arabic/Departments/Departments/cdd/InformationCenter/Pages/default.aspx?folder=Documents/الكليات%20التقنية/حقائب%20الكليات%20التقنية%20دبلوم%20بالنظام%20الثلثي")
        Else
            ' The message box uses right-to-left reading order, and its default button is Button2
            ' even though only OK is shown.
            MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub

    ''' <summary>
    ''' The form caption gets the last title that changed, which may belong to a tab that is not
    ''' selected; WebBrowser2 has no title handler, so its pages never reach the caption.
    ''' </summary>
    Private Sub WebBrowser6_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBrowser6.DocumentTitleChanged
        On Error Resume Next
        Me.Text = WebBrowser6.DocumentTitle
    End Sub

    ''' <summary>
    ''' WebBrowser1 and WebBrowser6 share this handler.
    ''' </summary>
    Private Sub WebBrowser1_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser1.ProgressChanged, WebBrowser6.ProgressChanged
        ' The range is checked before ProgressBar1 is touched, because setting Value outside
        ' Minimum..Maximum throws; CurrentProgress -1 hides the bar, while 40 of 100 shows it at
        ' 40.
        If e.CurrentProgress < 0 OrElse e.CurrentProgress > e.MaximumProgress Then
            ProgressBar1.Visible = False
            Exit Sub
        End If
        ProgressBar1.Visible = True
        ' Maximum is set before Value so that the new Value is tested against this load's maximum
        ' rather than the one a previous browser left behind.
        ProgressBar1.Maximum = e.MaximumProgress
        ProgressBar1.Value = e.CurrentProgress
        ' Reaching the maximum, for example 100 of 100, hides the bar again.
        If ProgressBar1.Value = e.MaximumProgress Then
            ProgressBar1.Visible = False
        End If
    End Sub
    Private Sub BackButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackButton.Click
        On Error Resume Next
        ' TABNUMBER 1 to 6 picks the browser; 0 or any other value matches no case and the click
        ' does nothing. GoBack with no earlier page returns False and leaves the browser where it
        ' is.
        Select Case TABNUMBER
            Case 1
                WebBrowser1.GoBack()
            Case 2
                WebBrowser2.GoBack()
            Case 3
                WebBrowser3.GoBack()
            Case 4
                WebBrowser4.GoBack()
            Case 5
                WebBrowser5.GoBack()
            Case 6
                WebBrowser6.GoBack()
        End Select
    End Sub
    Private Sub ForwardButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ForwardButton.Click
        On Error Resume Next
        ' Same dispatch as BackButton_Click; GoForward returns False when the browser has no
        ' forward history.
        Select Case TABNUMBER
            Case 1
                WebBrowser1.GoForward()
            Case 2
                WebBrowser2.GoForward()
            Case 3
                WebBrowser3.GoForward()
            Case 4
                WebBrowser4.GoForward()
            Case 5
                WebBrowser5.GoForward()
            Case 6
                WebBrowser6.GoForward()
        End Select
    End Sub

    ''' <summary>
    ''' Unlike WebBrowser1_ProgressChanged there is no range check. A negative CurrentProgress makes
    ''' the Value assignment raise, On Error Resume Next moves on, and the last line then hides the
    ''' bar. WebBrowser3, 4 and 5 follow the same pattern.
    ''' </summary>
    Private Sub WebBrowser2_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser2.ProgressChanged
        On Error Resume Next
        ProgressBar1.Visible = True
        ProgressBar1.Maximum = e.MaximumProgress
        ProgressBar1.Value = e.CurrentProgress
        If e.CurrentProgress < 0 OrElse ProgressBar1.Value = e.MaximumProgress Then ProgressBar1.Visible = False
    End Sub

    Private Sub WebBrowser3_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBrowser3.DocumentTitleChanged
        On Error Resume Next
        Me.Text = WebBrowser3.DocumentTitle
    End Sub
    Private Sub WebBrowser3_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser3.ProgressChanged
        On Error Resume Next
        ProgressBar1.Visible = True
        ProgressBar1.Maximum = e.MaximumProgress
        ProgressBar1.Value = e.CurrentProgress
        If e.CurrentProgress < 0 OrElse ProgressBar1.Value = e.MaximumProgress Then ProgressBar1.Visible = False
    End Sub

    Private Sub WebBrowser4_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBrowser4.DocumentTitleChanged
        On Error Resume Next
        Me.Text = WebBrowser4.DocumentTitle
    End Sub
    Private Sub WebBrowser4_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser4.ProgressChanged
        On Error Resume Next
        ProgressBar1.Visible = True
        ProgressBar1.Maximum = e.MaximumProgress
        ProgressBar1.Value = e.CurrentProgress
        If e.CurrentProgress < 0 OrElse ProgressBar1.Value = e.MaximumProgress Then ProgressBar1.Visible = False
    End Sub
    Private Sub WebBrowser5_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBrowser5.DocumentTitleChanged
        On Error Resume Next
        Me.Text = WebBrowser5.DocumentTitle
    End Sub
    Private Sub WebBrowser5_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser5.ProgressChanged
        On Error Resume Next
        ProgressBar1.Visible = True
        ProgressBar1.Maximum = e.MaximumProgress
        ProgressBar1.Value = e.CurrentProgress
        If e.CurrentProgress < 0 OrElse ProgressBar1.Value = e.MaximumProgress Then ProgressBar1.Visible = False
    End Sub

    Private Sub WebBrowser1_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBrowser1.DocumentTitleChanged
        On Error Resume Next
        Me.Text = WebBrowser1.DocumentTitle()
    End Sub

    Private Sub TabPage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.Click
        ' TABNUMBER is set before the internet check, so the toolbar targets this tab even when
        ' offline; when online, the start page is loaded again and replaces whatever page the tab
        ' was showing.
        On Error Resume Next
        TABNUMBER = 1
        If RSSModule.InternetStatus() = True Then
            WebBrowser1.ScrollBarsEnabled = True
            WebBrowser1.Navigate("http://www.4shared.com/account/dir/LIBRARY1/sharing.html#")
        Else
            MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)

        End If
    End Sub
    Private Sub TabPage2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage2.Click
        On Error Resume Next
        TABNUMBER = 2
        If RSSModule.InternetStatus() = True Then
            WebBrowser2.ScrollBarsEnabled = True
            WebBrowser2.Navigate("http://www.4shared.com/file/LIBRARY2/library.html")
        Else
            MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub

    Private Sub TabPage3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage3.Click
        On Error Resume Next
        TABNUMBER = 3
        If RSSModule.InternetStatus() = True Then
            WebBrowser3.ScrollBarsEnabled = True
            WebBrowser3.Navigate("http://www.4shared.com/dir/LIBRARY3/sharing.html#")
        Else
            MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub

    Private Sub TabPage4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage4.Click
        On Error Resume Next
        TABNUMBER = 4
        If RSSModule.InternetStatus() = True Then
            WebBrowser4.ScrollBarsEnabled = True
            WebBrowser4.Navigate("http://www.4shared-china.com/dir/LIBRARY4/sharing.html#")
        Else
            MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub

    Private Sub TabPage5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage5.Click
        On Error Resume Next
        TABNUMBER = 5
        If RSSModule.InternetStatus() = True Then
            WebBrowser5.ScrollBarsEnabled = True
            WebBrowser5.Navigate("http://www.4shared.com/dir/LIBRARY5/sharing.html#")
        Else
            MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub
    Private Sub ButtonSAVAS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSAVAS.Click
        On Error Resume Next
        ' The Save As dialog is shown for the browser TABNUMBER picks; with TABNUMBER 0 no dialog
        ' appears.
        Select Case TABNUMBER
            Case 1
                WebBrowser1.ShowSaveAsDialog()
            Case 2
                WebBrowser2.ShowSaveAsDialog()
            Case 3
                WebBrowser3.ShowSaveAsDialog()
            Case 4
                WebBrowser4.ShowSaveAsDialog()
            Case 5
                WebBrowser5.ShowSaveAsDialog()
            Case 6
                WebBrowser6.ShowSaveAsDialog()
        End Select
    End Sub
    Private Sub ButtonPRNTPREV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPRNTPREV.Click
        On Error Resume Next
        ' Same dispatch as ButtonSAVAS_Click, here opening the print preview of the selected
        ' browser's current page.
        Select Case TABNUMBER
            Case 1
                WebBrowser1.ShowPrintPreviewDialog()
            Case 2
                WebBrowser2.ShowPrintPreviewDialog()
            Case 3
                WebBrowser3.ShowPrintPreviewDialog()
            Case 4
                WebBrowser4.ShowPrintPreviewDialog()
            Case 5
                WebBrowser5.ShowPrintPreviewDialog()
            Case 6
                WebBrowser6.ShowPrintPreviewDialog()
        End Select
    End Sub
    Private Sub ButtonPRINT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPRINT.Click
        On Error Resume Next
        ' Same dispatch again; the print dialog prints the selected browser's current page.
        Select Case TABNUMBER
            Case 1
                WebBrowser1.ShowPrintDialog()
            Case 2
                WebBrowser2.ShowPrintDialog()
            Case 3
                WebBrowser3.ShowPrintDialog()
            Case 4
                WebBrowser4.ShowPrintDialog()
            Case 5
                WebBrowser5.ShowPrintDialog()
            Case 6
                WebBrowser6.ShowPrintDialog()
        End Select
    End Sub

    ''' <summary>
    ''' Writes an Internet Shortcut file into the user's Favorites folder, named after the page
    ''' title, with a URL= line holding the page address. A page titled "News: Today" is saved as
    ''' "News_ Today.url", because ToFileName replaces the colon. Any exception is reported in a
    ''' message box instead of being raised.
    ''' </summary>
    Private Sub FAVOURATIES(ByVal webbro As WebBrowser)
        Try
            Dim favPath As String
            Dim favName As String = ToFileName(webbro.DocumentTitle)
            ' Url is Nothing before the browser has navigated, so this line then throws and the
            ' Catch shows the message instead of writing a file.
            Dim favURL As String = webbro.Url.ToString
            favPath = Environment.GetFolderPath(Environment.SpecialFolder.Favorites)
            ' File.CreateText overwrites an existing file, so two pages with the same title keep
            ' only the later bookmark.
            Dim bookmarkFile As IO.StreamWriter = IO.File.CreateText(favPath & "\" & favName & ".url")
            bookmarkFile.WriteLine("[InternetShortcut]")
            bookmarkFile.WriteLine("URL=" & favURL)
            bookmarkFile.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    ''' <summary>
    ''' Returns String.Empty for Nothing. Otherwise each character listed by GetInvalidFileNameChars
    ''' is replaced with an underscore, so "a/b?c" becomes "a_b_c". Spaces and dots pass through
    ''' unchanged.
    ''' </summary>
    Private Shared Function ToFileName(ByVal name As String) As String
        If name Is Nothing Then Return String.Empty
        For Each c As Char In IO.Path.GetInvalidFileNameChars()
            name = name.Replace(c, "_"c)
        Next
        Return name
    End Function
    Private Sub ButtonPROPERTY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPROPERTY.Click
        ' FAVOURATIES catches and shows its own exceptions, so On Error Resume Next here covers
        ' only the dispatch.
        On Error Resume Next
        Select Case TABNUMBER
            Case 1
                FAVOURATIES(WebBrowser1)
            Case 2
                FAVOURATIES(WebBrowser2)
            Case 3
                FAVOURATIES(WebBrowser3)
            Case 4
                FAVOURATIES(WebBrowser4)
            Case 5
                FAVOURATIES(WebBrowser5)
            Case 6
                FAVOURATIES(WebBrowser6)
        End Select
    End Sub

    Private Sub TabPage6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage6.Click
        ' Same pattern as TabPage1_Click for the sixth tab and WebBrowser6.
        On Error Resume Next
        TABNUMBER = 6
        If RSSModule.InternetStatus() = True Then
            WebBrowser6.ScrollBarsEnabled = True
            WebBrowser6.Navigate("http://tvtc.gov.sa/Arabic/Departments/Departments/cdd/InformationCenter/Pages/default.aspx?folder=Documents/الكليات%20التقنية/حقائب%20الكليات%20التقنية%20دبلوم%20بالنظام%20الثلثي")
        Else
            MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub

    Private Sub Tabs_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' SelectedIndex is zero-based, so tab index 0 gives TABNUMBER 1 and index 5 gives 6. With
        ' no tab selected it is -1, which gives 0, a value every toolbar handler ignores.
        TABNUMBER = TabControl1.SelectedIndex + 1
    End Sub

    ''' <summary>
    ''' Holds the current tab, where 1 to 6 select WebBrowser1 to WebBrowser6. It is set only by
    ''' Load, tab selection changes and the TabPage Click handlers, and is 0 until then.
    ''' </summary>
    Dim TABNUMBER As Integer
End Class
