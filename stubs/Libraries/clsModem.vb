' Stand-in for Controlli.clsModem (the maker's own library, not to be had): a GSM modem driven with
' AT commands on a clsSeriale (text-mode SMS, data calls).
Namespace Controlli

    Public Class clsModem
        Inherits clsConLog
        Private com As clsSeriale
        Private tmo As Integer = 5000
        Private rxOn As Boolean
        Private rx As String = ""
        Private Shared ReadOnly finali() As String = {"OK", "ERROR", "NO CARRIER", "BUSY", "NO ANSWER", "NO DIALTONE"}

        Public Sub Modem_setSerial(ByVal s As clsSeriale)
            com = s
        End Sub

        ' timeoutMs = answer timeout of each command; 0 when every command was answered OK.
        Public Function Set_Modem_Config(ByVal cs As String, ByVal pin As String, ByVal numTel As String, ByVal timeoutMs As Integer) As Integer
            If timeoutMs > 0 Then tmo = timeoutMs
            Dim r As New List(Of String)
            If at("AT", r) <> "OK" OrElse at("ATE0", r) <> "OK" Then Return 1
            If pin <> "" AndAlso at("AT+CPIN?", r) = "OK" AndAlso Not String.Join(" ", r.ToArray).Contains("READY") Then
                If at("AT+CPIN=""" & pin & """", r) <> "OK" Then Return 2
            End If
            If cs <> "" AndAlso at("AT+CSCA=""" & cs & """", r) <> "OK" Then Return 3
            Return If(at("AT+CMGF=1", r) = "OK", 0, 4)
        End Function

        ' 0 when the data call is up (CONNECT); then the port is a plain data line.
        Public Function Connetti(ByVal numTel As String) As Integer
            Dim r As New List(Of String)
            Dim res As String = at("ATD" & numTel, r, Math.Max(tmo, 60000))
            rx = ""
            Return If(res.StartsWith("CONNECT"), 0, 1)
        End Function

        ' Leaves the data call (guard, +++, guard) and hangs up; 0 when ATH is answered OK.
        Public Function Disconnetti(ByVal mode As Integer) As Integer
            Dim r As New List(Of String)
            Try
                drain()
                Threading.Thread.Sleep(1100)
                trace("MODEM TX: +++")
                com.port.Write("+++")
                Threading.Thread.Sleep(1100)
                waitFinal(r, Now.AddMilliseconds(tmo))
            Catch ex As Exception
                trace("MODEM error: " & ex.Message)
            End Try
            Return If(at("ATH", r) = "OK", 0, 1)
        End Function

        ' On: lines the modem sends by itself (RING, +CMTI...) are read and logged before each command;
        ' off while Modbus owns the line.
        Public Sub EnableRxHandler(ByVal enable As Boolean)
            rxOn = enable
            If enable Then
                Try
                    drain()
                Catch ex As Exception
                End Try
            End If
        End Sub

        ' Appends one clsSMS per stored message (AT+CMGL="ALL"); 0 on success.
        Public Function Ricevi_SMS(ByRef list As ArrayList) As Integer
            Dim r As New List(Of String)
            If list Is Nothing Then list = New ArrayList
            If at("AT+CMGF=1", r) <> "OK" OrElse at("AT+CMGL=""ALL""", r) <> "OK" Then Return 1
            Dim sms As clsSMS = Nothing
            r.RemoveAt(r.Count - 1)
            For Each l As String In r
                If l.StartsWith("+CMGL:") Then
                    Dim f() As String = campi(l.Substring(6))
                    If f.Length < 5 Then Continue For
                    sms = New clsSMS With {.index = f(0).Trim, .sender = f(2), .timeStamp = f(4).Trim(""""c)}
                    list.Add(sms)
                ElseIf sms IsNot Nothing Then
                    sms.message &= If(sms.message = "", "", vbCrLf) & l
                End If
            Next
            Return 0
        End Function

        Public Function Cancella_SMS(ByVal index As Integer) As Integer
            Return If(at("AT+CMGD=" & index, New List(Of String)) = "OK", 0, 1)
        End Function

        ' Comma-separated fields; commas inside quotes stay, and so do the quotes.
        Private Shared Function campi(ByVal s As String) As String()
            Dim f As New List(Of String), cur As String = "", q As Boolean
            For Each c As Char In s
                If c = """"c Then q = Not q
                If c = ","c AndAlso Not q Then
                    f.Add(cur) : cur = ""
                Else
                    cur &= c
                End If
            Next
            f.Add(cur)
            Return f.ToArray
        End Function

        ' Sends a command; r gets the answer lines (final one last). Returns the final result, "" on timeout.
        Private Function at(ByVal cmd As String, ByVal r As List(Of String), Optional ByVal ms As Integer = 0) As String
            r.Clear()
            Try
                drain()
                trace("MODEM TX: " & cmd)
                com.port.Write(cmd & vbCr)
                Return waitFinal(r, Now.AddMilliseconds(If(ms > 0, ms, tmo)))
            Catch ex As Exception
                trace("MODEM error: " & ex.Message)
                Return ""
            End Try
        End Function

        Private Function waitFinal(ByVal r As List(Of String), ByVal deadline As DateTime) As String
            Do
                Dim l As String = readLine(deadline)
                If l Is Nothing Then
                    trace("MODEM timeout")
                    Return ""
                End If
                trace("MODEM RX: " & l)
                r.Add(l)
                If Array.IndexOf(finali, l) >= 0 OrElse l.StartsWith("CONNECT") OrElse l.StartsWith("+CME ERROR") OrElse l.StartsWith("+CMS ERROR") Then Return l
            Loop
        End Function

        ' Next non-empty line, or Nothing at the deadline.
        Private Function readLine(ByVal deadline As DateTime) As String
            Dim p As IO.Ports.SerialPort = com.port
            Do
                Dim i As Integer = rx.IndexOfAny(New Char() {ChrW(13), ChrW(10)})
                If i >= 0 Then
                    Dim l As String = rx.Substring(0, i).Trim
                    rx = rx.Substring(i + 1)
                    If l <> "" Then Return l
                    Continue Do
                End If
                Dim ms As Integer = CInt((deadline - Now).TotalMilliseconds)
                If ms <= 0 Then Return Nothing
                p.ReadTimeout = ms
                Try
                    Dim s As String = existing()
                    rx &= If(s <> "", s, ChrW(p.ReadByte()))
                Catch ex As TimeoutException
                End Try
            Loop
        End Function

        ' Empties the input; logs it as unsolicited when the handler is on.
        Private Sub drain()
            rx &= existing()
            If rxOn Then
                For Each l As String In rx.Split(New Char() {ChrW(13), ChrW(10)}, StringSplitOptions.RemoveEmptyEntries)
                    trace("MODEM URC: " & l)
                Next
            End If
            rx = ""
        End Sub

        ' What has come in (Mono's ReadExisting waits when nothing has).
        Private Function existing() As String
            Dim n As Integer = com.port.BytesToRead
            If n = 0 Then Return ""
            Dim b(n - 1) As Byte
            n = com.port.Read(b, 0, n)
            Return Text.Encoding.GetEncoding(28591).GetString(b, 0, n)
        End Function
    End Class

End Namespace
