' Hosts six embedded web browsers, one per tab, each sent to a fixed start page when
' InternetStatus returns True; otherwise a right-to-left notice is shown. The shared TABNUMBER
' field links the tabs to the toolbar. Load sets it to 1, and the tab selection handler and the
' TabPage Click handlers update it. The back, forward, save, print, preview and favourites buttons
' read it to pick one browser. Every browser's progress events drive the single ProgressBar1, and
' the title handlers copy their browser's page title into the form caption.
Option Strict On
Option Explicit On
Public Class frmENG3

    ''' <summary>
    ''' Picks which browser the toolbar buttons act on, 1 to 6. It is set in Load, on tab selection
    ''' changes and in the TabPage Click handlers. Any other value makes the buttons do nothing.
    ''' </summary>
    Private TABNUMBER As Integer

    ''' <summary>
    ''' Enter is sent on as a Tab keystroke, so it moves focus to the next control as Tab would, and
    ''' Escape closes the form.
    ''' </summary>
    Private Sub frmENG3_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                SendKeys.SendWait("{TAB}")
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub
    ''' <summary>
    ''' When InternetStatus is False nothing is loaded, and TABNUMBER keeps its default of 0 until a
    ''' TabPage Click sets it.
    ''' </summary>
    Private Sub frmENG3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If InternetStatus() = True Then
            TABNUMBER = 1
            ' The selection handler is attached here rather than through Handles, so tab switches
            ' update TABNUMBER only after a successful connectivity check.
            AddHandler TabControl1.SelectedIndexChanged, AddressOf Tabs_SelectedIndexChanged
            WebBrowser1.ScrollBarsEnabled = True
            ' All six browsers start navigating at once, so the background tabs already hold their
            ' pages when first selected. Only WebBrowser1 has scroll bars switched on here; the
            ' others get them when their TabPage is clicked.
            WebBrowser1.Navigate("http://library1.example/sharing.html")
            WebBrowser2.Navigate("http://library2.example/")
            WebBrowser3.Navigate("http://library3.example/")
            WebBrowser4.Navigate("http://library4.example/")
            WebBrowser5.Navigate("http://knol.google.com/k/knol/system/knol/pages/SearchToolkit?&start=10&num=10&=&loc8=on&locale=ar&loc5=on&back=2q7yuyofz3g1j.35&loc4=on&loc7=on&loc6=on&loc1=on&loc0=on&url=%2Fk%2F%EF%BF%BD%EF%BF%BD%EF%BF%BD%EF%BF%BD%EF%BF%BD%EF%BF%BD%EF%BF%BD%EF%BF%BD-%EF%BF%BD%EF%BF%BD%EF%BF%BD%EF%BF%BD%EF%BF%BD%EF%BF%BD%EF%BF%BD%EF%BF%BD-%EF%BF%BD%EF%BF%BD%EF%BF%BD%EF%BF%BD%EF%BF%BD%EF%BF%BD%EF%BF%BD%EF%BF%BD%2F-%2F2q7yuyofz3g1j%2F0&loc3=on&restrict=3&loc2=on&domain=knol.google.com&language=0")
            WebBrowser6.Navigate("http://www.kutub.info/library/category/72")
        Else
            MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub
    ''' <summary>
    ''' The caption follows whichever browser last changed its title, which need not be the browser
    ''' on the visible tab.
    ''' </summary>
    Private Sub WebBrowser6_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBrowser6.DocumentTitleChanged
        On Error Resume Next
        Me.Text = WebBrowser6.DocumentTitle
    End Sub
    ''' <summary>
    ''' This handler serves both WebBrowser1 and WebBrowser6, and every progress handler writes to
    ''' the one bar, so browsers loading at the same time overwrite each other's Maximum and Value.
    ''' </summary>
    Private Sub WebBrowser1_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser6.ProgressChanged, WebBrowser1.ProgressChanged
        On Error Resume Next
        ProgressBar1.Visible = True
        ' CInt throws on a Long beyond the Integer range, and setting Value throws when it falls
        ' outside Minimum to Maximum. On Error Resume Next skips the failing assignment, and the
        ' hide check below still runs. Example: an event with current progress -1 fails the Value
        ' assignment under the default minimum of 0, then the -1 test hides the bar.
        ProgressBar1.Maximum = CInt(e.MaximumProgress)
        ProgressBar1.Value = CInt(e.CurrentProgress)
        ' The bar hides once current progress reaches the maximum or is -1 (loading ended). For
        ' example, 100 of 100 hides it and 40 of 100 keeps it shown.
        If e.CurrentProgress < 0 OrElse ProgressBar1.Value = e.MaximumProgress Then ProgressBar1.Visible = False
    End Sub
    ''' <summary>
    ''' GoBack returns False when there is no earlier page in the chosen browser's history, and then
    ''' nothing changes.
    ''' </summary>
    Private Sub BackButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackButton.Click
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
        End Select
    End Sub
    ''' <summary>
    ''' Uses the same TABNUMBER dispatch as BackButton_Click, calling GoForward instead.
    ''' </summary>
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
    ''' Same bar logic as WebBrowser1_ProgressChanged, applied to WebBrowser2's events.
    ''' </summary>
    Private Sub WebBrowser2_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser2.ProgressChanged
        On Error Resume Next
        ProgressBar1.Visible = True
        ProgressBar1.Maximum = CInt(e.MaximumProgress)
        ProgressBar1.Value = CInt(e.CurrentProgress)
        If e.CurrentProgress < 0 OrElse ProgressBar1.Value = e.MaximumProgress Then ProgressBar1.Visible = False
    End Sub
    Private Sub WebBrowser3_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBrowser3.DocumentTitleChanged
        On Error Resume Next
        Me.Text = WebBrowser3.DocumentTitle
    End Sub
    Private Sub WebBrowser3_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser3.ProgressChanged
        On Error Resume Next
        ProgressBar1.Visible = True
        ProgressBar1.Maximum = CInt(e.MaximumProgress)
        ProgressBar1.Value = CInt(e.CurrentProgress)
        If e.CurrentProgress < 0 OrElse ProgressBar1.Value = e.MaximumProgress Then ProgressBar1.Visible = False
    End Sub
    Private Sub WebBrowser4_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBrowser4.DocumentTitleChanged
        On Error Resume Next
        Me.Text = WebBrowser4.DocumentTitle
    End Sub
    Private Sub WebBrowser4_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser4.ProgressChanged
        On Error Resume Next
        ProgressBar1.Visible = True
        ProgressBar1.Maximum = CInt(e.MaximumProgress)
        ProgressBar1.Value = CInt(e.CurrentProgress)
        If e.CurrentProgress < 0 OrElse ProgressBar1.Value = e.MaximumProgress Then ProgressBar1.Visible = False
    End Sub
    Private Sub WebBrowser5_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBrowser5.DocumentTitleChanged
        On Error Resume Next
        Me.Text = WebBrowser5.DocumentTitle
    End Sub
    Private Sub WebBrowser5_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser5.ProgressChanged
        On Error Resume Next
        ProgressBar1.Visible = True
        ProgressBar1.Maximum = CInt(e.MaximumProgress)
        ProgressBar1.Value = CInt(e.CurrentProgress)
        If e.CurrentProgress < 0 OrElse ProgressBar1.Value = e.MaximumProgress Then ProgressBar1.Visible = False
    End Sub
    Private Sub WebBrowser1_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBrowser1.DocumentTitleChanged
        On Error Resume Next
        Me.Text = WebBrowser1.DocumentTitle
    End Sub
    ''' <summary>
    ''' Clicking the page both selects this browser for the toolbar and navigates it again, so it
    ''' returns to its start page even after the user has moved elsewhere. TABNUMBER is set before
    ''' the check, so the buttons target this browser even without a connection.
    ''' </summary>
    Private Sub TabPage1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage1.Click
        On Error Resume Next
        TABNUMBER = 1
        If InternetStatus() = True Then
            WebBrowser1.ScrollBarsEnabled = True
            WebBrowser1.Navigate("http://library1.example/sharing.html")

        Else
            MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)

        End If
    End Sub
    ''' <summary>
    ''' Same pattern as TabPage1_Click, for the second browser and its start page.
    ''' </summary>
    Private Sub TabPage2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage2.Click
        On Error Resume Next
        TABNUMBER = 2
        If InternetStatus() = True Then
            WebBrowser2.ScrollBarsEnabled = True
            WebBrowser2.Navigate("http://library2.example/")

        Else
            MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub
    Private Sub TabPage3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage3.Click
        On Error Resume Next
        TABNUMBER = 3
        If InternetStatus() = True Then
            WebBrowser3.ScrollBarsEnabled = True
            WebBrowser3.Navigate("http://library3.example/")

        Else
            MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub
    Private Sub TabPage4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage4.Click
        On Error Resume Next
        TABNUMBER = 4
        If InternetStatus() = True Then
            WebBrowser4.ScrollBarsEnabled = True
            WebBrowser4.Navigate("http://library4.example/")

        Else
            MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub
    Private Sub TabPage5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage5.Click
        On Error Resume Next
        TABNUMBER = 5
        If InternetStatus() = True Then
            WebBrowser5.ScrollBarsEnabled = True
            WebBrowser5.Navigate("http://knol.google.com/k/knol/system/knol/pages/SearchToolkit?&start=10&num=10&=&loc8=on&locale=ar&loc5=on&back=2q7yuyofz3g1j.35&loc4=on&loc7=on&loc6=on&loc1=on&loc0=on&url=%2Fk%2F%EF%BF%BD%EF%BF%BD%EF%BF%BD%EF%BF%BD%EF%BF%BD%EF%BF%BD%EF%BF%BD%EF%BF%BD-%EF%BF%BD%EF%BF%BD%EF%BF%BD%EF%BF%BD%EF%BF%BD%EF%BF%BD%EF%BF%BD%EF%BF%BD-%EF%BF%BD%EF%BF%BD%EF%BF%BD%EF%BF%BD%EF%BF%BD%EF%BF%BD%EF%BF%BD%EF%BF%BD%2F-%2F2q7yuyofz3g1j%2F0&loc3=on&restrict=3&loc2=on&domain=knol.google.com&language=0")

        Else
            MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub
    ''' <summary>
    ''' The save, print preview and print buttons share one dispatch. Each calls the matching dialog
    ''' method on the browser chosen by TABNUMBER, and On Error Resume Next skips any exception it
    ''' raises.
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
    ''' Saves the current page as an Internet shortcut in the user's Favorites folder, named after
    ''' the page title. Example: the title "Books: A/B?" becomes "Books_ A_B_" and gives the file
    ''' Favorites\Books_ A_B_.url.
    ''' </summary>
    Private Sub FAVOURATIES(ByVal webbro As WebBrowser)
        Try
            Dim favoritesName As String
            favoritesName = webbro.DocumentTitle
            ' Replacing every character that is invalid in file names keeps the title usable as a
            ' file name; without this, CreateText would throw on a title containing a colon or
            ' slash.
            For Each c As Char In System.IO.Path.GetInvalidFileNameChars()
                favoritesName = favoritesName.Replace(c, "_"c)
            Next
            Dim Url As String = webbro.Url.ToString
            Dim favoritesFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.Favorites)
            ' CreateText overwrites an existing file of the same name, so saving two pages with
            ' the same title keeps only the later URL.
            Dim f As System.IO.StreamWriter = System.IO.File.CreateText(favoritesFolder & "\" & favoritesName & ".url")
            ' These two lines form the minimal [InternetShortcut] section with a URL key, which is
            ' the layout Windows reads from .url files.
            f.WriteLine("[InternetShortcut]")
            f.WriteLine("URL=" & Url)
            f.Close()
        Catch ex As Exception
            ' Any exception from building the name or writing the file ends here and is shown, so
            ' the caller's On Error Resume Next never receives it.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    ''' <summary>
    ''' Adds the page of the browser chosen by TABNUMBER to Favorites through FAVOURATIES.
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
    ''' Same pattern as TabPage1_Click, for the sixth browser and its start page.
    ''' </summary>
    Private Sub TabPage6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage6.Click
        On Error Resume Next
        TABNUMBER = 6
        If InternetStatus() = True Then
            WebBrowser6.ScrollBarsEnabled = True
            WebBrowser6.Navigate("http://www.kutub.info/library/category/72")

        Else
            MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub

    ''' <summary>
    ''' Maps the zero-based SelectedIndex to the one-based TABNUMBER, so index 0 gives 1 and index 5
    ''' gives 6. With no tab selected, SelectedIndex is -1 and TABNUMBER becomes 0.
    ''' </summary>
    Private Sub Tabs_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        TABNUMBER = TabControl1.SelectedIndex + 1
    End Sub
End Class
