' Runs a web search through the Google search client, lists each hit's URL and title in ListView1,
' and lets the user browse them in the embedded WebBrowser1. The search handler fills the list
' with the URL in the first column and the title in the second, and the double-click, open-all and
' favourite handlers read those columns back by that position. ListView1 is shown after a search
' and hidden whenever a page is navigated to, which switches between the list and the browser.
' Browser events then copy the address, title, load progress and hovered link into Label4, the
' form caption and ProgressBar1.
Imports Google.API.Search
Imports System.Web
Imports System.IO


Public Class frmGoogleSearch

    Private Sub FullButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FullButton.Click
        ' With On Error Resume Next, a failure while starting one browser moves on to the next
        ' item instead of stopping the loop.
        On Error Resume Next

        If MessageBox.Show("هل تريد فتح كل روابط البحث", "فتح الكل", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
            ' The list is hidden only when the pages are opened.
            ListView1.Visible = False
            Dim i As Integer
            For i = 0 To ListView1.Items.Count - 1
                ' Each result gets its own external browser process, with column 0 (the URL)
                ' passed as the command-line argument.
                Dim psi As New System.Diagnostics.ProcessStartInfo("IExplore.exe")
                psi.WindowStyle = ProcessWindowStyle.Normal
                psi.Arguments = ListView1.Items(i).SubItems(0).Text
                System.Diagnostics.Process.Start(psi)
                ' Ctrl+T goes to whichever window has focus at that moment, and SendWait blocks
                ' until the keystroke is processed.
                SendKeys.SendWait("^t")
            Next
        Else
            Exit Sub
        End If
    End Sub

    Private Sub ButtonXP2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXP2.Click
        On Error Resume Next
        WebBrowser1.GoBack()
    End Sub

    Private Sub ButtonXP3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXP3.Click
        On Error Resume Next
        WebBrowser1.GoForward()
    End Sub

    Private Sub ButtonXP1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXP1.Click
        On Error Resume Next
        ' When no network is available the click does nothing and shows no message.
        If My.Computer.Network.IsAvailable = True Then ' if u are connectede internet
            ' The text is trimmed once for the check and again for navigation, so leading or
            ' trailing spaces never reach Navigate.
            If Is_URL(TEXTBOX1.Text.Trim) = True Then
                ListView1.Visible = False
                WebBrowser1.Navigate(TEXTBOX1.Text.Trim)
            Else
                MessageBox.Show("هذا الرابط غير صحيح", "رابط خطأ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    Private Sub frmGoogleSearch_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        On Error Resume Next
        Select Case e.KeyCode

            Case Keys.Enter
                ' Enter is turned into a Tab keystroke, so it moves focus to the next control
                ' rather than submitting anything.
                SendKeys.SendWait("{TAB}")

            Case Keys.Escape
                Me.Close()

        End Select
    End Sub

    Private Sub ButtonFavourate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFavourate.Click
        Try
            Dim favdir As String
            ' Despite the variable names, url holds column 1 (the title) and MYFAV holds column 0
            ' (the result URL). FocusedItem is Nothing when no row is focused, which lands in the
            ' Catch.
            Dim url As String = ListView1.Items(ListView1.FocusedItem.Index).SubItems(1).Text
            Dim MYFAV As String = ListView1.Items(ListView1.FocusedItem.Index).SubItems(0).Text
            favdir = Environment.GetFolderPath(Environment.SpecialFolder.Favorites)
            Dim fileName As String = url
            ' The title becomes the shortcut's file name. For example, a title of "A/B: C" becomes
            ' "A_B__C", because '/' and ':' are invalid in file names.
            For Each c As Char In Path.GetInvalidFileNameChars()
                fileName = fileName.Replace(c, "_"c)
            Next
            Dim favPath As String = Path.GetFullPath(Path.Combine(favdir, fileName & ".url"))
            ' Rejects the name unless the resolved full path sits directly in the Favorites
            ' folder. The comparison ignores case, and the trailing separator is trimmed so both
            ' sides compare in the same form.
            If Not String.Equals(Path.GetDirectoryName(favPath), Path.GetFullPath(favdir).TrimEnd(Path.DirectorySeparatorChar), StringComparison.OrdinalIgnoreCase) Then
                Throw New ArgumentException("Invalid favourite name: " & url)
            End If
            ' Writes a minimal Internet Shortcut file whose URL line is the result's address.
            ' CreateText overwrites any existing shortcut with the same name.
            Dim sw As StreamWriter = File.CreateText(favPath)
            sw.WriteLine("[InternetShortcut]")
            sw.WriteLine("URL=" & MYFAV)
            sw.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub Buttonadvancesearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonadvancesearch.Click
        Try
            ListView1.Visible = True
            ListView1.Items.Clear()
            ' The list is cleared and shown before the search, so a failed search leaves it
            ' visible and empty.
            Dim client As GwebSearchClient = New GwebSearchClient("http://www.Google.com")

            ' Only these two combo texts run a search, with Arabic or English as the language. Any
            ' other text returns no rows. The result count comes from NumericUpDown1, and
            ' SafeLevel and DuplicateFilter use their defaults.
            If ComboBox1.Text = "عربى" Then
                Dim results As IList(Of IWebResult) = client.Search(TEXTBOX1.Text, Convert.ToInt32(NumericUpDown1.Value), Nothing, Nothing, Google.API.Enumeration(Of SafeLevel).GetDefault(),
                   Google.API.Search.Language.Arabic, Google.API.Enumeration(Of DuplicateFilter).GetDefault())

                For Each result As IWebResult In results
                    ' Items.Add makes the URL column 0, and the added subitem puts the title in
                    ' column 1. The next line sets the font on that newest row.
                    ListView1.Items.Add(result.Url).SubItems.Add(result.Title)
                    ListView1.Items(ListView1.Items.Count - 1).Font = New Font("Tahoma", 10, FontStyle.Regular)

                Next
            ElseIf ComboBox1.Text = "انجليزى" Then
                Dim results As IList(Of IWebResult) = client.Search(TEXTBOX1.Text, Convert.ToInt32(NumericUpDown1.Value), Nothing, Nothing, Google.API.Enumeration(Of SafeLevel).GetDefault(), _
           Google.API.Search.Language.English, Google.API.Enumeration(Of DuplicateFilter).GetDefault())

                For Each result As IWebResult In results
                    ListView1.Items.Add(result.Url).SubItems.Add(result.Title)
                    ListView1.Items(ListView1.Items.Count - 1).Font = New Font("Tahoma", 10, FontStyle.Regular)

                Next

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    Private Sub frmGoogleSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        ' Starts with the Arabic option selected and the result list hidden until a search runs.
        ComboBox1.Text = "عربى"
        ListView1.Visible = False
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Try
            If ComboBox1.Text = "انجليزى" Then
                Dim cultureInfo As New System.Globalization.CultureInfo("EN-US", True)
                ' Switches the keyboard layout to match the chosen search language, then returns
                ' focus to the query box.
                InputLanguage.CurrentInputLanguage = InputLanguage.FromCulture(cultureInfo)
                TEXTBOX1.Focus()
            ElseIf ComboBox1.Text = "عربى" Then
                Dim cultureInfo As New System.Globalization.CultureInfo("AR-EG", True)
                InputLanguage.CurrentInputLanguage = InputLanguage.FromCulture(cultureInfo)
                TEXTBOX1.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        Try
            ListView1.Visible = False
            ' Navigates the embedded browser to column 0 of the focused row and hides the list so
            ' the page shows.
            WebBrowser1.Navigate(ListView1.Items(ListView1.FocusedItem.Index).SubItems(0).Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        On Error Resume Next
        Label4.Text = e.Url.ToString()
    End Sub

    Private Sub WebBrowser1_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBrowser1.DocumentTitleChanged
        On Error Resume Next
        Me.Text = WebBrowser1.DocumentTitle

    End Sub

    Private Sub WebBrowser1_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser1.ProgressChanged
        On Error Resume Next
        ProgressBar1.Maximum = CInt(e.MaximumProgress)
        ProgressBar1.Value = CInt(e.CurrentProgress)
        ' When loading ends, CurrentProgress is negative and the Value assignment above raises an
        ' error. On Error Resume Next skips it, and this line then hides the bar.
        If e.CurrentProgress < 0 OrElse ProgressBar1.Value = e.MaximumProgress Then ProgressBar1.Visible = False Else ProgressBar1.Visible = True
    End Sub

    Private Sub WebBrowser1_StatusTextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBrowser1.StatusTextChanged
        On Error Resume Next
        If WebBrowser1.StatusText <> "" Then
            ' Label4 shows the hovered link only when the status text parses as an absolute URI.
            ' Other status messages leave the last address in place.
            If Is_URL(WebBrowser1.StatusText) Then
                Label4.Text = WebBrowser1.StatusText
            End If
        End If
        Me.Refresh()
        Label4.Invalidate()
    End Sub

    Private Function Is_URL(ByVal URL As String) As Boolean

        Try
            ' Only the Uri constructor decides the result. A relative or malformed string, such as
            ' text with no scheme, throws and returns False.
            Dim MYURL As New Uri(URL)
            ' DoEvents pumps pending window messages before returning, so queued UI events run
            ' during the check.
            Application.DoEvents()

            Return True
        Catch ex As Exception
            Return False

        End Try
    End Function
End Class
