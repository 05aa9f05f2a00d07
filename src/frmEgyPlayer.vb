''' <summary>
''' Plays local media files, typed addresses and fixed internet radio and TV streams in an embedded
''' Windows Media Player control, and opens some channels as web pages in a WebBrowser instead.
''' ListBox1 and ListBox2 together form one playlist: ListBox1 holds full paths or URLs and ListBox2
''' holds the titles at the same indexes, so every add, remove and selection change is applied to
''' both. Read_FileList fills the pair from FileList.xml on load, and Write_FileList saves it back
''' when the form closes. A timer mirrors the playback position onto TrackBar1, and when the bar
''' reaches its maximum the selection advances and the next entry plays, wrapping to the first.
''' Every method starts with On Error Resume Next, so a failing statement is skipped and the method
''' carries on.
''' </summary>
Public Class frmEgyPlayer

    Private key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("software \ EgyPlayer \ EgyPlayer")

    ''' <summary>
    ''' Registry startup location path.
    ''' </summary>
    Private Startup As String = "Software\Microsoft\Windows\CurrentVersion\Run"
    
    ''' <summary>
    ''' Copies the player's position in seconds onto the track bar, then sets the bar's maximum from
    ''' the current media's duration; both Doubles become Integers. A position above the old maximum
    ''' fails to set and is skipped until a later tick, after the maximum has grown.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        On Error Resume Next
        ' Setting Value raises TrackBar1_ValueChanged, so the tick that brings the position up to
        ' the maximum is what starts the next playlist entry.
        TrackBar1.Value = AxWindowsMediaPlayer1.Ctlcontrols.currentPosition
        TrackBar1.Maximum = AxWindowsMediaPlayer1.currentMedia.duration
    End Sub

    ''' <summary>
    ''' Saves the playlist before the form goes away. Write_FileList selects each row while it
    ''' writes, so after this call the selection rests on the last row.
    ''' </summary>
    Private Sub frmEgyPlayer_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next
        Write_FileList()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Enter is turned into Tab to move focus to the next control. Escape closes the form, which
    ''' runs FormClosing and so saves the playlist.
    ''' </summary>
    Private Sub frmEgyPlayer_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.Enter
                SendKeys.SendWait("{TAB}")
            Case Keys.Escape
                Me.Close()
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Prepares the player, loads the saved playlist and sets the step buttons from the result.
    ''' </summary>
    Private Sub frmEgyPlayer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        'Clear out the list of stations.
        ListBox1.Items.Clear()
        ' Both lists are emptied before Read_FileList, so the saved entries are not appended to
        ' items already present and the two lists start paired.
        ListBox2.Items.Clear()


        AxWindowsMediaPlayer1.stretchToFit = True

        AxWindowsMediaPlayer1.settings.defaultFrame = PictureBox1.Handle.ToInt32
        AxWindowsMediaPlayer1.settings.volume = 300
        AxWindowsMediaPlayer1.Ctlenabled = True

        'important to pre-fetch playlists:
        AxWindowsMediaPlayer1.playlistCollection.getAll()

        ' Loads the saved playlist; the button states below depend on how many entries it added.
        Read_FileList()

        'Disable the next and previous buttons if list is empty.
        NextButton.Enabled = (ListBox1.Items.Count > 0)
        PreviousButton.Enabled = (ListBox1.Items.Count > 0)

        ' The fixed caption that each player-based handler restores and that
        ' WebBrowser1_DocumentTitleChanged falls back to when the browser is hidden.
        Me.Text = "مشغل الفضائيات والفيديو"

    End Sub
    ''' <summary>
    ''' Rebuilds the playlist from FileList.xml, a relative name resolved against the current
    ''' directory, the same place Write_FileList writes to. Each element attribute named
    ''' File_FullPath is appended to ListBox1 and each one named Title to ListBox2, in document
    ''' order, so the lists stay paired only while every element carries both attributes. A missing
    ''' file returns with the lists left empty. Setting XmlResolver to Nothing stops the reader from
    ''' resolving external resources.
    ''' </summary>
    Private Sub Read_FileList()
        On Error Resume Next
        Dim myXmlReader As Xml.XmlReader

        If System.IO.File.Exists("FileList.xml") = True Then
            myXmlReader = New Xml.XmlTextReader("FileList.xml") With {.XmlResolver = Nothing}
        Else
            Return
        End If

        ' MoveToNextAttribute walks the attributes of the current element in order. Other node
        ' types, such as the XML declaration and whitespace, fall to Case Else.
        Do While myXmlReader.Read

            Select Case myXmlReader.NodeType
                Case Xml.XmlNodeType.Element
                    If myXmlReader.AttributeCount > 0 Then
                        Do While myXmlReader.MoveToNextAttribute
                            If myXmlReader.Name = "File_FullPath" Then
                                ListBox1.Items.Add(myXmlReader.Value)
                            ElseIf myXmlReader.Name = "Title" Then
                                ListBox2.Items.Add(myXmlReader.Value)
                            Else
                            End If
                        Loop
                    End If
                Case Else
                    'Do Nothing
            End Select

        Loop

        myXmlReader.Close()

        
    End Sub
    ''' <summary>
    ''' Overwrites FileList.xml with a List root holding one All_AudioAndVideo_File element per row.
    ''' Each element takes File_FullPath from ListBox1 and Title from ListBox2 at the same index, in
    ''' UTF-16 with three-space indentation, which is the layout Read_FileList reads back. An empty
    ''' playlist yields a file holding only an empty List element.
    ''' </summary>
    Private Sub Write_FileList()
        On Error Resume Next
        ' The writer creates or truncates the file. If the file cannot be opened, the writer stays
        ' Nothing and each write below fails and is skipped.
        Dim xmlWriteSettings As New Xml.XmlTextWriter("FileList.xml", New Text.UnicodeEncoding())
        xmlWriteSettings.Formatting = Xml.Formatting.Indented
        xmlWriteSettings.Indentation = 3
        Dim z As Integer
        Dim Fn, fFn As String

        xmlWriteSettings.WriteStartDocument()
        xmlWriteSettings.WriteStartElement("List") ' Start root element

        For z = 0 To ListBox1.Items.Count - 1
            xmlWriteSettings.WriteStartElement("All_AudioAndVideo_File") ' Start child element
            Fn = "" : fFn = ""

            ' Each value is read by selecting row z in its list and taking SelectedItem, so both
            ' selections end on the last row once the loop finishes.
            ListBox1.SetSelected(z, True) : ListBox2.SetSelected(z, True)
            Fn = ListBox1.SelectedItem : fFn = ListBox2.SelectedItem

            xmlWriteSettings.WriteAttributeString("File_FullPath", Fn)
            xmlWriteSettings.WriteAttributeString("Title", fFn)

            xmlWriteSettings.WriteEndElement() ' End child node 
        Next
        xmlWriteSettings.WriteEndElement() ' End root element
        xmlWriteSettings.Close()
    End Sub
#Region "فتح وتشغيل المسار"
    ''' <summary>
    ''' Brings the form back as a normal visible window, which undoes the Hide done in MNU5002_Click
    ''' when the external player is launched.
    ''' </summary>
    Private Sub MNUOPEN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        Me.WindowState = FormWindowState.Normal
        Me.Show()
    End Sub
    ''' <summary>
    ''' Reports only whether any network connection is up, as My.Computer.Network.IsAvailable does;
    ''' it does not check that a stream's host can be reached. Every stream and channel menu handler
    ''' exits early when this returns False.
    ''' </summary>
    Private Function InternetStatus() As Boolean
        On Error Resume Next
        If My.Computer.Network.IsAvailable() Then
            InternetStatus = True
            Exit Function
        End If
        Return False
    End Function
    ''' <summary>
    ''' Plays files chosen in the dialog. Two or more files replace the whole playlist and start at
    ''' its first entry. A single file is played directly without entering the playlist, and the
    ''' step buttons are disabled.
    ''' </summary>
    Private Sub MNU1001_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNU1001.Click
        On Error Resume Next
        OpenFileDialog1.Filter = "Media Files (*.wav;*.mp3;*.mp4;*.mpeg;*.dat;*.wma;*.wmv;*.rm;*.ram;*.avi;*.asf;*.3gp;*.mov;*.divx;*.swf;*.flv;*.bmp;*.png;*.jpg;*.jepg;*.gif)|*.wav;*.mp3;*.mp4;*.mpeg;*.dat;*.wma;*.wmv;*.rm;*.ram;*.avi;*.asf;*.3gp;*.mov;*.divx;*.swf;*.flv;*.bmp;*.png;*.jpg;*.jepg;*.gif|All Files(*.*)|*.*"
        OpenFileDialog1.RestoreDirectory = True
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK OrElse OpenFileDialog1.FileName = "" Then
            Return
        End If
        ' Blanking and hiding the browser stops any channel page and shows the player again. Each
        ' player-based handler opens with the same four steps.
        WebBrowser1.Visible = False
        WebBrowser1.Navigate("")
        WebBrowser1.Stop()
        WebBrowser1.Refresh()
        Me.Text = "مشغل الفضائيات والفيديو"
        If Len(OpenFileDialog1.FileName) > 0 Then
            ' FileNames holds every chosen file, so a single pick has length 1 and takes the Else
            ' branch.
            If OpenFileDialog1.FileNames.Length > 1 Then
                ListBox1.Items.Clear() : ListBox2.Items.Clear()

                Dim i As Integer
                Dim ff, fFn, Fn, fn1 As String
                ' i runs from 1, so each read uses i - 1 to index FileNames from 0.
                For i = 1 To OpenFileDialog1.FileNames.Length
                    ListBox1.Items.Add(OpenFileDialog1.FileNames(i - 1))
                    ff = OpenFileDialog1.FileNames(i - 1)
                    fFn = StrReverse(ff)
                    ' Takes the text after the last backslash (or slash, as paths are written off
                    ' Windows). For "C:\Music\song.mp3" the reversed string has its first "\" at
                    ' index 8, so Substring(17 - 8) gives "song.mp3".
                    Fn = ff.Substring((Len(ff) - fFn.IndexOfAny("\/".ToCharArray())))
                    ' Cuts the name at its extension's dot, so "song.mp3" becomes "song" and
                    ' "01. Intro.mp3" becomes "01. Intro"; a name without a dot is its own title.
                    fn1 = IO.Path.GetFileNameWithoutExtension(Fn)
                    ListBox2.Items.Add(fn1)
                Next
                ' Selecting row 0 in both lists before calling ListBox2_DoubleClick makes playback
                ' start at the first chosen file.
                ListBox1.SelectedIndex = 0
                ListBox2.SelectedIndex = 0
                ListBox2_DoubleClick(sender, e)

                NextButton.Enabled = True
                PreviousButton.Enabled = True
            Else

                AxWindowsMediaPlayer1.URL = OpenFileDialog1.FileName

                NextButton.Enabled = False
                PreviousButton.Enabled = False
            End If

        End If

        ' Clearing FileName keeps the last pick from being filled in when the dialog opens again.
        OpenFileDialog1.FileName = ""
    End Sub
    ''' <summary>
    ''' Plays any address typed into the input box. InputBox returns an empty string on Cancel, so
    ''' the player is left alone then. The address goes to the player unchecked and is not added to
    ''' the playlist.
    ''' </summary>
    Private Sub MNU1002_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNU1002.Click
        On Error Resume Next
        Dim user As String = InputBox("ادخل عنوان الرابط", "Open Url")
        If Len(user) > 0 Then
            WebBrowser1.Visible = False
            WebBrowser1.Navigate("")
            WebBrowser1.Stop()
            WebBrowser1.Refresh()
            Me.Text = "مشغل الفضائيات والفيديو"
            AxWindowsMediaPlayer1.URL = user
        Else
            Return
        End If

    End Sub
    ''' <summary>
    ''' Plays the playlist from its first entry. With an empty list the index assignment fails and
    ''' is skipped, and ListBox2_DoubleClick then hands the player an empty URL.
    ''' </summary>
    Private Sub MNU1003_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNU1003.Click
        On Error Resume Next
        ListBox1.SelectedIndex = 0 : ListBox2.SelectedIndex = 0
        ListBox2_DoubleClick(sender, e)
    End Sub

#End Region
#Region "الفضائيات"
    ''' <summary>
    ''' Each channel handler here follows one pattern: it exits when no network is available, hides
    ''' and blanks the browser, restores the caption, then sets the player's URL to a fixed stream
    ''' address.
    ''' </summary>
    Private Sub MNU2001_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNU2001.Click
        On Error Resume Next
        If InternetStatus() = False Then Exit Sub
        WebBrowser1.Visible = False
        WebBrowser1.Navigate("")
        WebBrowser1.Stop()
        WebBrowser1.Refresh()
        Me.Text = "مشغل الفضائيات والفيديو"
        AxWindowsMediaPlayer1.URL = "mms://streaming.egynews.net/wmtencoder/mcit"
    End Sub
    Private Sub MNU2002_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNU2002.Click
        On Error Resume Next
        If InternetStatus() = False Then Exit Sub
        WebBrowser1.Visible = False
        WebBrowser1.Navigate("")
        WebBrowser1.Stop()
        WebBrowser1.Refresh()
        Me.Text = "مشغل الفضائيات والفيديو"
        AxWindowsMediaPlayer1.URL = "http://stream2.netro.ca/FUTURENEWS?MSWMExt=.asf"

    End Sub
    Private Sub MNU2003_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNU2003.Click
        On Error Resume Next
        If InternetStatus() = False Then Exit Sub
        WebBrowser1.Visible = False
        WebBrowser1.Navigate("")
        WebBrowser1.Stop()
        WebBrowser1.Refresh()
        Me.Text = "مشغل الفضائيات والفيديو"
        AxWindowsMediaPlayer1.URL = "mms://88.191.93.90/al_hiwar/%3C"
    End Sub
    Private Sub MNU2005_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNU2005.Click
        On Error Resume Next
        If InternetStatus() = False Then Exit Sub
        WebBrowser1.Visible = False
        WebBrowser1.Navigate("")
        WebBrowser1.Stop()
        WebBrowser1.Refresh()
        Me.Text = "مشغل الفضائيات والفيديو"
        AxWindowsMediaPlayer1.URL = "http://www.almanar.com.lb/NewsSite/Live.asx"
    End Sub
    Private Sub MNU2006_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        If InternetStatus() = False Then Exit Sub
        WebBrowser1.Visible = False
        WebBrowser1.Navigate("")
        WebBrowser1.Stop()
        WebBrowser1.Refresh()
        Me.Text = "مشغل الفضائيات والفيديو"
        AxWindowsMediaPlayer1.URL = "http://live.sis.gov.eg/ch1"
    End Sub
#End Region
#Region "الراديو"
    ''' <summary>
    ''' The radio handlers repeat the channel pattern and differ only in the address. Some addresses
    ''' are direct streams, and others are playlist files such as .asx, .wvx or .m3u, which the
    ''' player resolves itself.
    ''' </summary>
    Private Sub MNU3001_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNU3001.Click
        On Error Resume Next
        If InternetStatus() = False Then Exit Sub
        WebBrowser1.Visible = False
        WebBrowser1.Navigate("")
        WebBrowser1.Stop()
        WebBrowser1.Refresh()
        Me.Text = "مشغل الفضائيات والفيديو"
        AxWindowsMediaPlayer1.URL = "http://www.bbc.co.uk/arabic/meta/tx/nb/arabic_live_au_nb.asx"
    End Sub
    Private Sub MNU3002_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNU3002.Click
        On Error Resume Next
        If InternetStatus() = False Then Exit Sub
        WebBrowser1.Visible = False
        WebBrowser1.Navigate("")
        WebBrowser1.Stop()
        WebBrowser1.Refresh()
        Me.Text = "مشغل الفضائيات والفيديو"
        AxWindowsMediaPlayer1.URL = "http://www.tv-radio.com/station/rmc_moyen_orient/rmc_moyen_orient-20k.asx"
    End Sub
    Private Sub MNU3003_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNU3003.Click
        On Error Resume Next
        If InternetStatus() = False Then Exit Sub
        WebBrowser1.Visible = False
        WebBrowser1.Navigate("")
        WebBrowser1.Stop()
        WebBrowser1.Refresh()
        Me.Text = "مشغل الفضائيات والفيديو"
        AxWindowsMediaPlayer1.URL = "http://www.alaqsavoice.ps/cgi-bin/plist.asx?user=alaqsa&ext=file.asx"
    End Sub
    Private Sub MNU3004_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNU3004.Click
        On Error Resume Next
        If InternetStatus() = False Then Exit Sub
        WebBrowser1.Visible = False
        WebBrowser1.Navigate("")
        WebBrowser1.Stop()
        WebBrowser1.Refresh()
        Me.Text = "مشغل الفضائيات والفيديو"
        AxWindowsMediaPlayer1.URL = "http://openquran.de:8000/"
    End Sub
    Private Sub MNU3005_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNU3005.Click
        On Error Resume Next
        If InternetStatus() = False Then Exit Sub
        WebBrowser1.Visible = False
        WebBrowser1.Navigate("")
        WebBrowser1.Stop()
        WebBrowser1.Refresh()
        Me.Text = "مشغل الفضائيات والفيديو"
        AxWindowsMediaPlayer1.URL = "mms://www.barakastreaming.com:8088/QuranRadio"
    End Sub
    Private Sub MNU3006_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNU3006.Click
        On Error Resume Next
        If InternetStatus() = False Then Exit Sub
        WebBrowser1.Visible = False
        WebBrowser1.Navigate("")
        WebBrowser1.Stop()
        WebBrowser1.Refresh()
        Me.Text = "مشغل الفضائيات والفيديو"
        AxWindowsMediaPlayer1.URL = "http://easylink.playstream.com/winlive/Quran_Karimb.wvx"
    End Sub
    Private Sub MNU3007_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNU3007.Click
        On Error Resume Next
        If InternetStatus() = False Then Exit Sub
        WebBrowser1.Visible = False
        WebBrowser1.Navigate("")
        WebBrowser1.Stop()
        WebBrowser1.Refresh()
        Me.Text = "مشغل الفضائيات والفيديو"
        AxWindowsMediaPlayer1.URL = "http://www.egyptradiotv.com/vbrick/vbs1http.asx"
    End Sub
    Private Sub MNU3008_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNU3008.Click
        On Error Resume Next
        If InternetStatus() = False Then Exit Sub
        WebBrowser1.Visible = False
        WebBrowser1.Navigate("")
        WebBrowser1.Stop()
        WebBrowser1.Refresh()
        Me.Text = "مشغل الفضائيات والفيديو"
        AxWindowsMediaPlayer1.URL = "http://213.42.235.12:85/broadwave.m3u?src=1&kbps=56"
    End Sub
    Private Sub MNU3009_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNU3009.Click
        On Error Resume Next
        If InternetStatus() = False Then Exit Sub
        WebBrowser1.Visible = False
        WebBrowser1.Navigate("")
        WebBrowser1.Stop()
        WebBrowser1.Refresh()
        Me.Text = "مشغل الفضائيات والفيديو"
        AxWindowsMediaPlayer1.URL = "http://live.sis.gov.eg/live"
    End Sub
#End Region
#Region "Context"
    ''' <summary>
    ''' The shared play routine called by the menu items, the step buttons and the file loader. It
    ''' copies ListBox2's selected index to ListBox1 so the path matches the chosen title, then
    ''' plays that path. With nothing selected the index is -1, which clears ListBox1's selection
    ''' and gives the player an empty URL.
    ''' </summary>
    Private Sub ListBox2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox2.DoubleClick
        On Error Resume Next
        ListBox1.SelectedIndex = ListBox2.SelectedIndex
        ListBox1.SelectedIndex = ListBox2.SelectedIndex
        AxWindowsMediaPlayer1.URL = CStr(ListBox1.SelectedItem)
        AxWindowsMediaPlayer1.Ctlcontrols.play()
    End Sub
    ''' <summary>
    ''' Removes the selected title and its path. ListBox1's selection is aligned with ListBox2's
    ''' first, since the user picks in ListBox2. Items.Remove deletes the first item equal to the
    ''' one given, so when entries are duplicated, an earlier row with the same text is the one
    ''' removed.
    ''' </summary>
    Private Sub MNUCLEAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUCLEAR.Click
        On Error Resume Next
        ListBox1.SelectedIndex = ListBox2.SelectedIndex
        ListBox1.Items.Remove(ListBox1.SelectedItem)
        ListBox2.Items.Remove(ListBox2.SelectedItem)
    End Sub
    ''' <summary>
    ''' Empties both lists together so the pairing holds. FileList.xml changes only when
    ''' Write_FileList runs at the next close.
    ''' </summary>
    Private Sub MNUCLEARALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUCLEARALL.Click
        On Error Resume Next
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
    End Sub
#End Region

    ''' <summary>
    ''' Seeks the player to the dragged bar value. The bar counts whole seconds, so seeking lands on
    ''' whole-second positions.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        On Error Resume Next
        AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = CDbl(TrackBar1.Value)
    End Sub

    ''' <summary>
    ''' Auto-advance, run on any change of Value, whether from the timer or the user. When Value
    ''' equals Maximum it moves both lists one row forward, wrapping from the last row to row 0,
    ''' then plays that row. Example: with three entries and row 2 selected, reaching the end
    ''' selects and plays row 0.
    ''' </summary>
    Private Sub TrackBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
        On Error Resume Next
        If TrackBar1.Value = TrackBar1.Maximum Then
            If ListBox1.SelectedIndex < ListBox1.Items.Count - 1 Then
                ListBox1.SelectedIndex = ListBox1.SelectedIndex + 1
                ListBox2.SelectedIndex = ListBox2.SelectedIndex + 1
            Else
                ListBox1.SelectedIndex = 0
                ListBox2.SelectedIndex = 0
            End If
            AxWindowsMediaPlayer1.URL = CStr(ListBox1.SelectedItem)
            AxWindowsMediaPlayer1.Ctlcontrols.play()
        End If
    End Sub


    ''' <summary>
    ''' Plays the selected title again through the shared play routine.
    ''' </summary>
    Private Sub MNUPLAY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUPLAY.Click
        On Error Resume Next
        ListBox2_DoubleClick(sender, e)
    End Sub
    Private Sub MNUSTOP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUSTOP.Click
        On Error Resume Next
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
    End Sub
  
    ''' <summary>
    ''' Shows Help.mht from the application folder in the browser; the player is not stopped here.
    ''' </summary>
    Private Sub MNU5001_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        WebBrowser1.Visible = True
        WebBrowser1.Navigate(Application.StartupPath & "\Help.mht")
    End Sub

    ''' <summary>
    ''' Launches MPClassic.exe from the application folder and hides this form; MNUOPEN_Click shows
    ''' it again. If the executable is missing, the start fails and is skipped, and the form is
    ''' hidden anyway.
    ''' </summary>
    Private Sub MNU5002_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        Process.Start(Application.StartupPath & "\MPClassic.exe")
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Moves both lists one row toward the start and stops at row 0 rather than wrapping, then
    ''' plays that row through ListBox2_DoubleClick. Example: from row 3 it plays row 2, and from
    ''' row 0 it plays row 0 again.
    ''' </summary>
    Private Sub NextButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NextButton.Click
        On Error Resume Next
        If ListBox1.SelectedIndex > 0 Then
            ListBox1.SelectedIndex = ListBox1.SelectedIndex - 1
            ListBox2.SelectedIndex = ListBox2.SelectedIndex - 1
        Else
            ListBox1.SelectedIndex = 0
            ListBox2.SelectedIndex = 0
        End If

        ListBox2_DoubleClick(sender, e)


    End Sub

    ''' <summary>
    ''' Moves both lists one row toward the end, wrapping from the last row to row 0 just as the
    ''' auto-advance in TrackBar1_ValueChanged does, then plays that row.
    ''' </summary>
    Private Sub PreviousButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PreviousButton.Click
        On Error Resume Next

        If ListBox1.SelectedIndex < ListBox1.Items.Count - 1 Then
            ListBox1.SelectedIndex = ListBox1.SelectedIndex + 1
            ListBox2.SelectedIndex = ListBox2.SelectedIndex + 1
        Else
            ListBox1.SelectedIndex = 0
            ListBox2.SelectedIndex = 0
        End If
        ListBox2_DoubleClick(sender, e)

    End Sub

    ''' <summary>
    ''' Handles the MNU2006 menu item with the same stream pattern and address as MNU2006_Click.
    ''' </summary>
    Private Sub MNU2006_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNU2006.Click
        On Error Resume Next
        If InternetStatus() = False Then Exit Sub
        WebBrowser1.Visible = False
        WebBrowser1.Navigate("")
        WebBrowser1.Stop()
        WebBrowser1.Refresh()
        Me.Text = "مشغل الفضائيات والفيديو"
        AxWindowsMediaPlayer1.URL = "http://live.sis.gov.eg/ch1"
    End Sub

    ''' <summary>
    ''' Browser-based channels stop the player, show the browser with scroll bars and load the
    ''' channel's web page. The page title then reaches the form caption through
    ''' WebBrowser1_DocumentTitleChanged.
    ''' </summary>
    Private Sub MNU2007_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNU2007.Click
        On Error Resume Next
        If InternetStatus() = False Then Exit Sub
        WebBrowser1.Visible = True
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        WebBrowser1.ScrollBarsEnabled = True
        WebBrowser1.Navigate("http://www.livestation.com/channels/43-al_jazeera_arabic")
    End Sub

    Private Sub MNU2008_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNU2008.Click
        On Error Resume Next
        If InternetStatus() = False Then Exit Sub
        WebBrowser1.Visible = True
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        WebBrowser1.ScrollBarsEnabled = True
        WebBrowser1.Navigate("http://www.livestation.com/channels/57-al_arabiya_arabic")
    End Sub

    Private Sub MNU2009_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNU2009.Click
        On Error Resume Next
        If InternetStatus() = False Then Exit Sub
        WebBrowser1.Visible = True
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        WebBrowser1.ScrollBarsEnabled = True
        WebBrowser1.Navigate("http://www.livestation.com/channels/34-bbc_arabic_arabic")
    End Sub

    Private Sub MNU2010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNU2010.Click
        On Error Resume Next
        If InternetStatus() = False Then Exit Sub
        WebBrowser1.Visible = True
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        WebBrowser1.ScrollBarsEnabled = True
        WebBrowser1.Navigate("http://www.fomny.org/Video/Arabic/Rotana/pop-Resala.php")
    End Sub

    Private Sub MNU2011_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNU2011.Click
        On Error Resume Next
        If InternetStatus() = False Then Exit Sub
        WebBrowser1.Visible = True
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        WebBrowser1.ScrollBarsEnabled = True
        WebBrowser1.Navigate("http://www.ustream.tv/channel/almagd-lelquran")
    End Sub

    Private Sub MNU2012_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNU2012.Click
        On Error Resume Next
        If InternetStatus() = False Then Exit Sub
        WebBrowser1.Visible = True
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        WebBrowser1.ScrollBarsEnabled = True
        WebBrowser1.Navigate("http://www.ustream.tv/channel-popup/alnas_2008")
    End Sub

    Private Sub MNU2013_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNU2013.Click
        On Error Resume Next
        If InternetStatus() = False Then Exit Sub
        WebBrowser1.Visible = True
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        WebBrowser1.ScrollBarsEnabled = True
        WebBrowser1.Navigate("http://www.fomny.org/Video/Arabic/Al-Rahmah-TV/Al-Rahmah-TV-1.htm")
    End Sub
    ''' <summary>
    ''' While the browser is shown, the caption follows the page title. When the browser is hidden
    ''' the fixed caption is kept, so a blank page loaded into the hidden browser does not replace
    ''' it.
    ''' </summary>
    Private Sub WebBrowser1_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBrowser1.DocumentTitleChanged
        On Error Resume Next
        If WebBrowser1.Visible Then
            Me.Text = WebBrowser1.DocumentTitle
        Else
            Me.Text = "مشغل الفضائيات والفيديو"
        End If
    End Sub

    ''' <summary>
    ''' Shows the status-strip bar while a page loads. Maximum is set before Value so the new value
    ''' fits the range. The browser reports a negative progress when loading ends; that value fails
    ''' to set and is skipped, and the bar is then hidden, as it also is when progress reaches the
    ''' maximum.
    ''' </summary>
    Private Sub WebBrowser1_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser1.ProgressChanged
        On Error Resume Next
        ToolStripProgressBar1.Visible = True
        ToolStripProgressBar1.Maximum = e.MaximumProgress
        ToolStripProgressBar1.Value = e.CurrentProgress

        If e.CurrentProgress < 0 OrElse ToolStripProgressBar1.Value = e.MaximumProgress Then
            ToolStripProgressBar1.Visible = False
        End If


    End Sub

    ''' <summary>
    ''' Brings the browser forward and stops the player before stepping back through the browser's
    ''' history. With no earlier page, GoBack does nothing and the browser stays as it was.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        On Error Resume Next
        WebBrowser1.Visible = True
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        WebBrowser1.ScrollBarsEnabled = True
        WebBrowser1.GoBack()
    End Sub

    ''' <summary>
    ''' Mirrors the back button, but steps forward through the browser's history.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        On Error Resume Next
        WebBrowser1.Visible = True
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        WebBrowser1.ScrollBarsEnabled = True
        WebBrowser1.GoForward()
    End Sub

    
End Class
