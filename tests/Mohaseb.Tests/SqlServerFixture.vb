Imports System.IO
Imports System.Net
Imports System.Net.Sockets

' Starts the SQL Server stand-in (stubs/SqlServer, copied beside the tests) with a temporary data
' folder when nothing answers for <machine>\SQLEXPRESS on UDP 1434, and stops it at the end.
Public Class SqlServerFixture
    Implements IDisposable

    Private ReadOnly server As Process
    Private ReadOnly dataDir As String

    Public Sub New()
        If Answers() Then Return
        dataDir = Path.Combine(Path.GetTempPath(), "mohaseb-sql-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(dataDir)
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SqlServer.exe")
        Dim psi As New ProcessStartInfo("mono", """" & exe & """ --data """ & dataDir & """")
        psi.UseShellExecute = False
        psi.RedirectStandardInput = True
        psi.RedirectStandardOutput = True
        server = Process.Start(psi)
        server.StandardOutput.ReadLine()
    End Sub

    Private Shared Function Answers() As Boolean
        Try
            Using udp As New UdpClient()
                udp.Client.ReceiveTimeout = 500
                Dim req As Byte() = Text.Encoding.ASCII.GetBytes(ChrW(4) & "SQLEXPRESS")
                udp.Send(req, req.Length, My.Computer.Name, 1434)
                Dim from As New IPEndPoint(IPAddress.Any, 0)
                Return udp.Receive(from).Length > 0
            End Using
        Catch
            Return False
        End Try
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If server Is Nothing Then Return
        server.StandardInput.Close()
        If Not server.WaitForExit(5000) Then server.Kill()
        Try
            Directory.Delete(dataDir, True)
        Catch
        End Try
    End Sub
End Class

<CollectionDefinition("SqlServer")>
Public Class SqlServerCollection
    Implements ICollectionFixture(Of SqlServerFixture)
End Class
