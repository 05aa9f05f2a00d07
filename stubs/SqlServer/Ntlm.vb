' Stand-in for SQL Server's Windows (integrated) login: builds the NTLM challenge the client's
' GSSAPI/NTLM layer waits for (raw or inside SPNEGO). The client's answer is accepted unchecked.
Module Ntlm
    Private ReadOnly Signature As Byte() = Encoding.ASCII.GetBytes("NTLMSSP" & ChrW(0))
    Private ReadOnly NtlmOid As Byte() = {&H6, &HA, &H2B, &H6, &H1, &H4, &H1, &H82, &H37, &H2, &H2, &HA}

    Private Function Find(token As Byte()) As Integer
        For i As Integer = 0 To token.Length - Signature.Length
            Dim ok As Boolean = True
            For j As Integer = 0 To Signature.Length - 1
                If token(i + j) <> Signature(j) Then ok = False : Exit For
            Next
            If ok Then Return i
        Next
        Return -1
    End Function

    Public Function Challenge(token As Byte()) As Byte()
        Dim at As Integer = Find(token)
        If at < 0 OrElse BitConverter.ToInt32(token, at + 8) <> 1 Then Return Nothing
        Dim clientFlags As UInteger = BitConverter.ToUInt32(token, at + 12)
        Dim flags As UInteger = (clientFlags And &HE2088235UI) Or &H810000UI Or &H200UI Or 1UI
        Dim host As String = Environment.MachineName.ToUpperInvariant
        Dim target As Byte() = Encoding.Unicode.GetBytes(host)
        Dim info As New MemoryStream
        For Each id As Integer In New Integer() {2, 1, 4, 3}
            info.Write(BitConverter.GetBytes(CShort(id)), 0, 2)
            info.Write(BitConverter.GetBytes(CShort(target.Length)), 0, 2)
            info.Write(target, 0, target.Length)
        Next
        info.Write(BitConverter.GetBytes(CShort(7)), 0, 2)
        info.Write(BitConverter.GetBytes(CShort(8)), 0, 2)
        info.Write(BitConverter.GetBytes(DateTime.UtcNow.ToFileTimeUtc), 0, 8)
        info.Write(New Byte(3) {}, 0, 4)
        Dim ti As Byte() = info.ToArray()

        Dim m As New MemoryStream
        Dim w = Sub(b As Byte()) m.Write(b, 0, b.Length)
        w(Signature)
        w(BitConverter.GetBytes(2))
        w(BitConverter.GetBytes(CShort(target.Length))) : w(BitConverter.GetBytes(CShort(target.Length))) : w(BitConverter.GetBytes(56))
        w(BitConverter.GetBytes(flags))
        Dim nonce(7) As Byte
        Dim rnd As New Random()
        rnd.NextBytes(nonce)
        w(nonce)
        w(New Byte(7) {})
        w(BitConverter.GetBytes(CShort(ti.Length))) : w(BitConverter.GetBytes(CShort(ti.Length))) : w(BitConverter.GetBytes(56 + target.Length))
        w(New Byte() {6, 1, &HB1, &H1D, 0, 0, 0, &HF})
        w(target)
        w(ti)
        Dim ntlm As Byte() = m.ToArray()
        If at = 0 Then Return ntlm

        ' SPNEGO NegTokenResp: accept-incomplete, supportedMech NTLMSSP, responseToken.
        Dim seq As New MemoryStream
        Dim ws = Sub(b As Byte()) seq.Write(b, 0, b.Length)
        ws(New Byte() {&HA0, 3, &HA, 1, 1})
        ws(Der(&HA1, NtlmOid))
        ws(Der(&HA2, Der(&H4, ntlm)))
        Return Der(&HA1, Der(&H30, seq.ToArray()))
    End Function

    Private Function Der(tag As Byte, content As Byte()) As Byte()
        Dim m As New MemoryStream
        m.WriteByte(tag)
        If content.Length < 128 Then
            m.WriteByte(CByte(content.Length))
        ElseIf content.Length < 256 Then
            m.WriteByte(&H81) : m.WriteByte(CByte(content.Length))
        Else
            m.WriteByte(&H82) : m.WriteByte(CByte(content.Length >> 8)) : m.WriteByte(CByte(content.Length And 255))
        End If
        m.Write(content, 0, content.Length)
        Return m.ToArray()
    End Function
End Module
