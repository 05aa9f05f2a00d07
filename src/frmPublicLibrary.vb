''' <summary>
''' Hosts three web browser tabs that open fixed library sites and share one toolbar, one progress
''' bar and the form caption. The field TABNUMBER holds the browser the toolbar acts on. Load sets
''' it to 1 and hooks the tab control's selection event, which maps the selected index onto 1, 3 or
''' 4. Clicking a tab page also sets it. Back, forward, save, print and favourites each switch on
''' that number to reach WebBrowser1, 3 or 4.
''' </summary>
Public Class frmPublicLibrary
	''' <summary>
	''' The values 1, 3 and 4 name WebBrowser1, WebBrowser3 and WebBrowser4. Until something sets
	''' it, it stays 0, which no Select Case matches, so the toolbar buttons do nothing.
	''' </summary>
	Dim TABNUMBER As Integer

	Private Sub frmPublicLibrary_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
		On Error Resume Next
		Select Case (e.KeyCode)
			Case Keys.Enter
				' Enter is turned into a Tab keystroke so it moves focus to the next control.
				' Escape closes the form.
				SendKeys.SendWait("{TAB}")
			Case Keys.Escape
				Me.Close()
		End Select
	End Sub
    Private Sub frmPublicLibrary_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' All setup runs only when InternetStatus reports a connection. Offline, TABNUMBER keeps 0
        ' and the selection handler is never attached, so switching tabs does not update it.
        If InternetStatus() = True Then
			TABNUMBER = 1
			AddHandler TabControl1.SelectedIndexChanged, AddressOf Tabs_SelectedIndexChanged
			WebBrowser1.ScrollBarsEnabled = True
			WebBrowser1.Navigate("http://www.4shared.com/account/dir/aIIuku9b/sharing.html?rnd=49")
			WebBrowser3.ScrollBarsEnabled = True
			WebBrowser3.Navigate("http://www.kutub.info/library")
			WebBrowser4.ScrollBarsEnabled = True
			WebBrowser4.Navigate("http://www.freelearn110.com/")

        Else
            MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If

    End Sub

    Private Sub WebBrowser1_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser1.ProgressChanged
        On Error Resume Next
        ProgressBar1.Visible = True
        ' Maximum is set before Value so the value fits the new range. If it still falls outside,
        ' On Error Resume Next skips the assignment and the hide check below still runs.
        ProgressBar1.Maximum = e.MaximumProgress
        ProgressBar1.Value = e.CurrentProgress
        '// نخفي شريط التقدم إذا كان وصل إلى الحد الأقصى فهذا دليل أن التحميل تم.
        If e.CurrentProgress < 0 OrElse (ProgressBar1.Value = e.MaximumProgress) Then
            ProgressBar1.Visible = False
        End If
    End Sub

    Private Sub BackButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackButton.Click
        On Error Resume Next
		' Only the browser matching TABNUMBER moves. With no history, GoBack does not navigate.
		Select Case (TABNUMBER)
            Case 1
                WebBrowser1.GoBack()
            Case 3
                WebBrowser3.GoBack()
            Case 4
                WebBrowser4.GoBack()
        End Select
    End Sub

    Private Sub ForwardButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ForwardButton.Click
        On Error Resume Next
		Select Case (TABNUMBER)
			Case 1
				WebBrowser1.GoForward()
			Case 3
				WebBrowser3.GoForward()
			Case 4
				WebBrowser4.GoForward()
		End Select
    End Sub


    Private Sub WebBrowser1_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBrowser1.DocumentTitleChanged
        On Error Resume Next
        ' The caption follows whichever browser last changed its title, which need not be the tab
        ' on screen.
        Me.Text = WebBrowser1.DocumentTitle
    End Sub

    Private Sub TabPage1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage1.Click
        On Error Resume Next
		' Clicking the page surface makes this tab the toolbar target and reloads its start page,
		' so any page the user had reached is replaced.
		TABNUMBER = 1
		If InternetStatus() = True Then
			WebBrowser1.ScrollBarsEnabled = True
			WebBrowser1.Navigate("http://www.4shared.com/account/dir/aIIuku9b/sharing.html?rnd=49")
		Else
			MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
		End If

	End Sub

	Private Sub ButtonSAVAS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSAVAS.Click
		On Error Resume Next
		Select Case (TABNUMBER)
			Case 1
				WebBrowser1.ShowSaveAsDialog()
			Case 3
				WebBrowser3.ShowSaveAsDialog()
			Case 4
				WebBrowser4.ShowSaveAsDialog()
		End Select
	End Sub

	Private Sub ButtonPRNTPREV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPRNTPREV.Click
		On Error Resume Next
		Select Case (TABNUMBER)
			Case 1
				WebBrowser1.ShowPrintPreviewDialog()
			Case 3
				WebBrowser3.ShowPrintPreviewDialog()
			Case 4
				WebBrowser4.ShowPrintPreviewDialog()
		End Select

	End Sub

	Private Sub ButtonPRINT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPRINT.Click
		On Error Resume Next
		Select Case (TABNUMBER)
			Case 1
				WebBrowser1.ShowPrintDialog()
			Case 3
				WebBrowser3.ShowPrintDialog()
			Case 4
				WebBrowser4.ShowPrintDialog()
		End Select
	End Sub

	''' <summary>
	''' Saves the browser's current page as an Internet Shortcut file in the user's Favorites
	''' folder, named after the page title. Characters not allowed in file names become underscores,
	''' so the title "Books: A/Z" gives "Books_ A_Z.url". CreateText overwrites a file of the same
	''' name. Errors are reported in a message box instead of reaching the caller.
	''' </summary>
	Private Sub FAVOURATIES(ByVal webbro As WebBrowser)
		Try
			Dim jidinme As String = webbro.DocumentTitle
			Dim jidinmeurl As String = webbro.Url.ToString
			Dim webimglace As String
			Dim webimgjdyde As IO.StreamWriter
			For Each badChar As Char In IO.Path.GetInvalidFileNameChars()
				jidinme = jidinme.Replace(badChar, "_"c)
			Next
			webimglace = Environment.GetFolderPath(Environment.SpecialFolder.Favorites)
			webimgjdyde = IO.File.CreateText(webimglace & "\" & jidinme & ".url")
			webimgjdyde.WriteLine("[InternetShortcut]")
			webimgjdyde.WriteLine("URL=" & jidinmeurl)
			webimgjdyde.Close()

		Catch ex As Exception
			MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
		End Try

	End Sub
	''' <summary>
	''' Adds the page of the tab chosen by TABNUMBER to Favorites through FAVOURATIES.
	''' </summary>
	Private Sub ButtonPROPERTY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPROPERTY.Click
		On Error Resume Next
		Select Case (TABNUMBER)
			Case 1
				FAVOURATIES(WebBrowser1)
			Case 3
				FAVOURATIES(WebBrowser3)
			Case 4
				FAVOURATIES(WebBrowser4)
		End Select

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
        ' All three browsers drive this one bar, so a page still loading in one tab can be hidden
        ' when another tab finishes.
        If e.CurrentProgress < 0 OrElse (ProgressBar1.Value = e.MaximumProgress) Then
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
        If e.CurrentProgress < 0 OrElse (ProgressBar1.Value = e.MaximumProgress) Then
            ProgressBar1.Visible = False
        End If
    End Sub

    Private Sub TabPage3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage3.Click
        On Error Resume Next
		' Makes this tab the toolbar target and reloads its start page.
		TABNUMBER = 3

		If InternetStatus() = True Then
            WebBrowser3.ScrollBarsEnabled = True
            WebBrowser3.Navigate("http://www.kutub.info/library")
        Else
            MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
        End If
    End Sub

    Private Sub TabPage4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage4.Click
        On Error Resume Next
		' Makes this tab the toolbar target and reloads its start page.
		TABNUMBER = 4

		If InternetStatus() = True Then
			WebBrowser4.ScrollBarsEnabled = True
			WebBrowser4.Navigate("http://www.freelearn110.com/")
		Else
			MessageBox.Show("الانترنت لاتعمل ", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.RtlReading)
		End If
	End Sub

	Private Sub Tabs_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		' Tab indexes 0, 1 and 2 map to 1, 3 and 4. Selecting the second tab (index 1) sets
		' TABNUMBER to 3, so the toolbar drives WebBrowser3.
		TABNUMBER = New Integer() {1, 3, 4}(TabControl1.SelectedIndex)
	End Sub
End Class
