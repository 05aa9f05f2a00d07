''' <summary>
''' Shows the calculator's four shared memory slots; 0 means the slot is empty.
''' </summary>
Public Class memstatform

    Private Sub memstatform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblm1.Text = "m1 = " & CStr(calculatorform.m1)
        lblm2.Text = "m2 = " & CStr(calculatorform.m2)
        lblm3.Text = "m3 = " & CStr(calculatorform.m3)
        lblm4.Text = "m4 = " & CStr(calculatorform.m4)
    End Sub
End Class
