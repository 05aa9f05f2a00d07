Imports System.IO
Imports System.Reflection

' The media player's playlist, the translation screen's text files and the phone pad.
Public Class NetMediaTests

    Private Shared Sub Invoke(ByVal target As Object, ByVal name As String)
        target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, New Object() {target, EventArgs.Empty})
    End Sub

    ' Answers the file dialog the form is about to show as a user would: types the names into
    ' Mono's dialog and presses its Open/Save button.
    Private Shared Sub AnswerFileDialog(ByVal dialog As FileDialog, ByVal names As String)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim box = CType(GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialog), ComboBox)
                               Dim ok = CType(GetType(FileDialog).GetField("openSaveButton", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialog), Button)
                               If box.FindForm() Is Nothing OrElse Not box.FindForm().Visible Then Return
                               t.Stop()
                               box.Text = names
                               ok.PerformClick()
                           End Sub
        t.Start()
    End Sub

    Private Shared Function NewFolder() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "mohaseb-net-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    <Fact>
    Public Sub PlayerBuildsPlaylistFromChosenFilesAndPlaysTheSelectedOne()
        Dim dir As String = NewFolder()
        For Each n As String In {"song1.mp3", "02. Intro.mp3", "noext", "clip.avi"}
            File.WriteAllText(Path.Combine(dir, n), "media")
        Next
        Dim player As New frmEgyPlayer
        player.Show()
        player.OpenFileDialog1.InitialDirectory = dir
        AnswerFileDialog(player.OpenFileDialog1, """song1.mp3"" ""02. Intro.mp3"" ""noext"" ""clip.avi""")
        player.MNU1001.PerformClick()

        Assert.Equal(4, player.ListBox1.Items.Count)
        Assert.Equal({"song1", "02. Intro", "noext", "clip"}, player.ListBox2.Items.Cast(Of String)().ToArray())
        Assert.Equal(Path.Combine(dir, "song1.mp3"), player.AxWindowsMediaPlayer1.URL)
        Assert.True(player.NextButton.Enabled)

        player.ListBox2.SelectedIndex = 3
        player.MNUPLAY.PerformClick()
        Assert.Equal(Path.Combine(dir, "clip.avi"), player.AxWindowsMediaPlayer1.URL)
        Assert.Equal(3, player.AxWindowsMediaPlayer1.playState)

        ' The end of the track moves the track bar to its maximum, which plays the next entry,
        ' wrapping to the first after the last.
        player.AxWindowsMediaPlayer1.currentMedia.duration = 240
        player.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = 240
        Invoke(player, "Timer1_Tick")
        Invoke(player, "Timer1_Tick")
        Assert.Equal(Path.Combine(dir, "song1.mp3"), player.AxWindowsMediaPlayer1.URL)
        player.Dispose()
    End Sub

    <Fact>
    Public Sub OpenAllAnsweredNoKeepsTheSearchResults()
        Dim search As New frmGoogleSearch
        search.Show()
        search.ListView1.Items.Add("http://127.0.0.1/customs")
        search.ListView1.Visible = True
        Dim no As Timer = MainWindowTests.Answering(DialogResult.No)
        search.FullButton.PerformClick()
        no.Stop()
        Assert.True(search.ListView1.Visible)
        search.Dispose()
    End Sub

    <Fact>
    Public Sub PlayerKeepsItsPlaylistForTheNextTime()
        Dim dir As String = NewFolder()
        Dim before As String = Environment.CurrentDirectory
        Environment.CurrentDirectory = dir
        Try
            Dim player As New frmEgyPlayer
            player.Show()
            player.ListBox1.Items.AddRange({"/media/a.mp3", "/media/b.wma"})
            player.ListBox2.Items.AddRange({"a", "b"})
            player.Close()
            Assert.True(File.Exists(Path.Combine(dir, "FileList.xml")))

            Dim again As New frmEgyPlayer
            again.Show()
            Assert.Equal({"/media/a.mp3", "/media/b.wma"}, again.ListBox1.Items.Cast(Of String)().ToArray())
            Assert.Equal({"a", "b"}, again.ListBox2.Items.Cast(Of String)().ToArray())
            Assert.True(again.PreviousButton.Enabled)
            again.MNU1003.PerformClick()
            Assert.Equal("/media/a.mp3", again.AxWindowsMediaPlayer1.URL)
            again.Dispose()
        Finally
            Environment.CurrentDirectory = before
        End Try
    End Sub

    <Fact>
    Public Sub TranslateSavesTextAndLoadsItBack()
        Dim dir As String = NewFolder()
        Dim translate As New frmTranslate
        translate.Show()
        Assert.Equal("Arabic", translate.ComboBox1.Text)
        Assert.Equal("English", translate.ComboBox2.Text)
        translate.TextBox1.Text = "مرحبا بكم"
        translate.TextBox2.Text = "Welcome"

        translate.SaveFileDialog1.InitialDirectory = dir
        Dim saved As String = Path.Combine(dir, "welcome.txt")
        AnswerFileDialog(translate.SaveFileDialog1, saved)
        translate.Button.PerformClick()
        Assert.Equal("مرحبا بكم" & vbCrLf & vbCrLf & "Translate To  English" & vbCrLf & vbCrLf & "Welcome", File.ReadAllText(saved))
        ' Saved again to the same file: the dialog asks to replace it, and Yes replaces it.
        translate.TextBox2.Text = "Hello"
        Dim yes As Timer = MainWindowTests.Answering(DialogResult.Yes)
        AnswerFileDialog(translate.SaveFileDialog1, saved)
        translate.Button.PerformClick()
        yes.Stop()
        Assert.Equal("مرحبا بكم" & vbCrLf & vbCrLf & "Translate To  English" & vbCrLf & vbCrLf & "Hello", File.ReadAllText(saved))

        translate.TextBox1.Text = ""
        translate.OpenFileDialog1.InitialDirectory = dir
        AnswerFileDialog(translate.OpenFileDialog1, saved)
        translate.ButtonXP1.PerformClick()
        Assert.Equal(File.ReadAllText(saved, System.Text.Encoding.Default), translate.TextBox1.Text)
        Assert.StartsWith("مرحبا بكم", translate.TextBox1.Text)
        translate.Dispose()
    End Sub

    <Fact>
    Public Sub PhonePadBuildsTheDialledNumber()
        Dim pad As New frmJAWAL
        pad.Show()
        For Each key As Button In {pad.LABEL10, pad.LABEL1, pad.LABEL2, pad.LABEL3, pad.LABEL4, pad.LABEL5, pad.LABEL6, pad.LABEL7, pad.LABEL8, pad.LABEL9}
            key.PerformClick()
        Next
        Assert.Equal("0123456789", pad.Label16.Text)
        pad.LABEL11.PerformClick()
        Assert.Equal("0123456789", pad.Label16.Text)
        pad.LABEL12.PerformClick()
        Assert.Equal("", pad.Label16.Text)
        pad.Dispose()
    End Sub
End Class
