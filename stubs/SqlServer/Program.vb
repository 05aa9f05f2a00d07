' Stand-in for SQL Server Express, instance <machine>\SQLEXPRESS with integrated security:
' the SQL Browser answer on UDP 1434 and the TDS listener on a loopback TCP port.
' Usage: mono SqlServer.exe [--data <folder>] [--port <tcp port>]; prints "ready" when listening,
' stops when standard input ends or on a signal.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program
    Public Engine As SqlEngine

    Function Main(args As String()) As Integer
        Dim dataDir As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data")
        Dim port As Integer = 0
        For i As Integer = 0 To args.Length - 2
            If args(i) = "--data" Then dataDir = args(i + 1)
            If args(i) = "--port" Then port = CInt(args(i + 1))
        Next
        Engine = New SqlEngine(Path.GetFullPath(dataDir))

        Dim addr As IPAddress = IPAddress.Loopback
        Try
            For Each a As IPAddress In Dns.GetHostAddresses(Environment.MachineName)
                If a.AddressFamily = AddressFamily.InterNetwork AndAlso IPAddress.IsLoopback(a) Then addr = a : Exit For
            Next
        Catch
        End Try

        Dim listener As New TcpListener(addr, port)
        listener.Start()
        port = CType(listener.LocalEndpoint, IPEndPoint).Port

        Dim udp As New UdpClient(New IPEndPoint(addr, 1434))
        Dim browser As New Thread(Sub() Browse(udp, port))
        browser.IsBackground = True
        browser.Start()

        Dim accepter As New Thread(Sub()
                                       Do
                                           Dim c As TcpClient = listener.AcceptTcpClient()
                                           Dim t As New Thread(Sub() Call New TdsSession(c).Run())
                                           t.IsBackground = True
                                           t.Start()
                                       Loop
                                   End Sub)
        accepter.IsBackground = True
        accepter.Start()

        Console.WriteLine("SqlServer stand-in ready: " & Environment.MachineName & "\SQLEXPRESS on " & addr.ToString & ":" & port & ", data " & Engine.DataDir)
        Console.Out.Flush()
        Do While Console.In.ReadLine() IsNot Nothing
        Loop
        Return 0
    End Function

    ' SQL Browser (SSRP): 0x02/0x03 = all instances, 0x04 + name = one instance; the answer is 0x05, length, text.
    Private Sub Browse(udp As UdpClient, port As Integer)
        Do
            Dim from As New IPEndPoint(IPAddress.Any, 0)
            Dim req As Byte() = udp.Receive(from)
            If req.Length = 0 Then Continue Do
            If req(0) = 4 AndAlso Encoding.ASCII.GetString(req, 1, req.Length - 1).TrimEnd(ChrW(0)).ToUpperInvariant <> "SQLEXPRESS" Then Continue Do
            If req(0) < 2 OrElse req(0) > 4 Then Continue Do
            Dim text As String = "ServerName;" & Environment.MachineName & ";InstanceName;SQLEXPRESS;IsClustered;No;Version;10.0.1600.22;tcp;" & port & ";;"
            Dim body As Byte() = Encoding.ASCII.GetBytes(text)
            Dim resp(body.Length + 2) As Byte
            resp(0) = 5
            resp(1) = CByte(body.Length And 255)
            resp(2) = CByte(body.Length >> 8)
            Array.Copy(body, 0, resp, 3, body.Length)
            udp.Send(resp, resp.Length, from)
        Loop
    End Sub
End Module
