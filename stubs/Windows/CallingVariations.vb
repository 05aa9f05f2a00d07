' Stand-in for the Windows DLLs behind src/CallingVariations.vb (kernel32 Beep, tapi32
' tapiRequestMakeCall, shell32 ShellExecute), compiled into Mohaseb in its place when not built on
' Windows, where those DLLs don't exist. Same names and arguments: the beep goes to the console
' bell, there is no telephone here so a dial request finds no dialer, and an address goes to the
' desktop's opener when there is one.
Module CallingVariations
    Public Function DeclareBeep(ByVal dwFreq As Integer, ByVal dwDuration As Integer) As Integer
        Console.Beep(dwFreq, dwDuration)
        Return 1
    End Function

    ' TAPIERR_NOREQUESTRECIPIENT: no program here takes the dial request.
    Public Function tapiRequestMakeCall(ByVal lpszDestAddress As String, ByVal lpszAppName As String, ByVal lpszCalledParty As String, ByVal lpszComment As String) As Integer
        Return -2
    End Function

    ' As the shell does: above 32 when started, SE_ERR_NOASSOC (31) when nothing opens the address.
    Public Function ShellExecute(ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
        Try
            Process.Start(New ProcessStartInfo(lpFile, lpParameters) With {.UseShellExecute = True})
            Return 33
        Catch ex As Exception
            Return 31
        End Try
    End Function
End Module
