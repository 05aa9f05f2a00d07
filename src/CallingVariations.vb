''' <summary>
''' The Windows DLL calls frmJAWAL makes: the key beep (kernel32 Beep), the phone dial request
''' (TAPI assisted telephony) and handing an address to the shell (shell32 ShellExecute).
''' </summary>
Module CallingVariations
    Public Declare Function DeclareBeep Lib "kernel32" Alias "Beep" (ByVal dwFreq As Integer, ByVal dwDuration As Integer) As Integer
    Public Declare Function tapiRequestMakeCall Lib "tapi32.dll" (ByVal lpszDestAddress As String, ByVal lpszAppName As String, ByVal lpszCalledParty As String, ByVal lpszComment As String) As Integer
    Public Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
End Module
