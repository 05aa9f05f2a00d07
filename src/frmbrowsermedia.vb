''' <summary>
''' Hosts six embedded web browsers on the pages of TabControl1 and loads a fixed start page into
''' each one when the form loads and InternetStatus() is True. The TABNUMBER field is the only state
''' the handlers share: tab changes and tab page clicks write it, and the Back, Forward, Save As,
''' Print Preview, Print and shortcut buttons read it to pick which browser to act on. Every browser
''' reports into the one ProgressBar1, and most of them also report into the form caption, so the
''' last browser to raise an event wins. Enter moves focus to the next control and Escape closes the
''' form.
''' </summary>
Public Class frmbrowsermedia
    ''' <summary>
    ''' Set by Load (to 1), tab selection changes and the TabPageN_Click handlers. If
    ''' InternetStatus() is False at load, it stays 0, and every Select Case on it does nothing until
    ''' a tab page is clicked.
    ''' </summary>
    Dim TABNUMBER As Integer
    Private Sub frmbrowsermedia_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Every handler here uses On Error Resume Next, so a failing statement is skipped silently
        ' and execution continues with the next line.
        On Error Resume Next
        Select Case e.KeyCode
            Case (Keys.Enter)
                ' SendWait simulates a Tab keystroke and blocks until it has been processed, so
                ' Enter moves focus to the next control instead of being passed on.
                SendKeys.SendWait("{TAB}")
            Case (Keys.Escape)
                Me.Close()

        End Select
    End Sub
    Private Sub frmbrowsermedia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connectivity check gates both the initial navigation and the wiring of the tab
        ' handler below.
        If InternetStatus() Then
            TABNUMBER = 1
            ' The handler is attached here at run time rather than with Handles, so it exists only
            ' when the form loaded online. When offline, switching tabs leaves TABNUMBER unchanged
            ' and only the TabPageN_Click handlers update it.
            AddHandler TabControl1.SelectedIndexChanged, AddressOf Tabs_SelectedIndexChanged
            WebBrowser1.ScrollBarsEnabled = True
            ' All six browsers start loading now, in the background, whether or not their tab is
            ' visible, so their progress events can interleave on the shared ProgressBar1.
            WebBrowser1.Navigate("http://library.example/account/dir/lib1/sharing.html#")
            WebBrowser2.Navigate("http://library.example/dir/lib2/sharing.html#")
            WebBrowser3.Navigate("http://library.example/dir/lib3/sharing.html")
            WebBrowser4.Navigate("http://library.example/dir/lib4/sharing.html")
            WebBrowser5.Navigate("http://library.example/dir/lib5/sharing.html")
            WebBrowser6.Navigate("http://library.example/account/dir/lib6/sharing.html?rnd=69")
        Else
            ' Offline, the form still opens with empty browsers and this right-to-left message box
            ' is shown.
            MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If

    End Sub


    Private Sub WebBrowser6_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBrowser6.DocumentTitleChanged
        On Error Resume Next
        ' Any browser whose title changes overwrites the form caption, so the caption may describe
        ' a page on a tab other than the selected one.
        Me.Text = WebBrowser6.DocumentTitle
    End Sub

    ''' <summary>
    ''' This one handler serves both WebBrowser6 and WebBrowser1. The other browsers repeat the same
    ''' logic in their own handlers, and all of them drive the single ProgressBar1.
    ''' </summary>
    Private Sub WebBrowser1_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser6.ProgressChanged, WebBrowser1.ProgressChanged
        On Error Resume Next
        Me.ProgressBar1.Visible = True
        ' Maximum is set before Value so that Value is checked against the current range. With the
        ' default Minimum of 0, a negative CurrentProgress makes the Value assignment fail, Resume
        ' Next skips it, and the If below still hides the bar.
        Me.ProgressBar1.Maximum = e.MaximumProgress
        Me.ProgressBar1.Value = e.CurrentProgress
        ' Worked cases: with Maximum 10000, a CurrentProgress of 5000 keeps the bar visible, 10000
        ' hides it, and -1 hides it through the negative test.
        If e.CurrentProgress < 0 OrElse Me.ProgressBar1.Value = e.MaximumProgress Then
            Me.ProgressBar1.Visible = False
        End If
    End Sub

    Private Sub BackButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackButton.Click
        On Error Resume Next
        ' TABNUMBER is 0 when the form loaded offline and no tab page has been clicked yet, so no
        ' case matches and nothing happens. The Forward, Save As, Print Preview, Print and
        ' shortcut buttons follow the same rule.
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
    ''' Same logic as WebBrowser1_ProgressChanged, applied to WebBrowser2's events.
    ''' </summary>
    Private Sub WebBrowser2_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser2.ProgressChanged
        On Error Resume Next
        ProgressBar1.Visible = True
        ProgressBar1.Maximum = e.MaximumProgress
        ProgressBar1.Value = e.CurrentProgress
        If e.CurrentProgress < 0 OrElse ProgressBar1.Value = e.MaximumProgress Then
            ProgressBar1.Visible = False
        End If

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
    ''' Sets the active tab, then navigates that page's browser back to its start page. The current
    ''' page is discarded and a new history entry is added, so Back returns to where the user was.
    ''' </summary>
    Private Sub TabPage1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage1.Click
        On Error Resume Next
        TABNUMBER = 1
        If InternetStatus() Then
            WebBrowser1.ScrollBarsEnabled = True
            WebBrowser1.Navigate("http://library.example/account/dir/lib1/sharing.html#")
        Else
            ' If the check fails, TABNUMBER is still updated, so the toolbar buttons act on this
            ' tab's browser as it stands.
            MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub

    Private Sub TabPage2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage2.Click
        On Error Resume Next
        TABNUMBER = 2
        If InternetStatus() Then
            WebBrowser2.ScrollBarsEnabled = True
            WebBrowser2.Navigate("http://library.example/dir/lib2/sharing.html#")
        Else
            MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub
    Private Sub TabPage3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage3.Click
        On Error Resume Next
        TABNUMBER = 3
        If InternetStatus() Then
            WebBrowser3.ScrollBarsEnabled = True
            WebBrowser3.Navigate("http://library.example/dir/lib3/sharing.html")
        Else
            MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub

    Private Sub TabPage4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage4.Click
        On Error Resume Next
        TABNUMBER = 4
        If InternetStatus() Then
            WebBrowser4.ScrollBarsEnabled = True
            WebBrowser4.Navigate("http://library.example/dir/lib4/sharing.html")
        Else
            MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub

    Private Sub TabPage5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage5.Click
        On Error Resume Next
        TABNUMBER = 5
        If InternetStatus() Then
            WebBrowser5.ScrollBarsEnabled = True
            WebBrowser5.Navigate("http://library.example/dir/lib5/sharing.html")
        Else
            MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub

    ''' <summary>
    ''' Opens the browser's own Save As dialog for the document shown on the tab chosen by
    ''' TABNUMBER.
    ''' </summary>
    Private Sub ButtonSAVAS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSAVAS.Click
        On Error Resume Next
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
    ''' Writes an Internet shortcut (.url) file for the browser's current page into the user's
    ''' Favorites folder. The file name is the page title with every invalid file name character
    ''' replaced by an underscore. For example, the title "A/B: C" becomes "A_B_ C.url". An empty
    ''' title gives a file named ".url".
    ''' </summary>
    Private Sub FAVOURATIES(ByVal webbro As System.Windows.Forms.WebBrowser)
        Try
            Dim str As String = webbro.DocumentTitle
            For Each c As Char In System.IO.Path.GetInvalidFileNameChars()
                str = str.Replace(c, "_"c)
            Next
            ' If the browser has not navigated, Url is Nothing and ToString throws. The Catch
            ' below turns that into a message box instead of leaving the error to the caller's
            ' Resume Next.
            Dim strTarget As String = webbro.Url.ToString()

            'to save 
            Dim f As System.IO.StreamWriter
            Dim strFav As String
            strFav = System.Environment.GetFolderPath(Environment.SpecialFolder.Favorites)
            ' CreateText overwrites an existing file with the same name, so saving two pages with
            ' the same title keeps only the last one.
            f = System.IO.File.CreateText(strFav & "\" & str & ".url")
            ' The file uses the INI-style layout that Windows reads for shortcuts: an
            ' [InternetShortcut] section with a URL key.
            f.WriteLine("[InternetShortcut]")
            f.WriteLine("URL=" & strTarget)
            f.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    ''' <summary>
    ''' Despite the button's name, this creates a Favorites shortcut for the browser selected by
    ''' TABNUMBER. Errors inside FAVOURATIES are reported there, so this Resume Next only covers the
    ''' dispatch itself.
    ''' </summary>
    Private Sub ButtonPROPERTY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPROPERTY.Click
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

    ''' <summary>
    ''' Same pattern as the other tab page handlers, for the sixth browser and its start page.
    ''' </summary>
    Private Sub TabPage6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage6.Click
        On Error Resume Next
        TABNUMBER = 6
        If InternetStatus() Then
            WebBrowser6.ScrollBarsEnabled = True
            WebBrowser6.Navigate("http://library.example/account/dir/lib6/sharing.html?rnd=69")
        Else
            MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub


    ''' <summary>
    ''' SelectedIndex is zero-based, so index 0 gives TABNUMBER 1 and index 5 gives 6, which relies
    ''' on the tab page order matching the browser numbering. With no tab selected, SelectedIndex is
    ''' -1 and TABNUMBER becomes 0, which every Select Case ignores.
    ''' </summary>
    Private Sub Tabs_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        TABNUMBER = TabControl1.SelectedIndex + 1
    End Sub
End Class
