' Stands in for the MICRO-RTU GP station and for the GSM modem that dials it (devices that can't be had here).
' One station, one register map, reached two ways at once: RtuStandIn <localPort> <modemPort> <smsDir> [address]
'   localPort  Modbus RTU slave (FC 03, 10, 14), register map in memory
'   modemPort  AT commands (no echo); ATD<number> -> CONNECT 9600, then the same slave until "+++"
' SMS: files <index>.txt in smsDir; line 1 sender, line 2 time stamp yy/MM/dd,hh:mm:ss+zz, the rest the text.
' Data records (FC 14, records 0 and 1 only), times = seconds since 2000-01-01 00:00:00, 32-bit, low word first:
'   file 0 record r, samples s = 2r, 2r+1: time 2024-01-01 00:00:00 + s minutes, ain1 1000*(s+1), ain2 -250*(s+1)
'   file 1 record r: time 2024-01-01 (r+1):00:00, state &H10001+r, ain1 3000+r, ain2 -3000-r,
'   event &H20000 Or (1 << r), totalizer t (1-4) 100000*t+r
Module RtuStandIn
    <ThreadStatic> Dim porta As SerialPort
    Dim indirizzo As Integer = 1
    Dim cartella As String
    Dim reg(65535) As Integer
    Dim etichette(31, 23) As Integer, azioni(3, 31) As Integer
    Dim scarto As TimeSpan = TimeSpan.Zero
    ReadOnly BASE As Long = CLng((New DateTime(2024, 1, 1) - New DateTime(2000, 1, 1)).TotalSeconds)

    Sub Main(args As String())
        ' machine id, then a few live values for the test page: AIN1/2, state, battery, temperature, totalizers, CSQ, firmware
        Dim iniziali = {0, &H3D00, 2, 5000, 3, &HF63C, 4, &H41, 6, 126, 7, 215, 8, 1234, 10, &HA0, 11, 1, 20, 18, 21, 15, 22, 21,
                        100, &H3D01, 101, 2, 102, 7, 103, 15}
        For i = 0 To iniziali.Length - 1 Step 2 : reg(iniziali(i)) = iniziali(i + 1) : Next
        cartella = args(2) : Directory.CreateDirectory(cartella)
        If args.Length > 3 Then indirizzo = CInt(args(3))
        Call New Threading.Thread(Sub() Servi(args(1), True)).Start()
        Servi(args(0), False)
    End Sub

    ' Each port on its own thread, with its own porta; the register map, clock and data files are the module's
    Sub Servi(nome As String, ruoloModem As Boolean)
        porta = New SerialPort(nome, 19200, Parity.None, 8, StopBits.One) With {.ReadTimeout = 50}
        porta.Open()
        If ruoloModem Then Modem() Else Slave(False)
    End Sub

    Function Leggi(buf As Byte()) As Integer
        Try
            Return porta.Read(buf, 0, buf.Length)
        Catch ex As TimeoutException
            Return 0
        End Try
    End Function

    ' Frames by expected length, or by 50 ms of silence. In a data call "+++" and 0.5 s of silence end it; so does
    ' an AT command line (stands for the DTR drop of a port closed mid-call), which is handed back to run
    Function Slave(chiamata As Boolean) As String
        Dim rx As New List(Of Byte), tmp(511) As Byte, ultimo = DateTime.Now
        Do
            Dim n = Leggi(tmp)
            If n > 0 Then
                rx.AddRange(tmp.Take(n)) : ultimo = DateTime.Now
                Dim lung = Lunghezza(rx)
                While lung > 0 AndAlso rx.Count >= lung
                    Rispondi(rx.GetRange(0, lung).ToArray) : rx.RemoveRange(0, lung) : lung = Lunghezza(rx)
                End While
            ElseIf chiamata AndAlso rx.Count = 3 AndAlso rx.All(Function(b) b = 43) Then
                If (DateTime.Now - ultimo).TotalMilliseconds >= 500 Then Scrivi("OK") : Return ""
            ElseIf rx.Count > 0 Then
                Dim testo = Encoding.ASCII.GetString(rx.ToArray)
                If chiamata AndAlso testo.StartsWith("AT") AndAlso testo.EndsWith(vbCr) Then Return testo.Trim.ToUpperInvariant
                Rispondi(rx.ToArray) : rx.Clear()
            End If
        Loop
    End Function

    Function Lunghezza(rx As List(Of Byte)) As Integer
        If rx.Count < 3 Then Return 0
        Select Case rx(1)
            Case 3 : Return 8
            Case &H10 : Return If(rx.Count < 7, 0, 9 + rx(6))
            Case &H14 : Return 5 + rx(2)
        End Select
        Return 0
    End Function

    Function Crc(f As IList(Of Byte), n As Integer) As Integer
        Dim c = &HFFFF
        For i = 0 To n - 1
            c = c Xor f(i)
            For k = 1 To 8 : c = If((c And 1) <> 0, (c >> 1) Xor &HA001, c >> 1) : Next
        Next
        Return c
    End Function

    Sub Rispondi(f As Byte())
        Console.WriteLine("<- " & BitConverter.ToString(f))
        If f.Length < 8 OrElse f(0) <> indirizzo OrElse Crc(f, f.Length - 2) <> f(f.Length - 2) + f(f.Length - 1) * 256 Then Return
        Dim r As New List(Of Byte) From {f(0), f(1)}, a = f(2) * 256 + f(3), n = f(4) * 256 + f(5), eccezione = 0
        Select Case f(1)
            Case 3
                If n < 1 OrElse n > 125 OrElse a + n > 65536 Then eccezione = 2 : Exit Select
                r.Add(2 * n)
                For i = a To a + n - 1 : Parola(r, Valore(i)) : Next
            Case &H10
                If n < 1 OrElse n > 123 OrElse a + n > 65536 OrElse f(6) <> 2 * n OrElse f.Length <> 9 + 2 * n Then eccezione = 2 : Exit Select
                Dim d = DataOra()
                For i = 0 To n - 1
                    Dim v = f(7 + 2 * i) * 256 + f(8 + 2 * i)
                    Select Case a + i
                        Case 1040, 3009 : reg(a + i) = v Or &H8000
                        Case 1041 : azioni((reg(1040) >> 8) And 3, reg(1040) And 31) = v
                        Case 3010 To 3033 : etichette(reg(3009) And 31, a + i - 3010) = v
                        Case 4000 To 4006 : d(a + i - 4000) = v
                        Case Else : reg(a + i) = v
                    End Select
                Next
                If a <= 4006 AndAlso a + n > 4000 Then
                    Try
                        scarto = New DateTime(d(0), d(1), d(3), d(4), d(5), d(6)) - DateTime.Now
                    Catch ex As ArgumentOutOfRangeException
                    End Try
                End If
                r.AddRange(f.Skip(2).Take(4))
            Case &H14
                Dim dati = Record(f(4) * 256 + f(5), f(6) * 256 + f(7)), m = f(8) * 256 + f(9)
                If f(2) <> 7 OrElse f.Length <> 12 OrElse f(3) <> 6 OrElse dati Is Nothing OrElse m < 1 OrElse m > dati.Count Then eccezione = 2 : Exit Select
                r.AddRange({2 + 2 * m, 1 + 2 * m, 6})
                For i = 0 To m - 1 : Parola(r, dati(i)) : Next
            Case Else
                eccezione = 1
        End Select
        If eccezione <> 0 Then r = New List(Of Byte) From {f(0), f(1) Or &H80, eccezione}
        Dim c = Crc(r, r.Count)
        r.Add(c And &HFF) : r.Add(c >> 8)
        Console.WriteLine("-> " & BitConverter.ToString(r.ToArray))
        porta.Write(r.ToArray, 0, r.Count)
    End Sub

    Sub Parola(r As List(Of Byte), v As Long)
        r.Add((v >> 8) And &HFF) : r.Add(v And &HFF)
    End Sub

    Function Valore(a As Integer) As Integer
        Select Case a
            Case 1041 : Return azioni((reg(1040) >> 8) And 3, reg(1040) And 31)
            Case 3010 To 3033 : Return etichette(reg(3009) And 31, a - 3010)
            Case 4000 To 4006 : Return DataOra()(a - 4000)
        End Select
        Return reg(a)
    End Function

    Function DataOra() As Integer()
        Dim d = DateTime.Now + scarto
        Return {d.Year, d.Month, d.DayOfWeek, d.Day, d.Hour, d.Minute, d.Second}
    End Function

    Function Record(file As Integer, rec As Integer) As List(Of Long)
        If rec > 1 OrElse file > 1 Then Return Nothing
        Dim q As New List(Of Long)
        Dim d32 = Sub(v As Long) q.AddRange({v And &HFFFF, (v >> 16) And &HFFFF})
        If file = 0 Then
            For s = 2 * rec To 2 * rec + 1
                d32(BASE + 60 * s) : q.AddRange({1000 * (s + 1), -250 * (s + 1)})
            Next
        Else
            d32(BASE + 3600 * (rec + 1)) : d32(&H10001 + rec) : q.AddRange({3000 + rec, -3000 - rec}) : d32(&H20000 Or (1 << rec))
            For t = 1 To 4 : d32(100000 * t + rec) : Next
        End If
        Return q
    End Function

    Sub Modem()
        Dim riga As New StringBuilder, tmp(511) As Byte
        Do
            Dim n = Leggi(tmp)
            For i = 0 To n - 1
                If tmp(i) = 13 Then
                    Dim cmd = riga.ToString.Trim.ToUpperInvariant : riga.Clear()
                    If cmd <> "" Then Comando(cmd)
                ElseIf tmp(i) <> 10 Then
                    riga.Append(ChrW(tmp(i)))
                End If
            Next
        Loop
    End Sub

    Sub Comando(cmd As String)
        Console.WriteLine("<- " & cmd)
        If cmd.StartsWith("ATD") Then
            Scrivi("CONNECT 9600")
            Dim resto = Slave(True)
            If resto <> "" Then Comando(resto)
        ElseIf cmd = "AT+CPIN?" Then
            Scrivi("+CPIN: READY") : Scrivi("OK")
        ElseIf cmd.StartsWith("AT+CMGL") Then
            If cmd.Contains("""ALL""") OrElse cmd.Contains("""REC UNREAD""") Then
                For Each nome In Directory.GetFiles(cartella, "*.txt").OrderBy(Function(x) Val(Path.GetFileName(x)))
                    Dim l = File.ReadAllLines(nome)
                    If l.Length > 2 Then Scrivi(String.Format("+CMGL: {0},""REC UNREAD"",""{1}"",,""{2}""", Val(Path.GetFileName(nome)), l(0), l(1)) & vbCrLf & String.Join(vbCrLf, l.Skip(2)))
                Next
            End If
            Scrivi("OK")
        ElseIf cmd.StartsWith("AT+CMGD=") Then
            Dim nome = Path.Combine(cartella, Val(cmd.Substring(8)) & ".txt")
            If File.Exists(nome) Then File.Delete(nome) : Scrivi("OK") Else Scrivi("ERROR")
        ElseIf cmd.StartsWith("AT") Then
            Scrivi("OK")
        End If
    End Sub

    Sub Scrivi(s As String)
        Console.WriteLine("-> " & s)
        porta.Write(vbCrLf & s & vbCrLf)
    End Sub
End Module
