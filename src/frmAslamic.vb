''' <summary>
''' Hosts eight embedded web browsers, one per tab page, each opened at a fixed start page, with one
''' set of toolbar buttons and one progress bar shared among them. TABNUMBER connects the two sides:
''' Load, the tab selection handler and the TabPageN_Click handlers set it, and each toolbar handler
''' (back, forward, save, print preview, print, favourite shortcut) switches on it to pick a
''' browser. Every browser's ProgressChanged event drives the single ProgressBar1, and every
''' DocumentTitleChanged event rewrites the form caption, so both reflect whichever browser reported
''' last, not necessarily the visible tab. Navigation starts only when InternetStatus() returns
''' True; otherwise a right-to-left information message box is shown. Enter acts as Tab and Escape
''' closes the form.
''' </summary>
Public Class frmAslamic
    ''' <summary>
    ''' 1-based index of the tab the toolbar buttons act on. Load (to 1), tab selection changes and
    ''' the TabPageN_Click handlers set it. If Load finds no connection it stays 0, so no Select Case
    ''' matches and the buttons do nothing until a tab page is clicked.
    ''' </summary>
    Dim TABNUMBER As Integer

    ''' <summary>
    ''' Keyboard shortcuts for the form; keys other than Enter and Escape fall through the Select
    ''' Case untouched.
    ''' </summary>
    Private Sub frmAslamic_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                ' SendWait sends a Tab keystroke and blocks until it is processed, so Enter moves
                ' focus to the next control in tab order.
                SendKeys.SendWait("{TAB}")
            Case Keys.Escape
                Me.Close()

        End Select
    End Sub

    Private Sub frmAslamic_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When online, sets the starting tab, hooks tab selection and starts every browser loading
        ' at once; when offline, only the message box appears, no browser navigates and the
        ' selection handler is never attached.
        If InternetStatus() = True Then
            TABNUMBER = 1
            ' Attached here with AddHandler rather than Handles, so it only exists after a
            ' successful connection check; without it, switching tabs would leave TABNUMBER
            ' pointing at the old browser.
            AddHandler TabControl1.SelectedIndexChanged, AddressOf Tabs_SelectedIndexChanged
            WebBrowser1.ScrollBarsEnabled = True
            ' All eight navigations run concurrently, and each one's ProgressChanged feeds the
            ' same ProgressBar1, so the bar can jump between different browsers' values until they
            ' all finish.
            WebBrowser1.Navigate("http://www.4shared.com/dir/1758505/dc9a8074/Tajweed.html#")
            WebBrowser2.Navigate("http://www.4shared.com/dir/2365322/6bf6f161/sharing.html#")
            WebBrowser3.Navigate("http://www.moslim.se/download/html/ayman/ayman_vuxen/ayman_vuxen.html")
            WebBrowser4.Navigate("http://www.nabulsi.com/video/video.php")
            WebBrowser5.Navigate("http://www.nessma.com/")
            WebBrowser6.Navigate("http://islamport.com/index2.html")
            WebBrowser7.Navigate("http://www.megaupload.com/?f=2MSQJPSJ")
            WebBrowser8.Navigate("http://www.4shared.com/dir/11986805/a6c6fb59/____.html#")
        Else : MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub

    ''' <summary>
    ''' Shows download progress on the shared bar and hides it when loading ends. Example:
    ''' MaximumProgress 10000 and CurrentProgress 5000 shows the bar half full; CurrentProgress
    ''' 10000 equals the maximum, so the bar is hidden.
    ''' </summary>
    Private Sub WebBrowser1_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser1.ProgressChanged
        On Error Resume Next
        ProgressBar1.Visible = True
        ' Maximum is set before Value because Value must lie between Minimum and Maximum; setting
        ' Value first against an old smaller Maximum would throw.
        ProgressBar1.Maximum = e.MaximumProgress
        ProgressBar1.Value = e.CurrentProgress
        ' A negative CurrentProgress makes the Value assignment above throw, but On Error Resume
        ' Next carries on to this test, which then hides the bar.
        If e.CurrentProgress < 0 OrElse ProgressBar1.Value = e.MaximumProgress Then
            ProgressBar1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Goes back in the browser chosen by TABNUMBER; when it is 0 or above 8 nothing matches and
    ''' the click does nothing. On Error Resume Next swallows any failure from GoBack.
    ''' </summary>
    Private Sub BackButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackButton.Click
        On Error Resume Next
        Select Case TABNUMBER
            Case 1 : WebBrowser1.GoBack()
            Case 2 : WebBrowser2.GoBack()
            Case 3 : WebBrowser3.GoBack()
            Case 4 : WebBrowser4.GoBack()
            Case 5 : WebBrowser5.GoBack()
            Case 6 : WebBrowser6.GoBack()
            Case 7 : WebBrowser7.GoBack()
            Case 8 : WebBrowser8.GoBack()
        End Select

    End Sub

    ''' <summary>
    ''' Same TABNUMBER dispatch as BackButton_Click, moving forward in history instead.
    ''' </summary>
    Private Sub ForwardButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ForwardButton.Click
        On Error Resume Next
        Select Case TABNUMBER
            Case 1 : WebBrowser1.GoForward()
            Case 2 : WebBrowser2.GoForward()
            Case 3 : WebBrowser3.GoForward()
            Case 4 : WebBrowser4.GoForward()
            Case 5 : WebBrowser5.GoForward()
            Case 6 : WebBrowser6.GoForward()
            Case 7 : WebBrowser7.GoForward()
            Case 8 : WebBrowser8.GoForward()
        End Select

    End Sub

    ''' <summary>
    ''' Mirrors this browser's page title into the form caption whenever it changes, even while
    ''' another tab is showing.
    ''' </summary>
    Private Sub WebBrowser2_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBrowser2.DocumentTitleChanged
        On Error Resume Next
        Me.Text = WebBrowser2.DocumentTitle
    End Sub

    Private Sub WebBrowser2_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser2.ProgressChanged
        On Error Resume Next
        ProgressBar1.Visible = True
        ProgressBar1.Maximum = e.MaximumProgress
        ProgressBar1.Value = e.CurrentProgress
        If e.CurrentProgress < 0 OrElse ProgressBar1.Value = e.MaximumProgress Then
            ProgressBar1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' One handler serves browsers 3, 6 and 7; it reads the title from sender, so it always shows
    ''' the title of the browser that raised the event.
    ''' </summary>
    Private Sub WebBrowser3_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBrowser3.DocumentTitleChanged, WebBrowser6.DocumentTitleChanged, WebBrowser7.DocumentTitleChanged
        On Error Resume Next
        Me.Text = DirectCast(sender, WebBrowser).DocumentTitle
    End Sub
    Private Sub WebBrowser3_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser3.ProgressChanged
        On Error Resume Next
        ProgressBar1.Visible = True
        ProgressBar1.Maximum = e.MaximumProgress
        ProgressBar1.Value = e.CurrentProgress
        If e.CurrentProgress < 0 OrElse ProgressBar1.Value = e.MaximumProgress Then
            ProgressBar1.Visible = False
        End If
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
        If e.CurrentProgress < 0 OrElse ProgressBar1.Value = e.MaximumProgress Then
            ProgressBar1.Visible = False
        End If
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
        If e.CurrentProgress < 0 OrElse ProgressBar1.Value = e.MaximumProgress Then
            ProgressBar1.Visible = False
        End If
    End Sub

    Private Sub WebBrowser1_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBrowser1.DocumentTitleChanged
        On Error Resume Next
        Me.Text = WebBrowser1.DocumentTitle
    End Sub

    ''' <summary>
    ''' Clicking a tab page makes it the toolbar target and reloads its start page, discarding
    ''' whatever page that browser had navigated to.
    ''' </summary>
    Private Sub TabPage1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage1.Click
        On Error Resume Next
        TABNUMBER = 1
        ' Rechecked on each click, so a tab whose Load navigation was skipped for lack of a
        ' connection loads once the connection returns.
        If InternetStatus() = True Then

            WebBrowser1.ScrollBarsEnabled = True
            WebBrowser1.Navigate("http://www.4shared.com/dir/1758505/dc9a8074/Tajweed.html#")
        Else
            MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If

    End Sub

    ''' <summary>
    ''' Same as TabPage1_Click for tab 2 and its start page.
    ''' </summary>
    Private Sub TabPage2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage2.Click
        On Error Resume Next
        TABNUMBER = 2
        If InternetStatus() = True Then
            WebBrowser2.ScrollBarsEnabled = True
            WebBrowser2.Navigate("http://www.4shared.com/dir/2365322/6bf6f161/sharing.html#")
        Else : MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub

    Private Sub TabPage3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage3.Click
        On Error Resume Next
        TABNUMBER = 3
        If InternetStatus() = True Then
            WebBrowser3.ScrollBarsEnabled = True
            WebBrowser3.Navigate("http://www.moslim.se/download/html/ayman/ayman_vuxen/ayman_vuxen.html")
        Else : MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub

    Private Sub TabPage4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage4.Click
        On Error Resume Next
        TABNUMBER = 4
        If InternetStatus() = True Then
            WebBrowser4.ScrollBarsEnabled = True
            WebBrowser4.Navigate("http://www.nabulsi.com/video/video.php")
        Else : MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub

    Private Sub TabPage5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage5.Click
        On Error Resume Next
        TABNUMBER = 5
        If InternetStatus() = True Then
            WebBrowser5.ScrollBarsEnabled = True
            WebBrowser5.Navigate("http://www.nessma.com/")
        Else : MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub

    ''' <summary>
    ''' Opens the save dialog of the browser chosen by TABNUMBER; values outside 1 to 8 do nothing.
    ''' </summary>
    Private Sub ButtonSAVAS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSAVAS.Click
        On Error Resume Next
        Select Case TABNUMBER
            Case 1 : WebBrowser1.ShowSaveAsDialog()
            Case 2 : WebBrowser2.ShowSaveAsDialog()
            Case 3 : WebBrowser3.ShowSaveAsDialog()
            Case 4 : WebBrowser4.ShowSaveAsDialog()
            Case 5 : WebBrowser5.ShowSaveAsDialog()
            Case 6 : WebBrowser6.ShowSaveAsDialog()
            Case 7 : WebBrowser7.ShowSaveAsDialog()
            Case 8 : WebBrowser8.ShowSaveAsDialog()

        End Select
    End Sub

    ''' <summary>
    ''' Opens the print preview of the browser chosen by TABNUMBER, with the same 1 to 8 dispatch.
    ''' </summary>
    Private Sub ButtonPRNTPREV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPRNTPREV.Click
        On Error Resume Next
        Select Case TABNUMBER
            Case 1 : WebBrowser1.ShowPrintPreviewDialog()
            Case 2 : WebBrowser2.ShowPrintPreviewDialog()
            Case 3 : WebBrowser3.ShowPrintPreviewDialog()
            Case 4 : WebBrowser4.ShowPrintPreviewDialog()
            Case 5 : WebBrowser5.ShowPrintPreviewDialog()
            Case 6 : WebBrowser6.ShowPrintPreviewDialog()
            Case 7 : WebBrowser7.ShowPrintPreviewDialog()
            Case 8 : WebBrowser8.ShowPrintPreviewDialog()

        End Select
    End Sub

    ''' <summary>
    ''' Opens the print dialog of the browser chosen by TABNUMBER, with the same 1 to 8 dispatch.
    ''' </summary>
    Private Sub ButtonPRINT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPRINT.Click
        On Error Resume Next
        Select Case TABNUMBER
            Case 1 : WebBrowser1.ShowPrintDialog()
            Case 2 : WebBrowser2.ShowPrintDialog()
            Case 3 : WebBrowser3.ShowPrintDialog()
            Case 4 : WebBrowser4.ShowPrintDialog()
            Case 5 : WebBrowser5.ShowPrintDialog()
            Case 6 : WebBrowser6.ShowPrintDialog()
            Case 7 : WebBrowser7.ShowPrintDialog()
            Case 8 : WebBrowser8.ShowPrintDialog()

        End Select
    End Sub

    ''' <summary>
    ''' Saves the browser's current page as an Internet Shortcut file in the user's Favorites
    ''' folder, named after the page title. Any exception, from title cleanup through file writing,
    ''' is caught and shown as an error message box instead of escaping to the caller.
    ''' </summary>
    Private Sub FAVOURATIES(ByVal webbro As WebBrowser)

        Try
            Dim _W As IO.StreamWriter
            Dim favpath As String

            Dim url As String
            Dim title As String
            title = webbro.DocumentTitle
            ' Replaces each character not allowed in file names so the title can become a file
            ' name. Example: the title "A/B:C" becomes "A_B_C", giving the file A_B_C.url.
            For Each c As Char In IO.Path.GetInvalidFileNameChars()
                title = title.Replace(c, "_"c)
            Next
            ' Url is Nothing while the browser has not navigated, so ToString throws here and the
            ' Catch shows the error instead of writing a file.
            url = webbro.Url.ToString

            favpath = Environment.GetFolderPath(Environment.SpecialFolder.Favorites)
            ' File.CreateText overwrites an existing file, so saving two pages with the same
            ' cleaned title keeps only the later URL.
            _W = IO.File.CreateText(favpath & "\" & title & ".url")
            ' The section header followed by a URL= line is the Internet Shortcut format that
            ' gives the .url file its target.
            _W.WriteLine("[InternetShortcut]")
            _W.WriteLine("URL=" & url)
            _W.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    ''' <summary>
    ''' Despite the button's name, this saves a favourite shortcut for the browser chosen by
    ''' TABNUMBER; values outside 1 to 8 do nothing.
    ''' </summary>
    Private Sub ButtonPROPERTY_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonPROPERTY.Click
        On Error Resume Next
        Select Case TABNUMBER
            Case 1 : FAVOURATIES(WebBrowser1)
            Case 2 : FAVOURATIES(WebBrowser2)
            Case 3 : FAVOURATIES(WebBrowser3)
            Case 4 : FAVOURATIES(WebBrowser4)
            Case 5 : FAVOURATIES(WebBrowser5)
            Case 6 : FAVOURATIES(WebBrowser6)
            Case 7 : FAVOURATIES(WebBrowser7)
            Case 8 : FAVOURATIES(WebBrowser8)

        End Select
    End Sub

    ''' <summary>
    ''' Same show, set Maximum, set Value, then hide logic as WebBrowser1_ProgressChanged, applied
    ''' to browser 6.
    ''' </summary>
    Private Sub WebBrowser6_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser6.ProgressChanged
        On Error Resume Next
        ProgressBar1.Visible = True
        ProgressBar1.Maximum = e.MaximumProgress
        ProgressBar1.Value = e.CurrentProgress
        If e.CurrentProgress < 0 OrElse ProgressBar1.Value = e.MaximumProgress Then
            ProgressBar1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same progress logic as WebBrowser1_ProgressChanged, applied to browser 7.
    ''' </summary>
    Private Sub WebBrowser7_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser7.ProgressChanged
        On Error Resume Next
        ProgressBar1.Visible = True
        ProgressBar1.Maximum = e.MaximumProgress
        ProgressBar1.Value = e.CurrentProgress
        If e.CurrentProgress < 0 OrElse ProgressBar1.Value = e.MaximumProgress Then
            ProgressBar1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same as TabPage1_Click for tab 6 and its start page.
    ''' </summary>
    Private Sub TabPage6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage6.Click
        On Error Resume Next
        TABNUMBER = 6
        If InternetStatus() = True Then
            WebBrowser6.ScrollBarsEnabled = True
            WebBrowser6.Navigate("http://islamport.com/index2.html")
        Else : MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub

    ''' <summary>
    ''' Same as TabPage1_Click for tab 7 and its start page.
    ''' </summary>
    Private Sub TabPage7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage7.Click
        On Error Resume Next
        TABNUMBER = 7
        If InternetStatus() = True Then
            WebBrowser7.ScrollBarsEnabled = True
            WebBrowser7.Navigate("http://www.megaupload.com/?f=2MSQJPSJ")
        Else : MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub

    ''' <summary>
    ''' Same as TabPage1_Click for tab 8 and its start page.
    ''' </summary>
    Private Sub TabPage8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage8.Click
        On Error Resume Next
        TABNUMBER = 8
        If InternetStatus() = True Then
            WebBrowser8.ScrollBarsEnabled = True
            WebBrowser8.Navigate("http://www.4shared.com/dir/11986805/a6c6fb59/____.html#")
        Else : MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub

    ''' <summary>
    ''' Mirrors browser 8's title into the form caption whenever it changes.
    ''' </summary>
    Private Sub WebBrowser8_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBrowser8.DocumentTitleChanged
        On Error Resume Next
        Me.Text = WebBrowser8.DocumentTitle
    End Sub

    ''' <summary>
    ''' Same progress logic as WebBrowser1_ProgressChanged, applied to browser 8.
    ''' </summary>
    Private Sub WebBrowser8_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser8.ProgressChanged
        On Error Resume Next
        ProgressBar1.Visible = True
        ProgressBar1.Maximum = e.MaximumProgress
        ProgressBar1.Value = e.CurrentProgress
        If e.CurrentProgress < 0 OrElse ProgressBar1.Value = e.MaximumProgress Then
            ProgressBar1.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Keeps TABNUMBER on the selected tab; it relies on tab page order matching WebBrowser
    ''' numbering, since the index alone picks the browser.
    ''' </summary>
    Private Sub Tabs_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' SelectedIndex is 0-based and TABNUMBER 1-based: the second tab, index 1, gives 2. An
        ' index of -1, meaning no selection, gives 0, which no toolbar Select Case matches.
        TABNUMBER = TabControl1.SelectedIndex + 1
    End Sub
End Class
