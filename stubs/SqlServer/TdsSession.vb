' Stand-in for SQL Server Express: one client connection speaking TDS 7.x
' (prelogin without encryption, Login7 with an integrated-security token that is accepted unchecked,
' SQL batches, RPC sp_executesql / procedure calls, result sets, DONE counts, ERROR tokens).
Imports System.Net.Sockets
Imports System.Linq

Public Class TdsSession
    Private ReadOnly client As TcpClient
    Private ReadOnly stream As NetworkStream
    Private ReadOnly state As New SessionState
    Private loginDb As String = "master"
    Private packetSize As Integer = 4096
    Private ReadOnly outBuf As New MemoryStream
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Public Sub New(c As TcpClient)
        client = c
        stream = c.GetStream()
    End Sub

    Public Sub Run()
        Try
            Do
                Dim type As Byte, status As Byte
                Dim msg As Byte() = ReadMessage(type, status)
                If msg Is Nothing Then Exit Do
                If (status And 8) <> 0 Then ResetConnection()
                Select Case type
                    Case &H12 : PreLogin()
                    Case &H10 : Login(msg)
                    Case &H1 : SqlBatch(msg)
                    Case &H3 : Rpc(msg)
                    Case &H6 : WriteDone(&HFD, &H20, 0) : Flush()
                    Case &HE : WriteDone(&HFD, 0, 0) : Flush()
                End Select
            Loop
        Catch ex As IOException
        Catch ex As SocketException
        Catch ex As Exception
            Console.Error.WriteLine("session error: " & ex.ToString)
        Finally
            state.Close()
            client.Close()
        End Try
    End Sub

    Private Shared ReadOnly Tracing As Boolean = Environment.GetEnvironmentVariable("SQLSERVER_TRACE") = "1"
    Private Shared Sub Trace(s As String)
        If Tracing Then Console.Error.WriteLine(s)
    End Sub

    Private Sub ResetConnection()
        state.FmtOnly = False
        state.NoBrowseTable = False
        If Not String.Equals(state.Database, loginDb, StringComparison.OrdinalIgnoreCase) Then state.UseDatabase(loginDb)
        EnvChange(18, "", "")
    End Sub

    ' ---- packets ----
    Private Function ReadExact(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Dim got As Integer = 0
        While got < n
            Dim r As Integer = stream.Read(b, got, n - got)
            If r <= 0 Then Return Nothing
            got += r
        End While
        Return b
    End Function

    Private Function ReadMessage(ByRef type As Byte, ByRef status As Byte) As Byte()
        Dim all As New MemoryStream
        Dim first As Boolean = True
        Do
            Dim h As Byte() = ReadExact(8)
            If h Is Nothing Then Return Nothing
            Dim len As Integer = (CInt(h(2)) << 8) Or h(3)
            Dim body As Byte() = ReadExact(len - 8)
            If body Is Nothing Then Return Nothing
            If first Then type = h(0) : status = h(1) : first = False
            all.Write(body, 0, body.Length)
            If (h(1) And 1) <> 0 Then Exit Do
        Loop
        Return all.ToArray()
    End Function

    Private Sub Flush()
        Dim data As Byte() = outBuf.ToArray()
        outBuf.SetLength(0)
        Dim max As Integer = packetSize - 8
        Dim pos As Integer = 0
        Dim id As Integer = 1
        Do
            Dim n As Integer = Math.Min(max, data.Length - pos)
            Dim last As Boolean = pos + n >= data.Length
            Dim p(n + 7) As Byte
            p(0) = 4 : p(1) = CByte(If(last, 1, 0))
            p(2) = CByte((n + 8) >> 8) : p(3) = CByte((n + 8) And 255)
            p(6) = CByte(id And 255)
            Array.Copy(data, pos, p, 8, n)
            stream.Write(p, 0, p.Length)
            pos += n : id += 1
            If last Then Exit Do
        Loop
    End Sub

    ' ---- low level writers ----
    Private Sub B(v As Integer)
        outBuf.WriteByte(CByte(v And 255))
    End Sub
    Private Sub U16(v As Integer)
        B(v) : B(v >> 8)
    End Sub
    Private Sub I32(v As Integer)
        outBuf.Write(BitConverter.GetBytes(v), 0, 4)
    End Sub
    Private Sub I64(v As Long)
        outBuf.Write(BitConverter.GetBytes(v), 0, 8)
    End Sub
    Private Sub Bytes(v As Byte())
        outBuf.Write(v, 0, v.Length)
    End Sub
    Private Sub BVarChar(s As String)
        B(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub
    Private Sub USVarChar(s As String)
        U16(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    Private Sub EnvChange(type As Integer, newV As String, oldV As String)
        B(&HE3) : U16(3 + 2 * (newV.Length + oldV.Length))
        B(type) : BVarChar(newV) : BVarChar(oldV)
    End Sub

    Private Sub WriteDone(token As Integer, status As Integer, count As Long, Optional curCmd As Integer = &HC1)
        B(token) : U16(status) : U16(curCmd) : I64(count)
    End Sub

    Private Sub WriteError(number As Integer, msg As String)
        Dim server As String = Environment.MachineName & "\SQLEXPRESS"
        B(&HAA)
        U16(4 + 1 + 1 + 2 + msg.Length * 2 + 1 + server.Length * 2 + 1 + 4)
        I32(number) : B(1) : B(16)
        USVarChar(msg) : BVarChar(server) : BVarChar("") : I32(1)
    End Sub

    ' ---- prelogin and login ----
    Private Sub PreLogin()
        ' VERSION, ENCRYPTION (2 = not supported), INSTOPT, THREADID, MARS
        Dim opts As Byte()() = {New Byte() {10, 0, 6, 64, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0, 0, 0, 0}, New Byte() {0}}
        Dim offset As Integer = opts.Length * 5 + 1
        For i As Integer = 0 To opts.Length - 1
            B(i) : B(offset >> 8) : B(offset) : B(0) : B(opts(i).Length)
            offset += opts(i).Length
        Next
        B(&HFF)
        For Each o As Byte() In opts
            Bytes(o)
        Next
        Flush()
    End Sub

    Private Shared Function LoginString(m As Byte(), at As Integer) As String
        Dim off As Integer = BitConverter.ToUInt16(m, at)
        Dim len As Integer = BitConverter.ToUInt16(m, at + 2)
        Return Encoding.Unicode.GetString(m, off, len * 2)
    End Function

    Private Sub Login(m As Byte())
        packetSize = Math.Max(512, Math.Min(32767, BitConverter.ToInt32(m, 8)))
        Dim db As String = LoginString(m, 68)
        If db = "" Then db = "master"
        Dim sspiLen As Integer = BitConverter.ToUInt16(m, 80)
        If sspiLen > 0 Then
            ' Integrated security: answer the client's NTLM negotiate with a challenge, take its answer unchecked.
            Dim token(sspiLen - 1) As Byte
            Array.Copy(m, BitConverter.ToUInt16(m, 78), token, 0, sspiLen)
            Dim challenge As Byte() = Ntlm.Challenge(token)
            If challenge IsNot Nothing Then
                B(&HED) : U16(challenge.Length) : Bytes(challenge)
                Flush()
                Dim t As Byte, s As Byte
                If ReadMessage(t, s) Is Nothing Then Throw New IOException("closed")
            End If
        End If
        If Not Engine.DatabaseExists(db) Then
            WriteError(4060, "Cannot open database """ & db & """ requested by the login. The login failed.")
            WriteError(18456, "Login failed for user '" & Environment.UserName & "'.")
            WriteDone(&HFD, 2, 0)
            Flush()
            Return
        End If
        state.UseDatabase(db)
        loginDb = state.Database
        EnvChange(1, state.Database, "master")
        EnvChange(2, "us_english", "")
        B(&HE3) : U16(3 + 5) : B(7) : B(5) : Bytes(Collation) : B(0)
        B(&HAD)
        Dim prog As String = "Microsoft SQL Server"
        U16(1 + 4 + 1 + prog.Length * 2 + 4)
        B(1) : Bytes(New Byte() {&H73, &HB, 0, 3}) : BVarChar(prog) : Bytes(New Byte() {10, 0, 6, 64})
        EnvChange(4, packetSize.ToString, "4096")
        WriteDone(&HFD, 0, 0)
        Flush()
    End Sub

    ' ---- requests ----
    Private Shared Function SkipAllHeaders(m As Byte()) As Integer
        If m.Length >= 4 Then
            Dim total As Integer = BitConverter.ToInt32(m, 0)
            If total >= 4 AndAlso total <= m.Length AndAlso total < 1024 Then Return total
        End If
        Return 0
    End Function

    Private Sub SqlBatch(m As Byte())
        Dim p As Integer = SkipAllHeaders(m)
        Dim sql As String = Encoding.Unicode.GetString(m, p, m.Length - p)
        Trace("batch: " & sql)
        Dim results = Engine.Execute(state, sql, Nothing)
        WriteResults(results, &HFD)
        WriteDone(&HFD, If(HasError(results), 2, 0), 0)
        Flush()
    End Sub

    Private Shared Function HasError(results As List(Of StatementResult)) As Boolean
        Return results.Count > 0 AndAlso results(results.Count - 1).ErrorMessage IsNot Nothing
    End Function

    Private Sub Rpc(m As Byte())
        Dim r As New TdsReader(m, SkipAllHeaders(m))
        Dim nameLen As Integer = r.U16()
        Dim proc As String
        If nameLen = &HFFFF Then
            Dim id As Integer = r.U16()
            proc = If(id = 10, "sp_executesql", "proc" & id)
        Else
            proc = r.Str(nameLen)
        End If
        r.U16() ' option flags
        Dim prms As New List(Of KeyValuePair(Of String, Object))
        While r.Pos < r.Data.Length
            Dim pn As String = r.Str(r.Byte1())
            r.Byte1() ' status
            prms.Add(New KeyValuePair(Of String, Object)(pn, r.TypedValue()))
        End While
        Trace("rpc " & proc & ": " & String.Join(" | ", prms.Select(Function(x) x.Key & "=" & Convert.ToString(x.Value))))
        Dim results As List(Of StatementResult)
        If proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            Dim named As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            For i As Integer = 2 To prms.Count - 1
                named(prms(i).Key) = prms(i).Value
            Next
            results = Engine.Execute(state, CStr(prms(0).Value), named)
        Else
            results = Engine.CallProcedure(state, proc, prms)
        End If
        WriteResults(results, &HFF)
        Dim err As Boolean = HasError(results)
        If Not err Then B(&H79) : I32(0)
        WriteDone(&HFE, If(err, 2, 0), 0)
        Flush()
    End Sub

    ' ---- results ----
    Private Sub WriteResults(results As List(Of StatementResult), doneToken As Integer)
        For Each r As StatementResult In results
            If r.ErrorMessage IsNot Nothing Then
                WriteError(r.ErrorNumber, r.ErrorMessage)
                WriteDone(doneToken, 2 Or 1, 0)
                Continue For
            End If
            If r.Columns IsNot Nothing Then
                WriteColMetadata(r)
                For Each row As Object() In r.Rows
                    B(&HD1)
                    For i As Integer = 0 To r.Columns.Count - 1
                        WriteValue(r.Columns(i), row(i))
                    Next
                Next
            End If
            If r.Count >= 0 Then
                WriteDone(doneToken, &H10 Or 1, r.Count, If(r.Columns Is Nothing, &HC5, &HC1))
            ElseIf r.Columns IsNot Nothing Then
                WriteDone(doneToken, 1, 0)
            End If
        Next
    End Sub

    Private Sub WriteColMetadata(r As StatementResult)
        B(&H81) : U16(r.Columns.Count)
        For Each c As ColumnInfo In r.Columns
            I32(0)
            ' Always flagged nullable: Mono's SqlClient breaks on a non-nullable column of these (nullable) types.
            Dim flags As Integer = 1 Or If(c.Identity, &H10, &H8)
            U16(flags)
            Select Case c.TypeName
                Case "int" : B(&H26) : B(4)
                Case "bigint" : B(&H26) : B(8)
                Case "bit" : B(&H68) : B(1)
                Case "float" : B(&H6D) : B(8)
                Case "datetime" : B(&H6F) : B(8)
                Case "decimal" : B(&H6A) : B(17) : B(c.Precision) : B(c.Scale)
                Case "varbinary" : B(&HA5) : U16(If(c.IsMax, &HFFFF, 8000))
                Case Else : B(&HE7) : U16(If(c.IsMax, &HFFFF, 8000)) : Bytes(Collation)
            End Select
            BVarChar(c.Name)
        Next
        If r.BrowseInfo Then
            ' TABNAME and COLINFO: the base table and key columns the command builder asks for.
            Dim tables As New List(Of String)
            For Each c As ColumnInfo In r.Columns
                If c.BaseTable IsNot Nothing AndAlso Not tables.Contains(c.BaseTable) Then tables.Add(c.BaseTable)
            Next
            Dim tn As New MemoryStream
            For Each t As String In tables
                Dim nb As Byte() = Encoding.Unicode.GetBytes(t)
                tn.WriteByte(1) : tn.WriteByte(CByte(t.Length And 255)) : tn.WriteByte(CByte(t.Length >> 8)) : tn.Write(nb, 0, nb.Length)
            Next
            B(&HA4) : U16(CInt(tn.Length)) : Bytes(tn.ToArray())
            Dim ci As New MemoryStream
            For i As Integer = 0 To r.Columns.Count - 1
                Dim c As ColumnInfo = r.Columns(i)
                ci.WriteByte(CByte(i + 1))
                If c.BaseTable Is Nothing Then
                    ci.WriteByte(0) : ci.WriteByte(4)
                Else
                    ci.WriteByte(CByte(tables.IndexOf(c.BaseTable) + 1))
                    Dim st As Integer = If(c.IsKey, 8, 0)
                    If c.BaseColumn IsNot Nothing AndAlso c.BaseColumn <> c.Name Then
                        ci.WriteByte(CByte(st Or &H20))
                        Dim nb As Byte() = Encoding.Unicode.GetBytes(c.BaseColumn)
                        ci.WriteByte(CByte(c.BaseColumn.Length)) : ci.Write(nb, 0, nb.Length)
                    Else
                        ci.WriteByte(CByte(st))
                    End If
                End If
            Next
            B(&HA5) : U16(CInt(ci.Length)) : Bytes(ci.ToArray())
        End If
    End Sub

    Private Sub WriteValue(c As ColumnInfo, v As Object)
        Dim isNull As Boolean = v Is Nothing OrElse TypeOf v Is DBNull
        Select Case c.TypeName
            Case "int", "bigint", "bit", "float", "datetime", "decimal"
                If isNull Then B(0) : Return
        End Select
        Select Case c.TypeName
            Case "int" : B(4) : I32(CInt(v))
            Case "bigint" : B(8) : I64(CLng(v))
            Case "bit" : B(1) : B(If(CBool(v), 1, 0))
            Case "float" : B(8) : outBuf.Write(BitConverter.GetBytes(CDbl(v)), 0, 8)
            Case "datetime"
                Dim d As DateTime = CDate(v)
                Dim days As Integer = CInt((d.Date - New DateTime(1900, 1, 1)).TotalDays)
                Dim ticks As Integer = CInt(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3))
                B(8) : I32(days) : I32(ticks)
            Case "decimal"
                Dim d As Decimal = Decimal.Round(CDec(v), c.Scale)
                Dim scaled As Decimal = Decimal.Truncate(d * CDec(Math.Pow(10, c.Scale)))
                Dim bits As Integer() = Decimal.GetBits(Math.Abs(scaled))
                B(17) : B(If(scaled < 0, 0, 1)) : I32(bits(0)) : I32(bits(1)) : I32(bits(2)) : I32(0)
            Case Else
                Dim data As Byte() = Nothing
                If Not isNull Then
                    If c.TypeName = "varbinary" Then
                        data = If(TypeOf v Is Byte(), CType(v, Byte()), Encoding.UTF8.GetBytes(v.ToString))
                    Else
                        data = Encoding.Unicode.GetBytes(ValueText(v))
                    End If
                End If
                If c.IsMax Then
                    If data Is Nothing Then I64(-1) : Return
                    I64(data.Length)
                    If data.Length > 0 Then I32(data.Length) : Bytes(data)
                    I32(0)
                Else
                    If data Is Nothing Then U16(&HFFFF) : Return
                    U16(data.Length) : Bytes(data)
                End If
        End Select
    End Sub

    Private Shared Function ValueText(v As Object) As String
        If TypeOf v Is DateTime Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss.fff")
        If TypeOf v Is Double Then Return CDbl(v).ToString(Globalization.CultureInfo.InvariantCulture)
        If TypeOf v Is Decimal Then Return CDec(v).ToString(Globalization.CultureInfo.InvariantCulture)
        If TypeOf v Is Byte() Then Return Encoding.UTF8.GetString(CType(v, Byte()))
        Return v.ToString
    End Function
End Class

' Reads the typed values of RPC parameters.
Public Class TdsReader
    Public Data As Byte()
    Public Pos As Integer

    Public Sub New(d As Byte(), p As Integer)
        Data = d : Pos = p
    End Sub
    Public Function Byte1() As Integer
        Pos += 1 : Return Data(Pos - 1)
    End Function
    Public Function U16() As Integer
        Pos += 2 : Return BitConverter.ToUInt16(Data, Pos - 2)
    End Function
    Public Function I32() As Integer
        Pos += 4 : Return BitConverter.ToInt32(Data, Pos - 4)
    End Function
    Public Function Take(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Array.Copy(Data, Pos, b, 0, n)
        Pos += n
        Return b
    End Function
    Public Function Str(chars As Integer) As String
        Return Encoding.Unicode.GetString(Take(chars * 2))
    End Function

    Private Function Plp() As Byte()
        Dim total As Long = BitConverter.ToInt64(Data, Pos)
        Pos += 8
        If total = -1 Then Return Nothing
        Dim ms As New MemoryStream
        Do
            Dim n As Integer = I32()
            If n = 0 Then Exit Do
            ms.Write(Take(n), 0, n)
        Loop
        Return ms.ToArray()
    End Function

    Public Function TypedValue() As Object
        Dim t As Integer = Byte1()
        Select Case t
            Case &H26, &H68, &H6D, &H6F, &H6E ' INTN BITN FLTN DATETIMN MONEYN
                Byte1()
                Dim n As Integer = Byte1()
                If n = 0 Then Return DBNull.Value
                Dim b As Byte() = Take(n)
                Select Case t
                    Case &H26
                        Select Case n
                            Case 1 : Return CInt(b(0))
                            Case 2 : Return CInt(BitConverter.ToInt16(b, 0))
                            Case 4 : Return BitConverter.ToInt32(b, 0)
                            Case Else : Return BitConverter.ToInt64(b, 0)
                        End Select
                    Case &H68 : Return b(0) <> 0
                    Case &H6D : Return If(n = 4, CDbl(BitConverter.ToSingle(b, 0)), BitConverter.ToDouble(b, 0))
                    Case &H6E
                        Dim raw As Long = If(n = 4, BitConverter.ToInt32(b, 0), (CLng(BitConverter.ToInt32(b, 0)) << 32) Or BitConverter.ToUInt32(b, 4))
                        Return CDec(raw) / 10000D
                    Case Else
                        If n = 4 Then Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2))
                        Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(b, 0)).AddMilliseconds(Math.Round(BitConverter.ToInt32(b, 4) / 0.3))
                End Select
            Case &H6A, &H6C ' DECIMALN NUMERICN
                Byte1()
                Byte1()
                Dim scale As Integer = Byte1()
                Dim n As Integer = Byte1()
                If n = 0 Then Return DBNull.Value
                Dim sign As Integer = Byte1()
                Dim b As Byte() = Take(n - 1)
                Dim b16(15) As Byte
                Array.Copy(b, b16, Math.Min(16, b.Length))
                Dim d As New Decimal(BitConverter.ToInt32(b16, 0), BitConverter.ToInt32(b16, 4), BitConverter.ToInt32(b16, 8), sign = 0, CByte(scale))
                Return d
            Case &H24 ' GUID
                Byte1()
                Dim n As Integer = Byte1()
                If n = 0 Then Return DBNull.Value
                Return New Guid(Take(n)).ToString
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD ' NVARCHAR NCHAR VARCHAR CHAR VARBINARY BINARY
                Dim max As Integer = U16()
                If t <> &HA5 AndAlso t <> &HAD Then Take(5)
                Dim b As Byte()
                If max = &HFFFF Then
                    b = Plp()
                Else
                    Dim n As Integer = U16()
                    b = If(n = &HFFFF, Nothing, Take(n))
                End If
                If b Is Nothing Then Return DBNull.Value
                If t = &HE7 OrElse t = &HEF Then Return Encoding.Unicode.GetString(b)
                If t = &HA7 OrElse t = &HAF Then Return Encoding.Default.GetString(b)
                Return b
            Case &H63, &H23, &H22 ' NTEXT TEXT IMAGE
                I32()
                If t <> &H22 Then Take(5)
                Dim n As Integer = I32()
                If n = -1 Then Return DBNull.Value
                Dim b As Byte() = Take(n)
                If t = &H63 Then Return Encoding.Unicode.GetString(b)
                If t = &H23 Then Return Encoding.Default.GetString(b)
                Return b
            Case &H28 ' DATEN
                Dim n As Integer = Byte1()
                If n = 0 Then Return DBNull.Value
                Dim b As Byte() = Take(3)
                Return New DateTime(1, 1, 1).AddDays(b(0) Or (CInt(b(1)) << 8) Or (CInt(b(2)) << 16))
            Case &H2A ' DATETIME2N
                Dim scale As Integer = Byte1()
                Dim n As Integer = Byte1()
                If n = 0 Then Return DBNull.Value
                Dim b As Byte() = Take(n)
                Dim t8(7) As Byte
                Array.Copy(b, t8, n - 3)
                Dim units As Long = BitConverter.ToInt64(t8, 0)
                Dim days As Integer = b(n - 3) Or (CInt(b(n - 2)) << 8) Or (CInt(b(n - 1)) << 16)
                Return New DateTime(1, 1, 1).AddDays(days).AddTicks(units * CLng(Math.Pow(10, 7 - scale)))
            Case Else
                Throw New NotSupportedException("parameter type 0x" & t.ToString("X2"))
        End Select
    End Function
End Class
