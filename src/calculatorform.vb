' Implements a four-function calculator form with four memory slots, a shift modifier, scientific
' buttons and keyboard shortcuts. Digit and period handlers build the number as text in
' txtdisplay. Operator buttons read it into operand1 and set cleardisplay, so the next digit
' starts a new number; equals combines operand1 with the display. A shift press changes what ce
' and the memory buttons do, and shift+ce arms mclear so the next memory button empties its slot.
' The memory slots are loaded from the current user's registry on Load and written back on
' Closing, and the two flash routines block the UI thread while they blink colours.
Imports System.Drawing.Drawing2D

Public Class calculatorform
    ''' <summary>
    ''' Path of the current user's Run key, whose values name programs that start at logon;
    ''' Button1_Click removes an entry from it.
    ''' </summary>
    Dim Startup As String = "Software\Microsoft\Windows\CurrentVersion\Run"
    ''' <summary>
    ''' Memory slots, where zero means empty. They are Shared, so any form can read them without a
    ''' reference to this instance.
    ''' </summary>
    Public Shared m1, m2, m3, m4 As Double
    ''' <summary>
    ''' One-shot modifier toggled by btshift. A memory button consumes it, and ce reads it to decide
    ''' between clearing everything and arming mclear.
    ''' </summary>
    Private shift As Boolean = False
    ''' <summary>
    ''' Set by shift+ce. The next memory button clears its own slot instead of recalling or storing.
    ''' </summary>
    Private mclear As Boolean = False
    ''' <summary>
    ''' cleardisplay makes the next digit or period replace the display rather than append to it.
    ''' roundno makes the next digit act as a decimal-place count.
    ''' </summary>
    Private cleardisplay, roundno As Boolean
    ''' <summary>
    ''' operand1 is captured when an operator is pressed, and operand2 when equals or percent is
    ''' pressed.
    ''' </summary>
    Private operand1, operand2 As Double
    ''' <summary>
    ''' Holds "+", "-", "x" or "÷" for the pending operation, or an empty string once it has been
    ''' evaluated or cleared.
    ''' </summary>
    Private [operator] As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' One handler serves all ten digit buttons and reads the digit from the sender's Text. In
    ''' rounding mode that digit becomes the number of decimal places instead of being appended.
    ''' </summary>
    Private Sub Digit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt0.Click, bt1.Click, bt2.Click, bt3.Click, bt4.Click, bt5.Click, bt6.Click, bt7.Click, bt8.Click, bt9.Click
        ' Caps the display at 56 characters. A full display that is marked for replacement is
        ' emptied, but the pressed digit is still dropped.
        If txtdisplay.Text.Length >= 56 Then
            If cleardisplay = True Then
                txtdisplay.Clear()
                cleardisplay = False
            End If
            Exit Sub
        End If
        ' Example: display 3.14159, press round, then press 2. Math.Round(3.14159, 2) gives 3.14.
        ' roundno is reset only on success, so after a failure the next digit still rounds.
        If roundno = True Then
            Try
                Dim rounder, newnumber As Double
                Dim roundedno As Integer

                rounder = Val(txtdisplay.Text)

                ' The button text is converted implicitly from String to Integer.
                roundedno = CType(sender, Button).Text
                ' Math.Round with only a digit count rounds midpoints to even, so 2.5 rounded to 0
                ' places gives 2.
                newnumber = Math.Round(rounder, roundedno)
                txtdisplay.Text = newnumber.ToString(Globalization.CultureInfo.InvariantCulture)
                lbloperation.Text = "≈"
                lbloperation.ForeColor = Color.White
                txtdisplay.ForeColor = Color.Gold
                lblstatdisplayer.ForeColor = Color.Lime
                lblstatdisplayer.Text = "number has been rounded"
                roundno = False
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Else
            ' After an operator or a result, the first digit replaces the old text, so pressing 7
            ' after "12+" shows 7 rather than 127.
            If cleardisplay = True Then
                txtdisplay.Clear()
                cleardisplay = False
                txtdisplay.Text &= CType(sender, Button).Text
                txtdisplay.ForeColor = Color.Lime
            Else
                txtdisplay.Text &= CType(sender, Button).Text
                txtdisplay.ForeColor = Color.Lime
            End If
            lblstatdisplayer.Text = ""

        End If


    End Sub

    ''' <summary>
    ''' Clears only the display text. operand1 and the pending operator survive, so a half-entered
    ''' calculation can be retyped and finished with equals.
    ''' </summary>
    Private Sub btclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btclear.Click
        txtdisplay.Clear()
        lbloperation.Text = "c"
        lbloperation.ForeColor = Color.Blue
        lblstatdisplayer.Text = "screen cleared.."
        lblstatdisplayer.ForeColor = Color.Lime
    End Sub

    ''' <summary>
    ''' Obeys cleardisplay like the digit buttons, so a period typed after an operator starts a
    ''' fresh number.
    ''' </summary>
    Private Sub btperiod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btperiod.Click

        If cleardisplay = True Then
            txtdisplay.Clear()
            cleardisplay = False
        End If
        ' An empty display gets a leading zero, so period then 5 shows "0.5".
        If Len(txtdisplay.Text) = 0 Then
            txtdisplay.Text &= "0."
            txtdisplay.ForeColor = Color.Lime
        Else
            txtdisplay.Text &= "."
        End If
    End Sub

    ''' <summary>
    ''' Each operator button stores the display in operand1 and records its symbol. No earlier
    ''' pending operation is evaluated, so 2 + 3 + shows only the second press's operand and
    ''' operator. Val reads leading numeric text with a period as the decimal point, whatever the
    ''' culture.
    ''' </summary>
    Private Sub btadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btadd.Click
        operand1 = Val(txtdisplay.Text)
        [operator] = "+"
        cleardisplay = True
        txtdisplay.ForeColor = Color.Lime
        lbloperation.Text = "+"
        lbloperation.ForeColor = Color.Lime

    End Sub

    Private Sub btsubtract_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btsubtract.Click
        operand1 = Val(txtdisplay.Text)
        [operator] = "-"
        cleardisplay = True
        txtdisplay.ForeColor = Color.Lime
        lbloperation.Text = "-"
        lbloperation.ForeColor = Color.Lime

    End Sub

    Private Sub btmultiply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmultiply.Click
        operand1 = Val(txtdisplay.Text)
        [operator] = "x"
        cleardisplay = True
        txtdisplay.ForeColor = Color.Lime
        lbloperation.Text = "x"
        lbloperation.ForeColor = Color.Lime

    End Sub

    Private Sub btdivide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btdivide.Click
        operand1 = Val(txtdisplay.Text)
        [operator] = "÷"
        cleardisplay = True
        txtdisplay.ForeColor = Color.Lime
        lbloperation.Text = "÷"
        lbloperation.ForeColor = Color.Lime

    End Sub

    ''' <summary>
    ''' Evaluates operand1 [operator] display. If no operator is pending, no Case matches and result
    ''' keeps its default of 0, which is then shown.
    ''' </summary>
    Private Sub Btequals_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btequals.Click
        Dim result As Double
        Try
            operand2 = Val(txtdisplay.Text)
            Select Case [operator]
                Case "+"
                    result = operand1 + operand2

                Case "-"
                    result = operand1 - operand2

                Case "x"
                    result = operand1 * operand2

                Case "÷"
                    ' 0 ÷ 0 gets its own "undefined" message box. Every other zero divisor falls
                    ' to the Else branch below, which only flashes the status label.
                    If operand1 = Val(0) And operand2 = Val(0) Then
                        MsgBox("undefined value", MsgBoxStyle.Critical, "math eroor")
                        lblstatdisplayer.Text = "undefined value !"
                        smallflash()
                        txtdisplay.Clear()
                        lbloperation.Text = "="
                        lbloperation.ForeColor = Color.Lime
                        lblstatdisplayer.Text = "result"
                        operand1 = Val("")
                        operand2 = Val("")
                        [operator] = ""
                        Exit Sub
                    End If
                    result = operand1 / operand2
                    If operand2 <> Val(0) Then
                        result = operand1 / operand2

                    Else
                        lblstatdisplayer.Text = "can not divide by zero !"
                        smallflash()
                        txtdisplay.Clear()
                        operand1 = Val("")
                        operand2 = Val("")
                        [operator] = ""
                        Exit Sub


                    End If

            End Select
            ' The operation is consumed here, so a second equals press finds no operator and shows
            ' 0.
            operand1 = Val("")
            operand2 = Val("")
            [operator] = ""
            ' Overflow gives positive infinity, which is greater than Double.MaxValue. For
            ' example, 1E308 x 10 reaches this message box instead of being displayed.
            If result > Double.MaxValue Then
                MsgBox("this number is too big for memory", MsgBoxStyle.Critical, "memory overload")
                txtdisplay.Clear()
                Exit Sub
            Else
                txtdisplay.Text = result.ToString(Globalization.CultureInfo.InvariantCulture)
                ' Marks the result for replacement, so typing a digit next starts a new number. An
                ' operator press still reads the result as operand1.
                cleardisplay = True
                coloredresult()

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Finally also runs on the Exit Sub paths, so the status label always ends on
            ' "result", even after a flashed error text.
            lbloperation.Text = "="
            lbloperation.ForeColor = Color.Lime
            lblstatdisplayer.Text = "result"
        End Try
    End Sub

    ''' <summary>
    ''' Copies the display text to the clipboard and then empties the display. The pending operation
    ''' is untouched.
    ''' </summary>
    Private Sub mnucut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnucut.Click
        Clipboard.SetDataObject(txtdisplay.Text)
        txtdisplay.Clear()
        lblstatdisplayer.ForeColor = Color.Lime
        lblstatdisplayer.Text = "screen contents cut"

    End Sub

    Private Sub calculatorform_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

    End Sub
    ''' <summary>
    ''' Blinks the display red and yellow three times, about 1.2 seconds in all. Sleep blocks the UI
    ''' thread, so each Refresh forces the repaint that the blocked message loop cannot do.
    ''' </summary>
    Public Sub coloredresult()
        txtdisplay.ForeColor = Color.Red
        Threading.Thread.Sleep(200)
        txtdisplay.Refresh()
        txtdisplay.ForeColor = Color.Yellow
        Threading.Thread.Sleep(200)
        txtdisplay.Refresh()
        txtdisplay.ForeColor = Color.Red
        Threading.Thread.Sleep(200)
        txtdisplay.Refresh()
        txtdisplay.ForeColor = Color.Yellow
        Threading.Thread.Sleep(200)
        txtdisplay.Refresh()
        txtdisplay.ForeColor = Color.Red
        Threading.Thread.Sleep(200)
        txtdisplay.Refresh()
        txtdisplay.ForeColor = Color.Yellow
        Threading.Thread.Sleep(200)
        txtdisplay.Refresh()
    End Sub

    ''' <summary>
    ''' With shift on, only arms mclear and leaves shift set; the next memory button then clears its
    ''' slot and drops shift. Without shift, clears the display and the pending operation, unlike
    ''' btclear.
    ''' </summary>
    Private Sub btce_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btce.Click
        If shift = True Then
            mclear = True
            lblstatdisplayer.Text = "ready to clear memory"
            lblstatdisplayer.ForeColor = Color.Lime
            lbloperation.ForeColor = Color.Red
            lbloperation.Text = "ce"
        Else
            txtdisplay.Clear()
            operand1 = Val("")
            operand2 = Val("")
            [operator] = ""
            lbloperation.Text = "ce"
            lbloperation.ForeColor = Color.Blue
            lblstatdisplayer.Text = "all cleared !"
            lblstatdisplayer.ForeColor = Color.Lime

        End If
    End Sub

    Private Sub btbackspace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btbackspace.Click
        If txtdisplay.Text.Length <= 0 Then
            Exit Sub
        End If
        ' Selects from the last character onward and replaces the selection with nothing, which
        ' removes one character.
        txtdisplay.Select(Len(txtdisplay.Text) - 1, Len(txtdisplay.Text))
        txtdisplay.SelectedText = ""

    End Sub

    ''' <summary>
    ''' Rewrites the display as its negation, so "12.5" becomes "-12.5". cleardisplay is set, so the
    ''' next digit starts a new number.
    ''' </summary>
    Private Sub BTNEGATE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnegate.Click
        txtdisplay.Text = (-Val(txtdisplay.Text)).ToString(Globalization.CultureInfo.InvariantCulture)
        cleardisplay = True
        txtdisplay.ForeColor = Color.LightSteelBlue
        lbloperation.Text = "+/-"

    End Sub

    ''' <summary>
    ''' Replaces the display with its reciprocal, so 4 becomes 0.25. A zero display only changes
    ''' colour and keeps its text.
    ''' </summary>
    Private Sub Btinverse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btinverse.Click
        Dim result As Double
        result = Val(txtdisplay.Text)
        If result = Val("0") Then
            txtdisplay.ForeColor = Color.LightSteelBlue
            Exit Sub
        Else
            txtdisplay.Text = (1 / result).ToString(Globalization.CultureInfo.InvariantCulture)
            lbloperation.Text = "1/X"
            cleardisplay = True
            txtdisplay.ForeColor = Color.LightSteelBlue
        End If


    End Sub

    ''' <summary>
    ''' Returns to the standard height of 328 and drops the pending operation. Memory slots are
    ''' kept.
    ''' </summary>
    Private Sub Mnureset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnureset.Click
        txtdisplay.Clear()
        ' 328 is the standard height and 420 the advanced one, the same values mnufrmsize toggles
        ' between and Activated tests.
        Me.Height = 328
        lbloperation.Text = ""
        lblstatdisplayer.Text = ""
        operand1 = Val("")
        operand2 = Val("")
        [operator] = ""
        txtdisplay.ForeColor = Color.Lime
        lblstatdisplayer.ForeColor = Color.Lime
    End Sub

    Private Sub mnucopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnucopy.Click
        Clipboard.SetDataObject(txtdisplay.Text)
        lblstatdisplayer.ForeColor = Color.Lime
        lblstatdisplayer.Text = "screen contents copied"
    End Sub

    ''' <summary>
    ''' Pastes only the numeric value of the clipboard text, through Val. "3.5 apples" becomes 3.5,
    ''' and text with no leading number becomes 0.
    ''' </summary>
    Private Sub mnupaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnupaste.Click
        Dim iData As IDataObject
        iData = Clipboard.GetDataObject
        If iData.GetDataPresent(DataFormats.Text) Then
            txtdisplay.Text = Val(iData.GetData(DataFormats.Text)).ToString(Globalization.CultureInfo.InvariantCulture)
            lblstatdisplayer.ForeColor = Color.Lime
            lblstatdisplayer.Text = "clipboard contents pasted"
        End If
        iData = Nothing

    End Sub

    Private Sub mnuadvanced_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Height = 424

    End Sub

    ''' <summary>
    ''' Creates a new, modeless memstatform on each call, so repeated presses open several windows.
    ''' </summary>
    Private Sub mnumemstat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnumemstat.Click
        Dim frmmemstat As New memstatform
        frmmemstat.Show()
        frmmemstat.Activate()

    End Sub

    ''' <summary>
    ''' Same reset as ce without shift, but with its own status text.
    ''' </summary>
    Private Sub Mnuclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuclear.Click
        txtdisplay.Clear()
        operand1 = Val("")
        operand2 = Val("")
        [operator] = ""
        lblstatdisplayer.ForeColor = Color.Lime
        lblstatdisplayer.Text = "screen contents' cleared"
    End Sub

    ''' <summary>
    ''' Toggles the modifier and mirrors it in lblshift. A memory button clears it after use.
    ''' </summary>
    Private Sub btshift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btshift.Click
        If shift = False Then
            shift = True
            lblshift.Text = "shift"
        Else
            shift = False
            lblshift.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' m4 works as a single-use register where zero means empty. With shift off it recalls a
    ''' nonzero value. With shift on it stores the display only into an empty slot, then drops
    ''' shift. Because zero marks empty, a stored 0 reads as empty afterwards.
    ''' </summary>
    Private Sub btm4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btm4.Click
        ' A pending shift+ce clear takes priority over recall and store, and it resets both mclear
        ' and shift.
        If mclear = True Then
            m4 = Val("0")
            lblstatdisplayer.Text = "m4 is empty"
            lblstatdisplayer.ForeColor = Color.Lime
            lblm4.ForeColor = Color.Lime
            mclear = False
            shift = False
            lblshift.Text = ""
            Exit Sub
        End If
        ' The recall and store blocks are separate Ifs. Only one can act because each tests a
        ' different shift state, and shift changes only inside the store block.
        If shift = False And m4 <> Val("0") Then
            txtdisplay.Text = m4.ToString(Globalization.CultureInfo.InvariantCulture)
            lblstatdisplayer.Text = "m4 on screen"
            lblstatdisplayer.ForeColor = Color.Lime
            lblm4.ForeColor = Color.Yellow
            txtdisplay.ForeColor = Color.Lime

        ElseIf shift = False And m4 = Val("0") Or shift = False And m4 = Val("") Then
            lblstatdisplayer.Text = "m4 is empty no value to display"
            smallflash()

        End If
        ' Example: m4 is 0, shift is on and the display shows 7.5. m4 becomes 7.5, its label turns
        ' red and shift turns off. The next press without shift puts 7.5 back on the display.
        If shift = True And m4 = Val("0") Then
            m4 = Val(txtdisplay.Text)
            lblstatdisplayer.Text = "screen contents stored in m4"
            lblstatdisplayer.ForeColor = Color.Lime
            lblm4.ForeColor = Color.Red
            shift = False
            lblshift.Text = ""
        ElseIf shift = True And m4 <> Val("0") Or shift = True And m4 <> Val("") Then
            lblstatdisplayer.Text = "m4 is not empty, can not store value"
            shift = False
            lblshift.Text = ""
            smallflash()


        End If
    End Sub

    ''' <summary>
    ''' Same recall, store and clear rules as btm4_Click, applied to m3 and lblm3.
    ''' </summary>
    Private Sub btm3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btm3.Click
        If mclear = True Then
            m3 = Val("0")
            lblstatdisplayer.Text = "m3 is empty"
            lblstatdisplayer.ForeColor = Color.Lime
            lblm3.ForeColor = Color.Lime
            mclear = False
            shift = False
            lblshift.Text = ""
            Exit Sub
        End If
        If shift = False And m3 <> Val("0") Then
            txtdisplay.Text = m3.ToString(Globalization.CultureInfo.InvariantCulture)
            lblstatdisplayer.Text = "m3 on screen"
            lblstatdisplayer.ForeColor = Color.Lime
            lblm3.ForeColor = Color.Yellow
            txtdisplay.ForeColor = Color.Lime

        ElseIf shift = False And m3 = Val("0") Or shift = False And m3 = Val("") Then
            lblstatdisplayer.Text = "m3 is empty no value to display"
            smallflash()

        End If
        If shift = True And m3 = Val("0") Then
            m3 = Val(txtdisplay.Text)
            lblstatdisplayer.Text = "screen contents stored in m3"
            lblstatdisplayer.ForeColor = Color.Lime
            lblm3.ForeColor = Color.Red
            shift = False
            lblshift.Text = ""
        ElseIf shift = True And m3 <> Val("0") Or shift = True And m3 <> Val("") Then
            lblstatdisplayer.Text = "m3 is not empty, can not store value"
            shift = False
            lblshift.Text = ""
            smallflash()


        End If

    End Sub

    ''' <summary>
    ''' Same recall, store and clear rules as btm4_Click, applied to m2 and lblm2.
    ''' </summary>
    Private Sub btm2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btm2.Click
        If mclear = True Then
            m2 = Val("0")
            lblstatdisplayer.Text = "m2 is empty"
            lblstatdisplayer.ForeColor = Color.Lime
            lblm2.ForeColor = Color.Lime
            mclear = False
            shift = False
            lblshift.Text = ""
            Exit Sub
        End If
        If shift = False And m2 <> Val("0") Then
            txtdisplay.Text = m2.ToString(Globalization.CultureInfo.InvariantCulture)
            lblstatdisplayer.Text = "m2 on screen"
            lblstatdisplayer.ForeColor = Color.Lime
            lblm2.ForeColor = Color.Yellow
            txtdisplay.ForeColor = Color.Lime

        ElseIf shift = False And m2 = Val("0") Or shift = False And m2 = Val("") Then
            lblstatdisplayer.Text = "m2 is empty no value to display"
            smallflash()

        End If
        If shift = True And m2 = Val("0") Then
            m2 = Val(txtdisplay.Text)
            lblstatdisplayer.Text = "screen contents stored in m2"
            lblstatdisplayer.ForeColor = Color.Lime
            lblm2.ForeColor = Color.Red
            shift = False
            lblshift.Text = ""
        ElseIf shift = True And m2 <> Val("0") Or shift = True And m2 <> Val("") Then
            lblstatdisplayer.Text = "m2 is not empty, can not store value"
            shift = False
            lblshift.Text = ""
            smallflash()


        End If

    End Sub

    ''' <summary>
    ''' Same recall, store and clear rules as btm4_Click, applied to m1 and lblm1.
    ''' </summary>
    Private Sub btm1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btm1.Click
        If mclear = True Then
            m1 = Val("0")
            lblstatdisplayer.Text = "m1 is empty"
            lblstatdisplayer.ForeColor = Color.Lime
            lblm1.ForeColor = Color.Lime
            mclear = False
            shift = False
            lblshift.Text = ""
            Exit Sub
        End If
        If shift = False And m1 <> Val("0") Then
            txtdisplay.Text = m1.ToString(Globalization.CultureInfo.InvariantCulture)
            lblstatdisplayer.Text = "m1 on screen"
            lblstatdisplayer.ForeColor = Color.Lime
            lblm1.ForeColor = Color.Yellow
            txtdisplay.ForeColor = Color.Lime

        ElseIf shift = False And m1 = Val("0") Or shift = False And m1 = Val("") Then
            lblstatdisplayer.Text = "m1 is empty no value to display"
            smallflash()

        End If
        If shift = True And m1 = Val("0") Then
            m1 = Val(txtdisplay.Text)
            lblstatdisplayer.Text = "screen contents stored in m1"
            lblstatdisplayer.ForeColor = Color.Lime
            lblm1.ForeColor = Color.Red
            shift = False
            lblshift.Text = ""
        ElseIf shift = True And m1 <> Val("0") Or shift = True And m1 <> Val("") Then
            lblstatdisplayer.Text = "m1 is not empty, can not store value"
            shift = False
            lblshift.Text = ""
            smallflash()


        End If
    End Sub

    ''' <summary>
    ''' Blinks the status label red and black for about 1.4 seconds, blocking the UI thread, and
    ''' leaves it red. Callers set the message text first so that the message is what blinks.
    ''' </summary>
    Public Sub smallflash()
        lblstatdisplayer.ForeColor = Color.Red
        Threading.Thread.Sleep(200)
        lblstatdisplayer.Refresh()
        lblstatdisplayer.ForeColor = Color.Black
        Threading.Thread.Sleep(200)
        lblstatdisplayer.Refresh()
        lblstatdisplayer.ForeColor = Color.Red
        Threading.Thread.Sleep(200)
        lblstatdisplayer.Refresh()
        lblstatdisplayer.ForeColor = Color.Black
        Threading.Thread.Sleep(200)
        lblstatdisplayer.Refresh()
        lblstatdisplayer.ForeColor = Color.Red
        Threading.Thread.Sleep(200)
        lblstatdisplayer.Refresh()
        lblstatdisplayer.ForeColor = Color.Black
        Threading.Thread.Sleep(200)
        lblstatdisplayer.Refresh()
        lblstatdisplayer.ForeColor = Color.Red
        Threading.Thread.Sleep(200)
        lblstatdisplayer.Refresh()

    End Sub

    ''' <summary>
    ''' Maps typed characters to button clicks through PerformClick, so keyboard input follows
    ''' exactly the same logic as mouse input.
    ''' </summary>
    Private Sub calculatorform_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress

        Select Case e.KeyChar.ToString
            Case "1"
                bt1.PerformClick()
            Case "2"
                bt2.PerformClick()
            Case "3"
                bt3.PerformClick()
            Case "4"
                bt4.PerformClick()
            Case "5"
                bt5.PerformClick()
            Case "6"
                bt6.PerformClick()
            Case "7"
                bt7.PerformClick()
            Case "8"
                bt8.PerformClick()
            Case "9"
                bt9.PerformClick()
            Case "0"
                bt0.PerformClick()
            Case "-"
                btsubtract.PerformClick()
            Case "+"
                btadd.PerformClick()
            Case "*"
                btmultiply.PerformClick()
            Case "/"
                btdivide.PerformClick()
            Case "="
                btequals.PerformClick()
            Case Else
                ' Letters are handled here: "c" clears the display, "x" triggers ce rather than
                ' multiply, and "." enters the decimal point.
                Select Case e.KeyChar.ToString
                    Case "c"
                        btclear.PerformClick()
                    Case "x"
                        btce.PerformClick()
                    Case "."
                        btperiod.PerformClick()
                End Select
        End Select

        ' Marks every character as handled, including unmapped ones.
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Function and editing keys act on key release and are mapped to buttons and menu items.
    ''' </summary>
    Private Sub calculatorform_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                btequals.PerformClick()
            Case Keys.F1
                btm1.PerformClick()
            Case Keys.F2
                btm2.PerformClick()
            Case Keys.F3
                btm3.PerformClick()
            Case Keys.F4
                btm4.PerformClick()
            Case Keys.F5
                btnegate.PerformClick()
            Case Keys.F6
                btinverse.PerformClick()
            ' F7 presses shift and then ce. From shift off this arms a memory clear in one key. If
            ' shift was already on, the first press turns it off, so ce clears everything instead.
            Case Keys.F7
                btshift.PerformClick()
                btce.PerformClick()
            Case Keys.F8
                btshift.PerformClick()
            Case Keys.F9
                btclear.PerformClick()
            Case Keys.F10
                btce.PerformClick()
            Case Keys.F11
                Mnureset.PerformClick()
            ' F12, like Escape, goes through Me.Close, which saves memory and window position.
            Case Keys.F12
                Me.Close()
            Case Keys.Delete
                btclear.PerformClick()
            Case Keys.Back
                btbackspace.PerformClick()
            Case Keys.Escape
                Me.Close()

        End Select
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Ctrl shortcuts for the menu items: C copy, X cut, V paste, S clear, M memory status, A size
    ''' toggle.
    ''' </summary>
    Private Sub calculatorform_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.Control = True And e.KeyCode = Keys.C Then
            mnucopy.PerformClick()
            Exit Sub
        End If
        If e.Control = True And e.KeyCode = Keys.X Then
            mnucut.PerformClick()
            Exit Sub
        End If
        If e.Control = True And e.KeyCode = Keys.V Then
            mnupaste.PerformClick()
            Exit Sub
        End If
        If e.Control = True And e.KeyCode = Keys.S Then
            mnuclear.PerformClick()
            Exit Sub
        End If
        If e.Control = True And e.KeyCode = Keys.M Then
            mnumemstat.PerformClick()
            Exit Sub
        End If
        If e.Control = True And e.KeyCode = Keys.A Then
            mnufrmsize.PerformClick()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Paints a diagonal gradient from the top-left to the bottom-right corner of the form.
    ''' </summary>
    Friend Sub lineargradientbrush()
        Dim cgb As LinearGradientBrush = New LinearGradientBrush(New Point(0, 0), New Point(Me.Width, Me.Height), Color.Firebrick, Color.Cyan)
        ' A drawing made through CreateGraphics is not kept, so the next normal repaint of the
        ' form covers it.
        Me.CreateGraphics.FillRectangle(cgb, New Rectangle(0, 0, Me.Width, Me.Height))
    End Sub

    ''' <summary>
    ''' Writes the four memory slots to a current-user registry subkey that getmem reads back.
    ''' </summary>
    Public Sub savemem()
        Dim registrykey As Microsoft.Win32.RegistryKey
        ' The path has a space on each side of every backslash, so the subkey names include those
        ' spaces. savemem and getmem must use the identical string to meet.
        registrykey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("software \ mathcalculator \ memvalues")
        registrykey.SetValue("m1", m1)
        registrykey.SetValue("m2", m2)
        registrykey.SetValue("m3", m3)
        registrykey.SetValue("m4", m4)
        registrykey.Close()

    End Sub

    ''' <summary>
    ''' CreateSubKey opens the key, or creates it on first run, so the reads below never face a
    ''' missing key.
    ''' </summary>
    Public Sub getmem()
        Dim registrykey As Microsoft.Win32.RegistryKey
        registrykey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("software \ mathcalculator \ memvalues")
        ' Each current value is passed as the default, so a missing registry value leaves that
        ' slot unchanged. Values come back as Object and are converted implicitly to Double.
        m1 = registrykey.GetValue("m1", m1)
        m2 = registrykey.GetValue("m2", m2)
        m3 = registrykey.GetValue("m3", m3)
        m4 = registrykey.GetValue("m4", m4)
        registrykey.Close()
    End Sub

    ''' <summary>
    ''' Restores the height and position that savewindowproperties writes. Each current value is the
    ''' default when a name is absent.
    ''' </summary>
    Public Sub getwindowproperties()
        Dim registrykey As Microsoft.Win32.RegistryKey
        registrykey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("software \ mathcalculator \ windowproperties")
        Me.Height = registrykey.GetValue("windowsize", Me.Height)
        Me.Left = registrykey.GetValue("windowleft", Me.Left)
        Me.Top = registrykey.GetValue("windowtop", Me.Top)
        registrykey.Close()

    End Sub

    ''' <summary>
    ''' Saves the height and position under the subkey that getwindowproperties reads.
    ''' </summary>
    Public Sub savewindowproperties()
        Dim registrykey As Microsoft.Win32.RegistryKey
        registrykey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("software \ mathcalculator \ windowproperties")
        registrykey.SetValue("windowleft", Me.Left)
        registrykey.SetValue("windowtop", Me.Top)
        registrykey.SetValue("windowsize", Me.Height)
        registrykey.Close()
    End Sub


    ''' <summary>
    ''' Loads the memory slots before the form is first activated, so the Activated handler colours
    ''' their labels from the restored values.
    ''' </summary>
    Private Sub calculatorform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        getmem()

    End Sub

    ''' <summary>
    ''' Runs on every close through Me.Close and persists the memory slots and window geometry.
    ''' </summary>
    Private Sub calculatorform_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        savemem()
        savewindowproperties()
    End Sub

    ''' <summary>
    ''' Recolours each memory label on every activation: red when the slot holds a nonzero value,
    ''' lime when it is empty. This also picks up changes made while another window had focus.
    ''' </summary>
    Private Sub calculatorform_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If m1 <> Val(0) Then
            lblm1.ForeColor = Color.Red
        Else
            lblm1.ForeColor = Color.Lime
        End If
        If m2 <> Val(0) Then
            lblm2.ForeColor = Color.Red
        Else
            lblm2.ForeColor = Color.Lime
        End If
        If m3 <> Val(0) Then
            lblm3.ForeColor = Color.Red
        Else
            lblm3.ForeColor = Color.Lime
        End If
        If m4 <> Val(0) Then
            lblm4.ForeColor = Color.Red
        Else
            lblm4.ForeColor = Color.Lime
        End If
        ' The menu text offers the opposite mode, so at the advanced height of 420 it reads
        ' "standard".
        If Me.Height = CType(420, Integer) Then
            mnufrmsize.Text = "standard       ..       ctrl+a"
        Else
            mnufrmsize.Text = "advanced       ..       ctrl+a"
        End If

    End Sub


    Private Sub bt2ndroot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt2ndroot.Click
        Dim number As Double
        Try
            ' Unlike Val, Double.Parse throws on empty or non-numeric text, and the Catch turns that
            ' into "invalid input".
            number = Double.Parse(txtdisplay.Text, Globalization.CultureInfo.InvariantCulture)
            If number < 0 Then
                lblstatdisplayer.Text = "can't get sqr root for negative no!"
                smallflash()
                Exit Sub
            End If
            ' For example, 16 gives 4. The check above has already turned negatives away before
            ' the power is taken.
            txtdisplay.Text = (number ^ 0.5).ToString(Globalization.CultureInfo.InvariantCulture)
            lbloperation.Text = "x^1/2"
            txtdisplay.ForeColor = Color.Gold
            lbloperation.ForeColor = Color.White
            lblstatdisplayer.Text = "2nd root"
            lblstatdisplayer.ForeColor = Color.Lime
            cleardisplay = True
        Catch ex As Exception
            txtdisplay.Clear()
            lblstatdisplayer.Text = "invalid input"
            smallflash()
        End Try
    End Sub

    ''' <summary>
    ''' Cube root that also handles negatives. A negative base raised to 1/3 gives NaN, so the sign
    ''' is removed first and put back afterwards.
    ''' </summary>
    Private Sub bt3rdroot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt3rdroot.Click
        Dim number As Double
        number = Val(txtdisplay.Text)

        ' Example: -8 is rewritten as 8, its cube root 2 replaces it, and negating that gives -2.
        ' This branch reads with Val, which does not throw on text.
        If number < 0 Then
            txtdisplay.Text = (number * -1).ToString(Globalization.CultureInfo.InvariantCulture)
            Try
                txtdisplay.Text = (Val(txtdisplay.Text) ^ (1 / 3)).ToString(Globalization.CultureInfo.InvariantCulture)
                txtdisplay.Text = (Val(txtdisplay.Text) * -1).ToString(Globalization.CultureInfo.InvariantCulture)
                lbloperation.Text = "x^1/3"
                lblstatdisplayer.Text = "3rd root"
                lbloperation.ForeColor = Color.White
                txtdisplay.ForeColor = Color.Gold
                lblstatdisplayer.ForeColor = Color.Lime
                cleardisplay = True
            Catch ex As Exception
                txtdisplay.Clear()
                lblstatdisplayer.Text = "invalid input"
                smallflash()
            End Try
        Else
            Try
                ' For non-negative values, Double.Parse throws on text that is not a number, and
                ' the Catch reports it as invalid input.
                txtdisplay.Text = (Double.Parse(txtdisplay.Text, Globalization.CultureInfo.InvariantCulture) ^ (1 / 3)).ToString(Globalization.CultureInfo.InvariantCulture)
                lbloperation.Text = "x^1/3"
                lbloperation.ForeColor = Color.White
                lblstatdisplayer.Text = "3rd root"
                lblstatdisplayer.ForeColor = Color.Lime
                txtdisplay.ForeColor = Color.Gold
                cleardisplay = True
            Catch ex As Exception
                txtdisplay.Clear()
                lblstatdisplayer.Text = "invalid input"
                smallflash()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Arms rounding mode. The next digit button supplies the number of decimal places.
    ''' </summary>
    Private Sub btround_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btround.Click
        roundno = True
    End Sub

    ''' <summary>
    ''' Randomize seeds the generator from the system timer, and Rnd returns a value from 0 up to
    ''' but excluding 1.
    ''' </summary>
    Private Sub btrandom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btrandom.Click
        Randomize()
        txtdisplay.Text = (Rnd() * 1).ToString(Globalization.CultureInfo.InvariantCulture)
        lbloperation.Text = "rnd no."
        lbloperation.ForeColor = Color.White
        lblstatdisplayer.ForeColor = Color.Gold
        lblstatdisplayer.Text = "random no has been generated"
        txtdisplay.ForeColor = Color.Gold
        cleardisplay = True
    End Sub


    ''' <summary>
    ''' Natural logarithm of the display.
    ''' </summary>
    Private Sub btlog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btlog.Click

        Dim ln As Double
        Try
            ln = Val(txtdisplay.Text)
            ' Math.Log returns NaN for negative input and negative infinity for zero without
            ' throwing, so those results appear as text rather than reaching the Catch.
            txtdisplay.Text = Math.Log(ln).ToString(Globalization.CultureInfo.InvariantCulture)  'print log result
            lblstatdisplayer.Text = "number Log"
            lbloperation.ForeColor = Color.White
            lbloperation.Text = "log"
            txtdisplay.ForeColor = Color.Gold
            cleardisplay = True
        Catch ex As Exception
            MsgBox(ex.Message)
            txtdisplay.Text = ""
        End Try


    End Sub

    ''' <summary>
    ''' Base-10 logarithm. Zero and negative input give negative infinity and NaN text, as with
    ''' btlog.
    ''' </summary>
    Private Sub btlog10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btlog10.Click
        Dim ln10 As Double
        Try
            ln10 = Val(txtdisplay.Text)
            txtdisplay.Text = Math.Log10(ln10).ToString(Globalization.CultureInfo.InvariantCulture)  'print log10 result
            lblstatdisplayer.Text = "number Log10"
            lbloperation.ForeColor = Color.White
            lbloperation.Text = "log10"
            txtdisplay.ForeColor = Color.Gold
            cleardisplay = True
        Catch ex As Exception
            MsgBox(ex.Message)
            txtdisplay.Text = ""
        End Try


    End Sub

    ''' <summary>
    ''' Toggles between the advanced height of 420 and the standard height of 328. The menu text
    ''' records the current mode, so the text must match these exact strings.
    ''' </summary>
    Private Sub mnufrmsize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnufrmsize.Click
        If mnufrmsize.Text = "advanced       ..       ctrl+a" Then
            Me.Height = 420
            mnufrmsize.Text = "standard       ..       ctrl+a"

        Else
            Me.Height = 328
            mnufrmsize.Text = "advanced       ..       ctrl+a"

        End If
    End Sub

    ''' <summary>
    ''' Acts only while a division is pending and shows operand1 as a percentage of the display.
    ''' Example: 25 ÷ 200 % gives "12.5 %". Any other pending operator makes the button do nothing.
    ''' </summary>
    Private Sub btpercent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btpercent.Click

        If [operator] = "÷" Then
            Dim percentex As Double
            Dim percentcalculator As Double

            percentex = 100
            operand2 = Val(txtdisplay.Text)
            If operand2 <> Val("") Or operand2 <> Val("0") Then
                ' The operator is not cleared, so a later equals press still divides operand1 by
                ' the value read from the percentage text.
                percentcalculator = operand1 / operand2 * percentex
                txtdisplay.Text = percentcalculator.ToString(Globalization.CultureInfo.InvariantCulture) & " %"
                lbloperation.Text = "%"
                lbloperation.ForeColor = Color.White
                txtdisplay.ForeColor = Color.Gold
                cleardisplay = True
            Else
                lblstatdisplayer.Text = "can not divide by zero !"
                smallflash()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Raises the display to an exponent that the user types into an input box.
    ''' </summary>
    Private Sub btpow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btpow.Click
        Dim powernumber As Double
        Dim power As Double
        Dim SquareValue As Double

        Try
            powernumber = (Val(txtdisplay.Text))
            cleardisplay = True
            ' Val reads the exponent from the typed text, so "10" with 2 on the display gives
            ' 1024.
            power = Val(InputBox("enter power which the number will be raised to", "enter power", ""))

            If power > Val("0") Or powernumber > Val("0") Or power <> Val("") Or powernumber <> Val("") Then
                SquareValue = powernumber ^ power
                ' A result too large for Double becomes positive infinity, which passes this test.
                ' For example, 10 raised to 400 shows the message box and clears the display.
                If SquareValue > Double.MaxValue Then
                    MsgBox("this number is too big for memory", MsgBoxStyle.Critical, "memory overload")
                    txtdisplay.Clear()
                    Exit Sub
                Else
                    txtdisplay.Text = SquareValue.ToString(Globalization.CultureInfo.InvariantCulture)
                    lbloperation.Text = "x^y"
                    lbloperation.ForeColor = Color.White
                    txtdisplay.ForeColor = Color.Gold
                    cleardisplay = True
                End If

            Else
                lblstatdisplayer.Text = "invalid input"
                smallflash()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Removes this application's named entry from the current user's Run key, so it no longer
    ''' starts at logon. DeleteValue with False does not throw when that entry is absent.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim registrykey As Microsoft.Win32.RegistryKey
        ' This call only ensures that the subkey exists. Its handle is replaced by the Run key on
        ' the next line without being closed.
        registrykey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("software \ CUSTOMS \ CUSTOMERS")
        registrykey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(Startup)
        registrykey.DeleteValue("Mohaseb1", False)


    End Sub
    ''' <summary>
    ''' Application.Exit ends the message loop for all forms, not just this one.
    ''' </summary>
    Private Sub Mnuexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnuexit.Click
        Application.Exit()
    End Sub
End Class
