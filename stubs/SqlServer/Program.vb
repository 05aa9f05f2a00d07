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

        ' The loopback address, and this machine's own addresses that its name resolves to (Mono resolves
        ' the machine's name to its interfaces' addresses, not to /etc/hosts): a client finds the
        ' instance on whichever it asks.
        Dim addrs As New List(Of IPAddress) From {IPAddress.Loopback}
        Try
            For Each a As IPAddress In Dns.GetHostAddresses(Environment.MachineName)
                If a.AddressFamily = AddressFamily.InterNetwork AndAlso Not addrs.Contains(a) Then addrs.Add(a)
            Next
        Catch
        End Try

        For Each a As IPAddress In addrs
            Dim listener As New TcpListener(a, port)
            listener.Start()
            port = CType(listener.LocalEndpoint, IPEndPoint).Port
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
        Next
        For Each a As IPAddress In addrs
            Dim udp As New UdpClient(New IPEndPoint(a, 1434))
            Dim tcpPort As Integer = port
            Dim browser As New Thread(Sub() Browse(udp, tcpPort))
            browser.IsBackground = True
            browser.Start()
        Next

        Console.WriteLine("SqlServer stand-in ready: " & Environment.MachineName & "\SQLEXPRESS on " & String.Join(", ", addrs) & " port " & port & ", data " & Engine.DataDir)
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
