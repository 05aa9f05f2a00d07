' Translates text between two languages picked from combo boxes that are filled from the Google
' translation library's LanguageCollection. Load fills both lists in the same order, drops their
' first entry and presets a source and a target. The translate button turns each selection back
' into a collection position and puts the result in TextBox2. Choosing Arabic on either side makes
' that text box right-to-left. A file can be loaded into the source box, and saving writes the
' source, the target language name and the translation to one file.
Imports System.IO.File
Imports System.Text
Imports System.Web
Imports System.Web.HttpUtility
Imports Google.API.Translate

Public Class frmTranslate


    Private Sub frmTranslate_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp

        ' Errors are ignored. Enter sends a Tab keystroke, so focus moves to the next control like
        ' a form field.
        On Error Resume Next
        Select Case e.KeyCode
            Case Is = Keys.Enter
                SendKeys.SendWait("{TAB}")
            Case Is = Keys.Escape
                Me.Close()
        End Select

    End Sub

    Private Sub frmTranslate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Both combo boxes receive the same items in the same order, so one index means the
            ' same language in either list.
            For i As Integer = 0 To Google.API.Translate.LanguageUtility.LanguageCollection.Count - 1
                ComboBox1.Items.Add(Google.API.Translate.LanguageUtility.LanguageCollection.ElementAtOrDefault(i))
                ComboBox2.Items.Add(Google.API.Translate.LanguageUtility.LanguageCollection.ElementAtOrDefault(i))
            Next
            ' Removing item 0 shifts every remaining item down one place, so combo index i now
            ' holds collection entry i+1.
            ComboBox1.Items.RemoveAt(0)
            ComboBox2.Items.RemoveAt(0)
            Label3.Text = ComboBox1.Items.Count & "  لغة"
            ' Setting SelectedIndex raises SelectedIndexChanged, which sets each text box's
            ' initial direction. Presetting indexes 3 and 22 needs at least 23 items left after
            ' the removal; with fewer, the catch shows the error and the rest of the setup is
            ' skipped.
            ComboBox1.SelectedIndex = 3
            ComboBox2.SelectedIndex = 22
        Catch ex As Exception
            MessageBox.Show(ex.Message, "خطأ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try


    End Sub

    Private Sub TranslateBUTTON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADDBUTTON.Click
        Try


            ' Adding 1 undoes the shift from removing item 0 at load: combo index 3, for example,
            ' passes 4, which is the item's position in LanguageCollection. Any failure from the
            ' call is shown in a message box, and TextBox2 keeps its old text.
            TextBox2.Text = Google.API.Translate.Translator.Translate(TextBox1.Text, ComboBox1.SelectedIndex + 1, ComboBox2.SelectedIndex + 1)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "خطأ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

    End Sub

    Private Sub ButtonXP1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXP1.Click
        Try
            '-------------------- Open To  Document------------------------------
            OpenFileDialog1.Title = "فتح ملف"
            OpenFileDialog1.DefaultExt = "rtf"
            OpenFileDialog1.Filter = "Rich Text Files|*.rtf|Text Files|*.txt|HTML Files|*.htm|All Files|*.*"
            ' Filter indexes start at 1, so 2 preselects "Text Files".
            OpenFileDialog1.FilterIndex = 2
            If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
            If OpenFileDialog1.FileName = "" Then Exit Sub
            ' The whole file goes in as plain text in the system's default ANSI code page, so RTF
            ' or HTML markup appears as it is stored.
            TextBox1.Text = My.Computer.FileSystem.ReadAllText(OpenFileDialog1.FileName, System.Text.Encoding.Default)
            '---------------------------------------------------------------------------------
        Catch ex As Exception
            MessageBox.Show(ex.Message, "خطأ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Try

            ' Only the exact display text "Arabic" switches to right-to-left; any other language
            ' resets the box to left-to-right.
            If ComboBox1.Text = "Arabic" Then
                TextBox1.RightToLeft = RightToLeft.Yes
            Else
                TextBox1.RightToLeft = RightToLeft.No
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "خطأ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged

        Try
            If ComboBox2.Text = "Arabic" Then
                TextBox2.RightToLeft = RightToLeft.Yes
            Else
                TextBox2.RightToLeft = RightToLeft.No
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "خطأ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

    End Sub

    Private Sub MNUCOPY_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MNUCOPY.Click
        Try
            ' Copy and Cut act only on TextBox1's current selection. When nothing is selected,
            ' nothing is placed on the clipboard.
            TextBox1.Copy()

        Catch ex As Exception
            MessageBox.Show("نسخ", "غير قادر على نسخ الملف", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    Private Sub MNYCUT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MNYCUT.Click
        Try
            TextBox1.Cut()

        Catch ex As Exception
            MessageBox.Show("قص", "خطا في القص", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    Private Sub MNUPASTE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MNUPASTE.Click
        Try
            TextBox1.Paste()

        Catch ex As Exception
            MessageBox.Show("لصق", "لا يمكن لصق المحتوى", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    Private Sub MNUSELECTALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MNUSELECTALL.Click
        Try
            TextBox1.SelectAll()

        Catch ex As Exception
            MessageBox.Show("تحديد", "لا يمكن تحديد جميع مكونات المستند", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    Private Sub MNUUNDO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MNUUNDO.Click

        On Error Resume Next
        ' Undo is attempted only when TextBox1 reports something to undo.
        If TextBox1.CanUndo = True Then

            TextBox1.Undo()

        End If

    End Sub

    Private Sub MNIREDO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MNIREDO.Click

        On Error Resume Next

        TextBox1.Undo()

    End Sub

    Private Sub MNUSAVE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MNUSAVE.Click

        ' Any error while saving is skipped without a message, so a failed write leaves no sign to
        ' the user.
        On Error Resume Next

        SaveFileDialog1.Title = "حفظ الملف"
        SaveFileDialog1.DefaultExt = "rtf"
        SaveFileDialog1.Filter = "Rich Text Files|*.rtf|Text Files|*.txt|HTML Files|*.htm|All Files|*.*"
        ' Preselects "Text Files", as the open dialog does.
        SaveFileDialog1.FilterIndex = 2
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        If SaveFileDialog1.FileName = "" Then Exit Sub

        ' The append flag is False, so saving to an existing file (the dialog asks first) replaces
        ' it. The saved text is the source, a blank line, "Translate To" with the target name,
        ' another blank line, then the translation.
        My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, TextBox1.Text.Trim & vbCrLf & vbCrLf & "Translate To  " & ComboBox2.Text.Trim & vbCrLf & vbCrLf & TextBox2.Text.Trim, False)

    End Sub

    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button.Click

        On Error Resume Next

        ' Passes the click straight to the menu's save handler, so both controls save the same
        ' way.
        MNUSAVE_Click(sender, e)

    End Sub

    Private Sub mnu1selectall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu1selectall.Click
        Try
            ' These last two menu handlers work on TextBox2, the translation, while the other
            ' clipboard items work on TextBox1.
            TextBox2.SelectAll()

        Catch ex As Exception
            MessageBox.Show("تحديد", "لا يمكن تحديد جميع مكونات المستند", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    Private Sub mnu1copy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu1copy.Click
        Try
            TextBox2.Copy()

        Catch ex As Exception
            MessageBox.Show("نسخ", "غير قادر على نسخ الملف", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

End Class
