Option Strict Off
Option Explicit On
Imports Microsoft.Win32

Public Class frmJAWAL
	Inherits System.Windows.Forms.Form
	
	Dim clearDisplay As Boolean

	Dim Key As RegistryKey
	Dim Startup As String = "Software\Microsoft\Windows\CurrentVersion\Run"

    ''' <summary>
    ''' Each digit key appends its own button caption. Only the first value passed to DeclareBeep
    ''' differs per key: 1000 for 1, 1200 to 1900 for 2 to 9, and 2000 for 0.
    ''' </summary>
    Private Sub LABEL1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LABEL1.Click
        On Error Resume Next
        CallingVariations.DeclareBeep(1000, 100)
        If clearDisplay Then
            Label16.Text = ""
            clearDisplay = False
        End If
        Label16.Text = Label16.Text + sender.text
    End Sub

    Private Sub LABEL2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LABEL2.Click
        On Error Resume Next
        CallingVariations.DeclareBeep(1200, 100)
        If clearDisplay Then
            Label16.Text = ""
            clearDisplay = False
        End If
        Label16.Text = Label16.Text + sender.text

    End Sub
	
    Private Sub LABEL3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LABEL3.Click
        On Error Resume Next
        CallingVariations.DeclareBeep(1300, 100)
        If clearDisplay Then
            Label16.Text = ""
            clearDisplay = False
        End If
        Label16.Text = Label16.Text + sender.text

    End Sub
	
    Private Sub LABEL4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LABEL4.Click
        On Error Resume Next
        CallingVariations.DeclareBeep(1400, 100)
        If clearDisplay Then
            Label16.Text = ""
            clearDisplay = False
        End If
        Label16.Text = Label16.Text + sender.text

    End Sub
	
    Private Sub LABEL5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LABEL5.Click
        On Error Resume Next
        CallingVariations.DeclareBeep(1500, 100)
        If clearDisplay Then
            Label16.Text = ""
            clearDisplay = False
        End If
        Label16.Text = Label16.Text + sender.text

    End Sub
	
    Private Sub LABEL6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LABEL6.Click
        On Error Resume Next
        CallingVariations.DeclareBeep(1600, 100)
        If clearDisplay Then
            Label16.Text = ""
            clearDisplay = False
        End If
        Label16.Text = Label16.Text + sender.text

    End Sub
	
    Private Sub LABEL7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LABEL7.Click
        On Error Resume Next
        CallingVariations.DeclareBeep(1700, 100)
        If clearDisplay Then
            Label16.Text = ""
            clearDisplay = False
        End If
        Label16.Text = Label16.Text + sender.text

    End Sub

    Private Sub LABEL8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LABEL8.Click
        On Error Resume Next
        CallingVariations.DeclareBeep(1800, 100)
        If clearDisplay Then
            Label16.Text = ""
            clearDisplay = False
        End If
        Label16.Text = Label16.Text + sender.text

    End Sub
	
    Private Sub LABEL9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LABEL9.Click
        On Error Resume Next
        CallingVariations.DeclareBeep(1900, 100)
        If clearDisplay Then
            Label16.Text = ""
            clearDisplay = False
        End If
        Label16.Text = Label16.Text + sender.text

    End Sub
	
    Private Sub LABEL10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LABEL10.Click
        On Error Resume Next
        CallingVariations.DeclareBeep(2000, 100)
        If clearDisplay Then
            Label16.Text = ""
            clearDisplay = False
        End If
        Label16.Text = Label16.Text + sender.text

    End Sub
	
    ''' <summary>
    ''' This dials Label16 exactly as typed, and Enter also lands here. Errors are ignored, so a
    ''' failed request shows no message.
    ''' </summary>
    Private Sub LABEL11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LABEL11.Click
        On Error Resume Next
        Call tapiRequestMakeCall(Label16.Text, "Dialer", "", "")
    End Sub
	
    Private Sub LABEL12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LABEL12.Click
        On Error Resume Next
        Label16.Text = ""
    End Sub
	
    Private Sub LABEL11_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LABEL11.MouseEnter
        On Error Resume Next
        ' Label13 is the hint line; the mouse-leave handlers reset it.
        Label13.Text = "اطلب الرقم ثم اضغط هنا للاتصال"
    End Sub

    Private Sub LABEL11_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LABEL11.MouseLeave
        On Error Resume Next
        ' A single space, not an empty string, blanks the hint line.
        Label13.Text = " "
    End Sub
	
    Private Sub LABEL12_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LABEL12.MouseEnter
        On Error Resume Next
        Label13.Text = " حذف"

    End Sub
	
    Private Sub LABEL12_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LABEL12.MouseLeave
        On Error Resume Next
        Label13.Text = " "
    End Sub

    ''' <summary>
    ''' Despite its name, this handler serves LABEL15, the NET button, and the F2 key reaches it
    ''' through the key handler.
    ''' </summary>
    Private Sub LABEL14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LABEL15.Click
        On Error Resume Next
        Dim pagename As String
        Dim Ret As Integer
        pagename = InputBox("من فضلك ادخل عنوان الموقع على الانترنت", "الاتصال بالانترنت", "http://www.")
        ' InputBox returns an empty string on Cancel, so nothing is launched then.
        If Len(pagename) > 0 Then
            ' A null verb runs the default action for the address. Show command 1 opens the window
            ' normally, with C:\ as the working folder.
            Ret = ShellExecute(0, vbNullString, pagename, vbNullString, "C:\", 1)
        Else
            Exit Sub
        End If

    End Sub
	
    ''' <summary>
    ''' Despite its name, this handler serves LABEL14, the EMAIL button, and the F1 key reaches it
    ''' through the key handler.
    ''' </summary>
    Private Sub LABEL15_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LABEL14.Click
        On Error Resume Next
        Dim emailname As String
        Dim Ret As Integer
        emailname = InputBox("من فضلك ادخل عنوان البريد الالكترونى ", "ارسال بريد الكترونى", "")
        If Len(emailname) > 0 Then
            ' The mailto: prefix makes the shell hand the address to the default mail client
            ' instead of treating it as a file or page.
            Ret = ShellExecute(0, vbNullString, "mailto:" & emailname, vbNullString, "C:\", 1)
        Else
            Exit Sub
        End If

    End Sub
	
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        On Error Resume Next
        ' This gives day/month/year, three spaces, then hh:mm:ss with a 12-hour hour.
        Label17.Text = Format(Now, "dd/MM/yyyy   hh:mm:ss")
    End Sub
	
	''' <summary>
	''' KeyPreview is on, so these keys reach the form before the focused control. Handled is set
	''' for every key, even ones not listed.
	''' </summary>
	Private Sub frmJAWAL_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode
                Case System.Windows.Forms.Keys.Enter
                    LABEL11_Click(sender, e)
                Case System.Windows.Forms.Keys.Delete
                    LABEL12_Click(sender, e)
                Case System.Windows.Forms.Keys.F1
                    LABEL15_Click(sender, e)
                Case System.Windows.Forms.Keys.F2
                    LABEL14_Click(sender, e)
                Case System.Windows.Forms.Keys.Escape
                    Me.Close()
                Case Else
                    Exit Sub
            End Select
            e.Handled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
	End Sub
    Private Sub frmJAWAL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        ' The clock is set here because the first Tick only comes after the 1000 ms interval.
        Label17.Text = Format(Now, "dd/MM/yyyy   hh:mm:ss")

        Key.OpenSubKey("Startup, True")
        Key.SetValue("JAWAL", Application.ExecutablePath)
    End Sub

End Class
