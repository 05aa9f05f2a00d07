Module ModuleBalanceMoment
    ''' <summary>
    ''' Today's final balance for the greeting. The money movements it would add up (banks,
    ''' cashier, expenses) belong to screens outside this code and no table of the program holds
    ''' them, so it is nought.
    ''' </summary>
    Public Function Fs5() As String
        Return Format(0, "0.00")
    End Function
End Module
