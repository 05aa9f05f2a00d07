Imports System.Reflection

' The calculator (reached from frmMAIN's calculator item) and the image editor.
Public Class ToolsTests

    Private Shared Sub Click(ByVal target As Object, ByVal handler As String, Optional ByVal sender As Object = Nothing)
        target.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, New Object() {If(sender, target), EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub CalculatorAddsThroughItsButtons()
        Dim calc As New calculatorform
        Click(calc, "Digit_Click", calc.bt1)
        Click(calc, "Digit_Click", calc.bt2)
        Click(calc, "btperiod_Click")
        Click(calc, "Digit_Click", calc.bt5)
        Click(calc, "btadd_Click")
        Click(calc, "Digit_Click", calc.bt3)
        Click(calc, "Btequals_Click")
        Assert.Equal("15.5", calc.txtdisplay.Text)
        Click(calc, "Digit_Click", calc.bt4)
        Assert.Equal("4", calc.txtdisplay.Text)
        calc.Dispose()
    End Sub

    <Fact>
    Public Sub CalculatorMemoryStoresRecallsAndKeepsAcrossRuns()
        calculatorform.m1 = 0 : calculatorform.m2 = 0 : calculatorform.m3 = 0 : calculatorform.m4 = 0
        Dim calc As New calculatorform
        calc.Show()
        calc.txtdisplay.Text = "42"
        Click(calc, "btshift_Click")
        Click(calc, "btm2_Click")
        Assert.Equal(42.0, calculatorform.m2)
        ' A full slot refuses a second store.
        calc.txtdisplay.Text = "7"
        Click(calc, "btshift_Click")
        Click(calc, "btm2_Click")
        Assert.Equal(42.0, calculatorform.m2)
        Click(calc, "btclear_Click")
        Click(calc, "btm2_Click")
        Assert.Equal("42", calc.txtdisplay.Text)
        Dim stat As New memstatform
        stat.Show()
        Assert.Equal("m2 = 42", stat.lblm2.Text)
        stat.Close()
        ' Closing saves the slots; the next calculator's Load reads them back.
        calc.Close()
        calculatorform.m2 = 0
        Dim calc2 As New calculatorform
        calc2.Show()
        Assert.Equal(42.0, calculatorform.m2)
        ' shift, ce, then the slot empties it.
        Click(calc2, "btshift_Click")
        Click(calc2, "btce_Click")
        Click(calc2, "btm2_Click")
        Assert.Equal(0.0, calculatorform.m2)
        calc2.Close()
    End Sub
End Class
