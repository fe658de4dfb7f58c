' Stand-in for Controlli.clsModbus (the maker's own library, not to be had): a Modbus RTU master over
' the clsSeriale it is given. A failed request (timeout, bad reply, exception reply) is tried nRetry
' times, then gives an empty array; nothing throws.
Namespace Controlli

    Public Class clsModbus
        Inherits clsConLog
        Public Property Address As Integer = 1
        Public Property Timeout As Integer = 1000
        Public Property nRetry As Integer = 3
        Private com As clsSeriale

        Public Sub Modbus_setSerial(ByVal s As clsSeriale)
            com = s
        End Sub

        ' FC 03: exactly count registers (unsigned) from start.
        Public Function Read_Holding_Registers(ByVal start As Integer, ByVal count As Integer) As Integer()
            Dim r() As Byte = request(New Byte() {3, hi(start), lo(start), hi(count), lo(count)}, 5 + 2 * count)
            Return regs(r, 3, count)
        End Function

        ' FC 10: writes values(0..count-1); the reply frame, or an empty array.
        Public Function Write_Multiple_Register(ByVal start As Integer, ByVal count As Integer, ByVal values() As Integer) As Byte()
            If values Is Nothing OrElse values.Length < count Then Return New Byte() {}
            Dim pdu(5 + 2 * count) As Byte
            pdu(0) = &H10 : pdu(1) = hi(start) : pdu(2) = lo(start) : pdu(3) = hi(count) : pdu(4) = lo(count) : pdu(5) = CByte((2 * count) And &HFF)
            For i As Integer = 0 To count - 1
                pdu(6 + 2 * i) = hi(values(i))
                pdu(7 + 2 * i) = lo(values(i))
            Next
            Dim r() As Byte = request(pdu, 8)
            Return If(r, New Byte() {})
        End Function

        ' FC 14, one sub-request (reference type 6): the record's nRegs registers, or an empty array.
        Public Function Read_File_Record_Simple(ByVal fileNo As Integer, ByVal recordNo As Integer, ByVal nRegs As Integer) As Integer()
            Dim r() As Byte = request(New Byte() {&H14, 7, 6, hi(fileNo), lo(fileNo), hi(recordNo), lo(recordNo), hi(nRegs), lo(nRegs)}, 7 + 2 * nRegs)
            If r IsNot Nothing AndAlso (r(2) <> 2 + 2 * nRegs OrElse r(3) <> 1 + 2 * nRegs OrElse r(4) <> 6) Then r = Nothing
            Return regs(r, 5, nRegs)
        End Function

        Private Shared Function hi(ByVal v As Integer) As Byte
            Return CByte((v >> 8) And &HFF)
        End Function

        Private Shared Function lo(ByVal v As Integer) As Byte
            Return CByte(v And &HFF)
        End Function

        Private Shared Function regs(ByVal r() As Byte, ByVal off As Integer, ByVal n As Integer) As Integer()
            If r Is Nothing Then Return New Integer() {}
            Dim v(n - 1) As Integer
            For i As Integer = 0 To n - 1
                v(i) = r(off + 2 * i) * 256 + r(off + 2 * i + 1)
            Next
            Return v
        End Function

        Friend Shared Function crc16(ByVal b() As Byte, ByVal n As Integer) As Integer
            Dim crc As Integer = &HFFFF
            For i As Integer = 0 To n - 1
                crc = crc Xor b(i)
                For k As Integer = 1 To 8
                    crc = If((crc And 1) <> 0, (crc >> 1) Xor &HA001, crc >> 1)
                Next
            Next
            Return crc
        End Function

        ' Sends address+pdu+CRC and returns the whole reply of replyLen bytes (CRC included) when its
        ' address, function, length and CRC are right; Nothing after the last failed attempt.
        Private Function request(ByVal pdu() As Byte, ByVal replyLen As Integer) As Byte()
            Dim f(pdu.Length + 2) As Byte
            f(0) = CByte(Address And &HFF)
            pdu.CopyTo(f, 1)
            Dim crc As Integer = crc16(f, f.Length - 2)
            f(f.Length - 2) = lo(crc) : f(f.Length - 1) = hi(crc)
            For attempt As Integer = 1 To Math.Max(1, nRetry)
                Try
                    Dim p As IO.Ports.SerialPort = com.port
                    p.DiscardInBuffer()
                    traceFrame("MODBUS TX", f, f.Length)
                    p.Write(f, 0, f.Length)
                    Dim r(replyLen - 1) As Byte, n As Integer = 0
                    Dim deadline As DateTime = Now.AddMilliseconds(Timeout)
                    Dim err As String = Nothing
                    Do
                        n += read(p, r, n, If(n < 2, 2, replyLen) - n, deadline)
                        If n = 2 AndAlso r(1) = (pdu(0) Or &H80) Then replyLen = 5 ' exception reply
                    Loop While n < replyLen AndAlso Now < deadline
                    If n > 0 Then traceFrame("MODBUS RX", r, n)
                    If n < replyLen Then
                        err = "timeout"
                    ElseIf crc16(r, replyLen - 2) <> r(replyLen - 2) + 256 * r(replyLen - 1) Then
                        err = "CRC"
                    ElseIf r(0) <> f(0) Then
                        err = "address"
                    ElseIf r(1) <> pdu(0) Then
                        err = "exception " & r(2)
                    End If
                    If err Is Nothing Then Return r
                    trace("MODBUS error: " & err & " (" & attempt & "/" & nRetry & ")")
                    replyLen = r.Length
                Catch ex As Exception
                    trace("MODBUS error: " & ex.Message & " (" & attempt & "/" & nRetry & ")")
                End Try
            Next
            Return Nothing
        End Function

        ' Reads up to n bytes before the deadline; 0 when none came.
        Private Shared Function read(ByVal p As IO.Ports.SerialPort, ByVal b() As Byte, ByVal off As Integer, ByVal n As Integer, ByVal deadline As DateTime) As Integer
            Dim ms As Integer = CInt((deadline - Now).TotalMilliseconds)
            If ms <= 0 OrElse n <= 0 Then Return 0
            p.ReadTimeout = ms
            Try
                Return p.Read(b, off, n)
            Catch ex As TimeoutException
                Return 0
            End Try
        End Function

        Private Sub traceFrame(ByVal what As String, ByVal b() As Byte, ByVal n As Integer)
            trace(what & ": " & BitConverter.ToString(b, 0, n).Replace("-", " "))
        End Sub
    End Class

End Namespace
