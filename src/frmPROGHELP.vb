' Hosts nine embedded web browsers on tabs and gives them one shared toolbar for back, forward,
' save, print preview, print and adding a favourite. Load asks InternetStatus for the connection
' state. When it returns True, Load starts all nine browsers on their start pages at once and
' wires tab selection to the TABNUMBER field, while clicking a tab page reloads that page's start
' address. Each toolbar handler reads TABNUMBER and uses a Select Case to reach the matching
' browser, so tab order must match browser numbering. Every browser reports progress to the single
' ProgressBar1 and copies its title into the form caption, so both show whichever browser raised
' its event last.
Imports Microsoft.Office.Interop
''' <summary>
''' Help window with nine tabs, each holding one WebBrowser. The toolbar buttons act on the browser
''' chosen by TABNUMBER, the selected tab.
''' </summary>
Public Class frmPROGHELP
    ''' <summary>
    ''' Holds 1 to 9 and picks WebBrowser1 to WebBrowser9. It is set in Load (to 1, when online),
    ''' on tab selection changes and in the TabPageN_Click handlers. If Load finds no connection it
    ''' stays 0, no Case matches, and Back, Forward, Save, Print and Favourites do nothing.
    ''' </summary>
    Private TABNUMBER As Integer
    ''' <summary>
    ''' Keyboard shortcuts for the form: Enter acts like Tab and Escape closes the window. Any error
    ''' raised while doing so is skipped.
    ''' </summary>
    Private Sub frmPROGHELP_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        On Error Resume Next

        Select Case e.KeyCode
            Case Keys.Enter
                ' Sends a Tab keystroke, so Enter moves focus to the next control in tab order
                ' instead of being handled by the focused control.
                SendKeys.SendWait("{TAB}")
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Runs once when the form opens. Online, it selects tab 1 and starts every browser's
    ''' navigation. Offline, it only shows a notice and loads nothing.
    ''' </summary>
    Private Sub frmPROGHELP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If InternetStatus() = True Then
            TABNUMBER = 1
            ' The handler is attached only on the online path. Offline, changing tabs leaves
            ' TABNUMBER at 0 until a TabPageN_Click handler sets it.
            AddHandler TabControl1.SelectedIndexChanged, AddressOf Tabs_SelectedIndexChanged
            WebBrowser1.ScrollBarsEnabled = True
            ' All nine navigations start here without waiting for each other, so their
            ' ProgressChanged and DocumentTitleChanged events interleave on ProgressBar1 and the
            ' caption.
            WebBrowser1.Navigate("http://www.4shared.com/account/dir/LB4n1eHm/sharing.html")
            WebBrowser2.Navigate("http://www.4shared.com/account/dir/Y38KpIAJ/sharing.html?rnd=53")
            WebBrowser3.Navigate("http://www.4shared.com/dir/dkw5ANp2/sharing.html")
            WebBrowser4.Navigate("http://www.4shared.com/dir/I-x2IwoO/sharing.html")
            WebBrowser5.Navigate("http://www.kutub.info/library/category/1")
            WebBrowser6.Navigate("http://www.4shared.com/account/dir/svgnp_uZ/sharing.html?rnd=45")
            WebBrowser7.Navigate("http://google.com/codesearch")
            WebBrowser8.Navigate("http://koders.com/")
            WebBrowser9.Navigate("http://www.krugle.org/")
        Else
            ' Shows an OK-only, right-to-left message box. The returned result is kept in V and
            ' not read again.
            Dim V As Integer = MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub

    ''' <summary>
    ''' Shows WebBrowser1's loading progress on the shared ProgressBar1.
    ''' </summary>
    Private Sub WebBrowser1_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser1.ProgressChanged
        ' On Error Resume Next matters here: when CurrentProgress is negative, setting Value fails
        ' and is skipped, so the hiding check on the next line still runs.
        On Error Resume Next
        ProgressBar1.Visible = True
        ProgressBar1.Maximum = e.MaximumProgress
        ProgressBar1.Value = e.CurrentProgress
        ' Hides the bar when the load ends. For example, 40 of 100 leaves it visible at 40, 100 of
        ' 100 hides it, and a progress of -1 hides it after the failed Value assignment is
        ' skipped.
        If e.CurrentProgress < 0 OrElse ProgressBar1.Value = e.MaximumProgress Then ProgressBar1.Visible = False
    End Sub


    ''' <summary>
    ''' Moves the selected tab's browser one page back. GoBack returns False with no earlier page,
    ''' and that result is ignored, so the click then does nothing.
    ''' </summary>
    Private Sub BackButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackButton.Click
        On Error Resume Next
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

            Case 7
                WebBrowser7.GoBack()
            Case 8
                WebBrowser8.GoBack()
            Case 9
                WebBrowser9.GoBack()
        End Select
    End Sub

    ''' <summary>
    ''' Moves the selected tab's browser one page forward. As with Back, an empty forward history
    ''' makes the click do nothing.
    ''' </summary>
    Private Sub ForwardButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ForwardButton.Click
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

            Case 7
                WebBrowser7.GoForward()
            Case 8
                WebBrowser8.GoForward()
            Case 9
                WebBrowser9.GoForward()
        End Select
    End Sub

    ''' <summary>
    ''' Copies WebBrowser2's title into the form caption whenever it changes, even when tab 2 is not
    ''' the one shown.
    ''' </summary>
    Private Sub WebBrowser2_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBrowser2.DocumentTitleChanged
        On Error Resume Next
        Me.Text = WebBrowser2.DocumentTitle

    End Sub

    ''' <summary>
    ''' Same progress logic as WebBrowser1's handler, applied to WebBrowser2 on the shared
    ''' ProgressBar1.
    ''' </summary>
    Private Sub WebBrowser2_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser2.ProgressChanged
        On Error Resume Next
        ProgressBar1.Visible = True
        ProgressBar1.Maximum = e.MaximumProgress
        ProgressBar1.Value = e.CurrentProgress
        If e.CurrentProgress < 0 OrElse ProgressBar1.Value = e.MaximumProgress Then ProgressBar1.Visible = False
    End Sub

    ''' <summary>
    ''' This one handler serves three browsers and reads the title of whichever browser raised
    ''' the event.
    ''' </summary>
    Private Sub WebBrowser3_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBrowser3.DocumentTitleChanged, WebBrowser6.DocumentTitleChanged, WebBrowser7.DocumentTitleChanged
        On Error Resume Next
        Me.Text = DirectCast(sender, WebBrowser).DocumentTitle
    End Sub

    ''' <summary>
    ''' Same progress logic as WebBrowser1's handler, applied to WebBrowser3. Another browser's
    ''' events can overwrite the bar between calls.
    ''' </summary>
    Private Sub WebBrowser3_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser3.ProgressChanged
        On Error Resume Next
        ProgressBar1.Visible = True
        ProgressBar1.Maximum = e.MaximumProgress
        ProgressBar1.Value = e.CurrentProgress
        If e.CurrentProgress < 0 OrElse ProgressBar1.Value = e.MaximumProgress Then ProgressBar1.Visible = False
    End Sub

    ''' <summary>
    ''' Sets the form caption from WebBrowser4's title on every change.
    ''' </summary>
    Private Sub WebBrowser4_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBrowser4.DocumentTitleChanged
        On Error Resume Next
        Me.Text = WebBrowser4.DocumentTitle
    End Sub

    ''' <summary>
    ''' Same progress logic as WebBrowser1's handler, applied to WebBrowser4.
    ''' </summary>
    Private Sub WebBrowser4_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser4.ProgressChanged
        On Error Resume Next
        ProgressBar1.Visible = True
        ProgressBar1.Maximum = e.MaximumProgress
        ProgressBar1.Value = e.CurrentProgress
        If e.CurrentProgress < 0 OrElse ProgressBar1.Value = e.MaximumProgress Then ProgressBar1.Visible = False

    End Sub

    ''' <summary>
    ''' Sets the form caption from WebBrowser5's title on every change.
    ''' </summary>
    Private Sub WebBrowser5_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBrowser5.DocumentTitleChanged
        On Error Resume Next
        Me.Text = WebBrowser5.DocumentTitle
    End Sub

    ''' <summary>
    ''' Same progress logic as WebBrowser1's handler, applied to WebBrowser5.
    ''' </summary>
    Private Sub WebBrowser5_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser5.ProgressChanged
        On Error Resume Next
        ProgressBar1.Visible = True
        ProgressBar1.Maximum = e.MaximumProgress
        ProgressBar1.Value = e.CurrentProgress
        If e.CurrentProgress < 0 OrElse ProgressBar1.Value = e.MaximumProgress Then ProgressBar1.Visible = False
    End Sub

    ''' <summary>
    ''' Sets the form caption from WebBrowser1's title on every change.
    ''' </summary>
    Private Sub WebBrowser1_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBrowser1.DocumentTitleChanged
        On Error Resume Next
        Me.Text = WebBrowser1.DocumentTitle
    End Sub

    ''' <summary>
    ''' Clicking the page body of tab 1 selects browser 1 for the toolbar and navigates it back to
    ''' its start address. Any page the user had moved to is replaced.
    ''' </summary>
    Private Sub TabPage1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage1.Click
        On Error Resume Next
        ' Set before the connection check, so the toolbar targets this tab even when offline.
        TABNUMBER = 1
        If InternetStatus() = True Then
            WebBrowser1.ScrollBarsEnabled = True
            WebBrowser1.Navigate("http://www.4shared.com/account/dir/LB4n1eHm/sharing.html")
        Else
            Dim V As Integer = MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If

    End Sub
    ''' <summary>
    ''' Tab 2 version of the tab-click logic: selects browser 2 and reloads its start address when
    ''' online.
    ''' </summary>
    Private Sub TabPage2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage2.Click
        On Error Resume Next
        TABNUMBER = 2

        If InternetStatus() = True Then
            WebBrowser2.ScrollBarsEnabled = True
            WebBrowser2.Navigate("http://www.4shared.com/account/dir/Y38KpIAJ/sharing.html?rnd=53")
        Else
            Dim V As Integer = MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub
    ''' <summary>
    ''' Tab 3 version of the tab-click logic: selects browser 3 and reloads its start address when
    ''' online.
    ''' </summary>
    Private Sub TabPage3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage3.Click
        On Error Resume Next
        TABNUMBER = 3
        If InternetStatus() = True Then
            WebBrowser3.ScrollBarsEnabled = True
            WebBrowser3.Navigate("http://www.4shared.com/dir/dkw5ANp2/sharing.html")
        Else
            Dim V As Integer = MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub
    ''' <summary>
    ''' Tab 4 version of the tab-click logic: selects browser 4 and reloads its start address when
    ''' online.
    ''' </summary>
    Private Sub TabPage4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage4.Click
        On Error Resume Next
        TABNUMBER = 4
        If InternetStatus() = True Then
            WebBrowser4.ScrollBarsEnabled = True
            WebBrowser4.Navigate("http://www.4shared.com/dir/I-x2IwoO/sharing.html")
        Else
            Dim V As Integer = MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub
    ''' <summary>
    ''' Tab 5 version of the tab-click logic: selects browser 5 and reloads its start address when
    ''' online.
    ''' </summary>
    Private Sub TabPage5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage5.Click
        On Error Resume Next
        TABNUMBER = 5
        If InternetStatus() = True Then
            WebBrowser5.ScrollBarsEnabled = True
            WebBrowser5.Navigate("http://www.kutub.info/library/category/1")
        Else
            Dim V As Integer = MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub

    ''' <summary>
    ''' Opens the WebBrowser control's own Save As dialog for the selected tab's current document.
    ''' With TABNUMBER 0, no Case matches.
    ''' </summary>
    Private Sub ButtonSAVAS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSAVAS.Click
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
            Case 7
                WebBrowser7.ShowSaveAsDialog()
            Case 8
                WebBrowser8.ShowSaveAsDialog()
            Case 9
                WebBrowser9.ShowSaveAsDialog()
        End Select
    End Sub

    ''' <summary>
    ''' Opens the browser's print preview for the selected tab's document.
    ''' </summary>
    Private Sub ButtonPRNTPREV_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonPRNTPREV.Click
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

            Case 7
                WebBrowser7.ShowPrintPreviewDialog()
            Case 8
                WebBrowser8.ShowPrintPreviewDialog()
            Case 9
                WebBrowser9.ShowPrintPreviewDialog()
        End Select
    End Sub

    ''' <summary>
    ''' Opens the browser's print dialog for the selected tab's document.
    ''' </summary>
    Private Sub ButtonPRINT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonPRINT.Click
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

            Case 7
                WebBrowser7.ShowPrintDialog()
            Case 8
                WebBrowser8.ShowPrintDialog()
            Case 9
                WebBrowser9.ShowPrintDialog()
        End Select
    End Sub

    ''' <summary>
    ''' Writes an Internet Shortcut (.url) file for the browser's current page into the user's
    ''' Favorites folder, named after the page title. Any failure, including a browser with no Url
    ''' yet, is caught and shown in an error box instead of reaching the caller.
    ''' </summary>
    Private Sub FAVOURATIES(ByVal webbro As WebBrowser)
        Dim fav As IO.StreamWriter
        Try
            Dim name As String = webbro.DocumentTitle
            ' Replaces each character that a file name cannot hold with an underscore. For
            ' example, the title "a/b:c" becomes "a_b_c".
            For Each c As Char In IO.Path.GetInvalidFileNameChars()
                name = name.Replace(c, "_"c)
            Next
            Dim url As String = webbro.Url.ToString()
            Dim path As String
            path = System.Environment.GetFolderPath((System.Environment.SpecialFolder.Favorites))
            ' File.CreateText overwrites an existing file, so two pages with the same cleaned
            ' title share one shortcut, and the last one saved wins.
            fav = IO.File.CreateText(path & "\" & name & ".url")
            ' The section header and the URL= key form the minimal INI-style layout that Windows
            ' reads as an Internet shortcut.
            fav.WriteLine("[InternetShortcut]")
            fav.WriteLine("URL=" & url)
            fav.Close()

        Catch ex As Exception
            ' Reports the exception text in a standard error box. No file is kept open on this
            ' path unless the failure happened after CreateText.
            MessageBox.Show(ex.Message, "Error", _
            MessageBoxButtons.OK, _
            MessageBoxIcon.Error, _
            MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    ''' <summary>
    ''' Adds a favourite for the selected tab's browser through FAVOURATIES, which handles its own
    ''' errors.
    ''' </summary>
    Private Sub ButtonPROPERTY_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonPROPERTY.Click
        On Error Resume Next
        ' TABNUMBER decides which page is added.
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

            Case 7
                FAVOURATIES(WebBrowser7)
            Case 8
                FAVOURATIES(WebBrowser8)
            Case 9
                FAVOURATIES(WebBrowser9)
        End Select

    End Sub

    ''' <summary>
    ''' Same progress logic as WebBrowser1's handler, applied to WebBrowser6.
    ''' </summary>
    Private Sub WebBrowser6_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser6.ProgressChanged
        On Error Resume Next
        ProgressBar1.Visible = True
        ProgressBar1.Maximum = e.MaximumProgress
        ProgressBar1.Value = e.CurrentProgress
        If e.CurrentProgress < 0 OrElse ProgressBar1.Value = e.MaximumProgress Then ProgressBar1.Visible = False
    End Sub

    ''' <summary>
    ''' Same progress logic as WebBrowser1's handler, applied to WebBrowser7.
    ''' </summary>
    Private Sub WebBrowser7_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser7.ProgressChanged
        On Error Resume Next
        ProgressBar1.Visible = True
        ProgressBar1.Maximum = e.MaximumProgress
        ProgressBar1.Value = e.CurrentProgress
        If e.CurrentProgress < 0 OrElse ProgressBar1.Value = e.MaximumProgress Then ProgressBar1.Visible = False
    End Sub
    ''' <summary>
    ''' Tab 6 version of the tab-click logic: selects browser 6 and reloads its start address when
    ''' online.
    ''' </summary>
    Private Sub TabPage6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage6.Click
        On Error Resume Next
        TABNUMBER = 6
        If InternetStatus() = True Then
            WebBrowser6.ScrollBarsEnabled = True
            WebBrowser6.Navigate("http://www.4shared.com/account/dir/svgnp_uZ/sharing.html?rnd=45")
        Else
            Dim V As Integer = MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub

    ''' <summary>
    ''' Tab 7 version of the tab-click logic: selects browser 7 and reloads its start address when
    ''' online.
    ''' </summary>
    Private Sub TabPage7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage7.Click
        On Error Resume Next
        TABNUMBER = 7
        If InternetStatus() = True Then
            WebBrowser7.ScrollBarsEnabled = True
            WebBrowser7.Navigate("http://google.com/codesearch")
        Else
            Dim V As Integer = MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub

    ''' <summary>
    ''' Tab 8 version of the tab-click logic: selects browser 8 and reloads its start address when
    ''' online.
    ''' </summary>
    Private Sub TabPage8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage8.Click
        On Error Resume Next
        TABNUMBER = 8
        If InternetStatus() = True Then
            WebBrowser8.ScrollBarsEnabled = True
            WebBrowser8.Navigate("http://koders.com/")
        Else
            Dim V As Integer = MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub

    ''' <summary>
    ''' Sets the form caption from WebBrowser8's title on every change.
    ''' </summary>
    Private Sub WebBrowser8_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBrowser8.DocumentTitleChanged
        On Error Resume Next
        Me.Text = WebBrowser8.DocumentTitle
    End Sub

    ''' <summary>
    ''' Same progress logic as WebBrowser1's handler, applied to WebBrowser8.
    ''' </summary>
    Private Sub WebBrowser8_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser8.ProgressChanged
        On Error Resume Next
        ProgressBar1.Visible = True
        ProgressBar1.Maximum = e.MaximumProgress
        ProgressBar1.Value = e.CurrentProgress
        If e.CurrentProgress < 0 OrElse ProgressBar1.Value = e.MaximumProgress Then ProgressBar1.Visible = False
    End Sub

    ''' <summary>
    ''' Sets the form caption from WebBrowser9's title on every change.
    ''' </summary>
    Private Sub WebBrowser9_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBrowser9.DocumentTitleChanged
        On Error Resume Next
        Me.Text = WebBrowser9.DocumentTitle
    End Sub

    ''' <summary>
    ''' Same progress logic as WebBrowser1's handler, applied to WebBrowser9.
    ''' </summary>
    Private Sub WebBrowser9_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser9.ProgressChanged
        On Error Resume Next
        ProgressBar1.Visible = True
        ProgressBar1.Maximum = e.MaximumProgress
        ProgressBar1.Value = e.CurrentProgress
        If e.CurrentProgress < 0 OrElse ProgressBar1.Value = e.MaximumProgress Then ProgressBar1.Visible = False
    End Sub

    ''' <summary>
    ''' Tab 9 version of the tab-click logic: selects browser 9 and reloads its start address when
    ''' online.
    ''' </summary>
    Private Sub TabPage9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage9.Click
        On Error Resume Next
        TABNUMBER = 9
        If InternetStatus() = True Then
            WebBrowser9.ScrollBarsEnabled = True
            WebBrowser9.Navigate("http://www.krugle.org/")
        Else
            Dim V As Integer = MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub


    ''' <summary>
    ''' Attached in Load only when online. It keeps TABNUMBER in step with the tab the user selects.
    ''' </summary>
    Private Sub Tabs_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' SelectedIndex is zero-based, so the fifth tab (index 4) gives TABNUMBER 5 and the
        ' toolbar then acts on WebBrowser5. This holds only if the tabs are ordered like the
        ' browsers.
        TABNUMBER = TabControl1.SelectedIndex + 1
    End Sub
End Class
