Partial Public Class clsGPsms

    ''' <summary>
    ''' Values match what decode stores in tipo: 0 for an RP message, 1 for an EV message.
    ''' </summary>
    Enum TipoSMS
        RP = 0
        EV = 1
    End Enum

    Private staz As clsRTUds                 'riferimento alla base-dati dei sistemi Micro-RTU

    '===============
    'dati decodificati
    Public tipo As Integer
    Public input1 As Integer                 'valore input digitale 1 (0/non impegnato, 1/impegnato)
    Public input2 As Integer
    Public input3 As Integer
    Public input4 As Integer
    Public output1 As Integer                'valore output digitale 1 (0/aperto, 1/chiuso)
    Public output2 As Integer
    Public ain1 As Double                    'valore convertito alle 'unita ingegneristiche' del canale analogico 1(mA/0-20,4V/0-27,5°C-125°C/...)
    Public ain2 As Double
    Public tot1 As Long                      'valore degli accumulatori del contatore degli impulsi 
    Public tot2 As Long
    Public tot3 As Long                      'valore degli accumulatori del contatore della portata istantanea
    Public tot4 As Long
    Public timestamp As Date                 'data-ora della rilevazione

    Public evento As Integer
    Public eventoLabel As String


    '===============
    Public Sub New(ByRef s As clsRTUds)
        staz = s
    End Sub

    '===============
    Private Function toRegister(ByRef s As String) As Integer

        Dim nr As Integer

        nr = CInt(s)
        ' Turns a negative reading into its unsigned 16-bit register value, e.g. -1 becomes 65535
        ' and -32768 becomes 32768; 0 to 65535 pass unchanged. A non-numeric token makes CInt
        ' throw, which decodeDati catches.
        If (nr < 0) Then
            nr = (&H10000) + nr
        End If

        Return nr

    End Function

    Private Function setDigitali(ByRef t As String) As Boolean
        Try
            ' Characters 0-3 are the four inputs and 6-7 the two outputs; characters 4 and 5 are
            ' not read. A token shorter than eight characters, or a non-digit, throws and gives
            ' False, possibly after some inputs were already set.
            input1 = CInt(t.Substring(0, 1))
            input2 = CInt(t.Substring(1, 1))
            input3 = CInt(t.Substring(2, 1))
            input4 = CInt(t.Substring(3, 1))
            output1 = CInt(t.Substring(6, 1))
            output2 = CInt(t.Substring(7, 1))
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function


    Public Function decode(ByRef msg As String) As Boolean

        Dim tokens() As String

        Try

            ' Split on single spaces: a doubled space yields an empty token and shifts every later
            ' position.
            tokens = msg.Split(" "c)

            If (tokens(0) = "RP") Then 'rappresentazione processo
                tipo = 0
                If (decodeDati(tokens, 1)) Then
                    'ok
                Else
                    'errore decodifica
                    Return False
                End If
                Return True
            ElseIf (tokens(0) = "EV") Then ' evento
                tipo = 1
                ' EV layout: event number at index 1, then either "D>" at index 2 with no label,
                ' or a one-word label at index 2 with the data block starting at index 3.
                Me.evento = CInt(tokens(1))
                If tokens(2) = "D>" Then
                    eventoLabel = ""
                    If (decodeDati(tokens, 2)) Then
                        'ok
                    Else
                        'errore decodifica
                        Return False
                    End If
                Else
                    eventoLabel = tokens(2)
                    If (decodeDati(tokens, 3)) Then
                        'ok
                    Else
                        'errore decodifica
                        Return False
                    End If
                End If
                Return True
            End If

        Catch ex As Exception
            ' errore elaborazione
        End Try

        ' Reached for an unknown first token, including an empty message, and for any exception.
        Return False

    End Function

    ''' <summary>
    ''' Expects tokens from offset on as: "D&gt;", digital string, "1&gt;", raw ain1, "2&gt;", raw
    ''' ain2, "T:", four totals, then the timestamp at offset+17. Tokens offset+11 to offset+16 are
    ''' not read. Fields are assigned as they are parsed, so a failure part way leaves the earlier
    ''' fields updated.
    ''' </summary>
    Private Function decodeDati(ByRef tokens() As String, ByVal offset As Integer) As Boolean

        Dim staz As clsRTUcfgGP

        Try

            ' The local staz hides the field of the same name; Me.staz still reaches the outer
            ' object.
            staz = Me.staz.cfg.mCfg

            If (tokens(offset) = "D>") Then
                If (setDigitali(tokens(offset + 1))) Then
                    'ok
                Else
                    'errore
                    Return False
                End If
            Else
                Return False
            End If

            If (tokens(2 + offset) = "1>") Then
                ' The raw value goes through toRegister, then the mCfg scaling1, then the cfg
                ' scaling1, in that order.
                ain1 = Me.staz.cfg.scaling1(staz.scaling1(toRegister(tokens(3 + offset)))) ' con conversione unità ingegneristica
            Else
                Return False
            End If
            If (tokens(4 + offset) = "2>") Then
                ain2 = Me.staz.cfg.scaling2(staz.scaling2(toRegister(tokens(5 + offset))))
            Else
                Return False
            End If

            If (tokens(6 + offset) = "T:") Then
                ' Long holds the full unsigned 32-bit range, e.g. 4294967295, which Integer
                ' cannot.
                tot1 = CLng(tokens(7 + offset)) ' contatore 32 bit  - come supporto si utilizza un "Long Integer" (64 bit)
                tot2 = CLng(tokens(8 + offset)) ' contatore 32 bit  - come supporto si utilizza un "Long Integer" (64 bit)
                tot3 = CLng(tokens(9 + offset)) ' contatore 32 bit  - come supporto si utilizza un "Long Integer" (64 bit)
                tot4 = CLng(tokens(10 + offset)) ' contatore 32 bit  - come supporto si utilizza un "Long Integer" (64 bit)
            Else
                Return False
            End If
            ' The first character of the timestamp token is dropped before it is passed on.
            If (setDate(tokens(17 + offset).Substring(1))) Then
                'ok
            Else
                'errore
                Return False
            End If

            Return True

        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' s is the time token without its first character: "yy/MM/dd,hh:mm:ss" (the time may also be
    ''' written hh.mm.ss), optionally followed by the time zone, e.g. "24/02/29,10:32:45+04".
    ''' </summary>
    Private Function setDate(ByVal s As String) As Boolean
        Return Date.TryParseExact(Strings.Left(s, 17).Replace(".", ":"), "yy/MM/dd,HH:mm:ss", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, timestamp)
    End Function

End Class
