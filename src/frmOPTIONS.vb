' An options window that copies saved settings from the registry key Module1.mykey into combo
' boxes and labels when it loads, and writes them back when Apply runs. Apply also adds or removes
' this program's entry under the current user's Windows Run key, so the program starts at logon
' only when startup is set to YES. F1, F2 and Escape act as shortcuts for Apply, choosing a media
' file, and closing. The embedded browser's page title is parsed to fill a label, but only when
' Module1.AvailableConnect reports a connection.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Drawing
Public Class frmOPTIONS
    ''' <summary>
    ''' A path under HKEY_CURRENT_USER. Windows launches each program listed in this key at logon.
    ''' </summary>
    Private Startup As String = "Software\Microsoft\Windows\CurrentVersion\Run"
    Private MYDBNAME As String = ""
    Private str As String = ""
    Private N As Integer
    Private dtable As DataTable
    Private cnn As New SqlConnection
    Private cmd As New SqlCommand
    Private rdr As SqlDataReader
    Private adp As New SqlDataAdapter
    Private bs As New BindingSource
    Private ds As New DataSet
    ''' <summary>
    ''' The key event args are passed on as the click handlers' EventArgs. Handled is set only for
    ''' the three shortcut keys, so every other key is processed normally.
    ''' </summary>
    Private Sub frmOPTIONS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case (e.KeyCode)
                Case Keys.F1
                    ButtonAPPLY_Click(sender, e)
                Case Keys.F2
                    CMDPATHSONG_Click(sender, e)
                Case Keys.Escape
                    Me.Close()
            End Select
            e.Handled = (e.KeyCode = Keys.F1 OrElse e.KeyCode = Keys.F2 OrElse e.KeyCode = Keys.Escape)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub frmOPTIONS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Errors are skipped, so a failed read leaves that control as it was and loading moves on
        ' to the next setting.
        On Error Resume Next
        Label10.Text = Format(Date.Now, "dd-MM-yyyy")
        Label11.Text = Module1.MydateWord(Date.Now)
        ' GetValue returns the given default when the value does not exist. On a first run, for
        ' example, startup shows "NO", language shows "ARABIC" and the three SHOW settings show
        ' "YES".
        Me.ComboBox1.Text = Module1.mykey.GetValue("UP", "NO")
        Me.ComboBox2.Text = Module1.mykey.GetValue("BACKUP", "NO")
        Me.ComboBox3.Text = Module1.mykey.GetValue("BACKUPTIME", "NO")
        Me.ComboBox4.Text = Module1.mykey.GetValue("NEWEVENTS", "NO")
        Me.ComboBox5.Text = Module1.mykey.GetValue("LANGUAGE", "ARABIC")
        Me.ComboBox6.Text = Module1.mykey.GetValue("BACKUPCOMBO", "0")
        Me.ComboBox7.Text = Module1.mykey.GetValue("PLAY", "NO")
        Me.ComboBox8.Text = Module1.mykey.GetValue("VIEW", "NO")
        Me.ComboBox9.Text = Module1.mykey.GetValue("TBAR", "NO")
        Me.ComboBox10.Text = Module1.mykey.GetValue("TNEWS", "NO")
        Me.ComboBox11.Text = Module1.mykey.GetValue("eplor", "NO")
        Me.Label8.Text = Module1.mykey.GetValue("SONG", "None")
        Me.ComboBox12.Text = Module1.mykey.GetValue("SHOWMOVIES", "YES")
        Me.ComboBox13.Text = Module1.mykey.GetValue("SHOWMOMENT", "YES")
        Me.ComboBox14.Text = Module1.mykey.GetValue("SHOWPROMISED", "YES")
    End Sub
    Private Sub CMDPATHSONG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMDPATHSONG.Click
        On Error Resume Next
        ' The filter string pairs a display text with its patterns, separated by "|". The last
        ' pair, *.*, lets the user pick any file.
        Me.OpenFileDialog1.Filter = "Mpeg Files (*.mp2;*.mp3;*.mp4;*.mpeg;*.mpg;*.dat)|*.mp2;*.mp3;*.mp4;*.mpeg;*.mpg;*.dat|Wave Files (*.wav)| *.wav|RealMedia(*.rm;*.ram)|*.rm;*.ram|Windows Media(*.avi;*.asf;*.wmf)|*.avi;*.asf;*.wmf|FLASHFILES (*.SWF)|*.SWF|Image Files (*.bmp) | *.bmp|JPEG Files (*.jpg)|*.jpg|Acrobat Reader Files|*.pdf|All Files(*.*)|*.*"
        Me.OpenFileDialog1.RestoreDirectory = True
        ' Cancelling or returning an empty name exits without changing the stored SONG value.
        If Me.OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        If Me.OpenFileDialog1.FileName = "" Then Exit Sub
        If Len(OpenFileDialog1.FileName) > 0 Then
            Module1.mykey.SetValue("SONG", Me.OpenFileDialog1.FileName)
            ' The label is read back from the registry, so it shows the value that was actually
            ' stored.
            Me.Label8.Text = Module1.mykey.GetValue("SONG", "None")
        Else
            Module1.mykey.SetValue("SONG", "None")
        End If
    End Sub
    Private Sub ButtonAPPLY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAPPLY.Click
        ' Because errors are skipped, DeleteValue failing on a missing "WelneNo1" value still lets
        ' UP be saved as "NO".
        On Error Resume Next
        ' Each setting is written only when its text is exactly "YES" or "NO" (or "ARABIC" or
        ' "ENGLISH"). Any other text, such as a typed "yes" under the default binary comparison,
        ' leaves the stored value unchanged. The Run key is opened writable, and YES stores the
        ' full executable path under the name WelneNo1.
        If ComboBox1.Text = "YES" Then
            Module1.key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(Startup, True)
            Module1.key.SetValue("WelneNo1", Application.ExecutablePath)
            Module1.key.Close()
            Module1.mykey.SetValue("UP", "YES")
        ElseIf ComboBox1.Text = "NO" Then
            Module1.key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(Startup, True)
            Module1.key.DeleteValue("WelneNo1")
            Module1.key.Close()
            Module1.mykey.SetValue("UP", "NO")
        End If

        If ComboBox2.Text = "YES" Then
            Module1.mykey.SetValue("BACKUP", "YES")
        ElseIf ComboBox2.Text = "NO" Then
            Module1.mykey.SetValue("BACKUP", "NO")
        End If

        If ComboBox3.Text = "YES" Then
            Module1.mykey.SetValue("BACKUPTIME", "YES")
            ' The interval from ComboBox6 is saved only here. When BACKUPTIME is NO, the
            ' previously stored BACKUPCOMBO stays in place.
            Module1.mykey.SetValue("BACKUPCOMBO", Me.ComboBox6.Text)
        ElseIf ComboBox3.Text = "NO" Then
            Module1.mykey.SetValue("BACKUPTIME", "NO")
        End If

        If ComboBox4.Text = "YES" Then
            Module1.mykey.SetValue("NEWEVENTS", "YES")
        ElseIf ComboBox4.Text = "NO" Then
            Module1.mykey.SetValue("NEWEVENTS", "NO")
        End If
        If Me.ComboBox5.Text = "ARABIC" Then
            Module1.mykey.SetValue("LANGUAGE", "ARABIC")
        ElseIf Me.ComboBox5.Text = "ENGLISH" Then
            Module1.mykey.SetValue("LANGUAGE", "ENGLISH")
        End If

        If Me.ComboBox7.Text = "YES" Then
            Module1.mykey.SetValue("PLAY", "YES")
        ElseIf Me.ComboBox7.Text = "NO" Then
            Module1.mykey.SetValue("PLAY", "NO")
        End If
        If Me.ComboBox8.Text = "YES" Then
            Module1.mykey.SetValue("VIEW", "YES")
        ElseIf Me.ComboBox8.Text = "NO" Then
            Module1.mykey.SetValue("VIEW", "NO")
        End If
        If Me.ComboBox9.Text = "YES" Then
            Module1.mykey.SetValue("TBAR", "YES")
        ElseIf Me.ComboBox9.Text = "NO" Then
            Module1.mykey.SetValue("TBAR", "NO")
        End If
        If Me.ComboBox10.Text = "YES" Then
            Module1.mykey.SetValue("TNEWS", "YES")
        ElseIf Me.ComboBox10.Text = "NO" Then
            Module1.mykey.SetValue("TNEWS", "NO")
        End If
        If Me.ComboBox11.Text = "YES" Then
            Module1.mykey.SetValue("eplor", "YES")
        ElseIf Me.ComboBox11.Text = "NO" Then
            Module1.mykey.SetValue("eplor", "NO")
        End If

        If Me.ComboBox12.Text = "YES" Then
            Module1.mykey.SetValue("SHOWMOVIES", "YES")
        ElseIf Me.ComboBox12.Text = "NO" Then
            Module1.mykey.SetValue("SHOWMOVIES", "NO")
        End If

        If Me.ComboBox13.Text = "YES" Then
            Module1.mykey.SetValue("SHOWMOMENT", "YES")
        ElseIf Me.ComboBox13.Text = "NO" Then
            Module1.mykey.SetValue("SHOWMOMENT", "NO")
        End If

        If Me.ComboBox14.Text = "YES" Then
            Module1.mykey.SetValue("SHOWPROMISED", "YES")
        ElseIf Me.ComboBox14.Text = "NO" Then
            Module1.mykey.SetValue("SHOWPROMISED", "NO")
        End If

        ' Apply hides the form, so the instance and its controls remain. Escape closes the form
        ' instead.
        Me.Hide()
    End Sub
    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        On Error Resume Next
        If Module1.AvailableConnect() Then
            ' The title is split at the first whole word "is", with at most two parts, and the
            ' text after it is shown. For example, "Value is ABC" gives " ABC", including the
            ' leading space. The match is case-sensitive, so "IS" does not split.
            Dim MySplit As String() = New System.Text.RegularExpressions.Regex("\bis\b").Split(WebBrowser1.DocumentTitle, 2)
            If MySplit.Length > 1 Then
                Label15.Text = MySplit(1)
            Else
                ' With no match there is only one part, so a fixed fallback text is shown.
                Label15.Text = "غير معروف"
            End If
        Else
            ' With no connection the label keeps its current text and only a message box appears.
            MessageBox.Show("الجهاز غير متصل بالانترنت", "الانترنت", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

End Class
