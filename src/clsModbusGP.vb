' Maps the holding registers of a remote unit onto typed values and onto the fields of the
' configuration object in mGP, with every register access going through the clsModbus instance in
' mModbus. Each read method asks for a fixed block of registers and checks that exactly that many
' came back. It then unpacks bits, bytes, 32-bit pairs, tenths or ASCII text into a ByRef argument
' or into mGP. Each write method builds its block from mGP and counts a non-empty reply as
' success. Both mModbus and mGP must be assigned before any register method is called; none of
' them checks for this, so an unset one only shows up as a False result. Event-action cells and
' event labels use a select-then-poll handshake on a selector register before their data register
' is touched, and text goes through toStr and antiToStr, two ASCII characters per register, low
' byte first.
Imports Controlli
Public Class clsModbusGP

    ''' <summary>
    ''' All register traffic in this class goes through this object's Read_Holding_Registers, which
    ''' yields an Integer array, and Write_Multiple_Register, which yields a Byte array whose
    ''' emptiness is taken as a failed write. WithEvents lets Handles clauses attach to its events.
    ''' </summary>
    Public WithEvents mModbus As clsModbus
    ''' <summary>
    ''' Filled by the read methods and sent by the write methods; it also supplies scaling1/scaling2
    ''' and antiScaling1/antiScaling2, which convert raw channel 1 and channel 2 register values to
    ''' the Double values kept in its fields and back.
    ''' </summary>
    Public mGP As clsRTUcfgGP

    ' DEBUG MODE COMMAND FLAGS
    Public Shared cmdResetFactory As Integer = &H1
    ''' <summary>
    ''' Each of these values sets a single, different bit, so several can be combined with Or into
    ''' one word, e.g. cmdDebug_SMS_Day Or cmdDebug_GSM_On gives &amp;H220.
    ''' </summary>
    Public Shared cmdClearSessione As Integer = &H2
    Public Shared cmdDebug_SMS_Day As Integer = &H20
    Public Shared cmdDebug_SMS_Alert As Integer = &H40
    Public Shared cmdDebug_GSM_Call As Integer = &H100
    Public Shared cmdDebug_GSM_On As Integer = &H200
    Public Shared cmdDebug_STS_Rec As Integer = &H1000
    Public Shared cmdDebug_Temp_Mis As Integer = &H2000
    Public Shared cmdDebug_VBAT_Mis As Integer = &H4000

    ' LETTURA/SCRITTURA PARAMETRI DI CONFIGURAZIONE
    '-----------------------------------------------------------------------

    '*** 1 - ID NUMBER ***
    Public Shared FW_CODE As Integer = 1880
    Public Shared MACHINE_ID As Integer = &H3D
    '*** 1.3 - ID NUMBER ***
    Public Function read_machine_id(ByRef mid As Integer) As Boolean
        ' The machine id sits in the high byte of register 0; integer division by &H100 drops the
        ' low byte, so a register value of &H1207 yields &H12.
        Try
            Dim v() As Integer
            ' Read_Holding_Registers(start, count) returns the register values as Integers;
            ' comparing the length with the requested count is the only success test the read
            ' methods apply.
            v = mModbus.Read_Holding_Registers(0, 1)
            ' A reply of any other length, an empty array included, returns False and leaves the
            ' ByRef argument untouched.
            If v.Length = 1 Then
                mid = v(0) \ &H100
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Any exception, including one from an unset mModbus, is reported only as False; every
            ' register method in this class follows this pattern.
            Return False
        End Try
    End Function

    '*** 1.4 - ANALOG INPUT 1 ***
    Public Function read_AIN1(ByRef ain1 As Double) As Boolean
        Try
            Dim v() As Integer
            ' Register 2 is the raw channel 1 value; scaling1 converts it, and read_AIN2 does the
            ' same with register 3 and scaling2.
            v = mModbus.Read_Holding_Registers(2, 1)
            If v.Length = 1 Then
                ain1 = mGP.scaling1(v(0))
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 1.5 - ANALOG INPUT 2 ***
    Public Function read_AIN2(ByRef ain2 As Double) As Boolean
        Try
            Dim v() As Integer
            v = mModbus.Read_Holding_Registers(3, 1)
            If v.Length = 1 Then
                ain2 = mGP.scaling2(v(0))
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 1.5 ***
    Public Function read_Stato(ByRef st As Long) As Boolean
        Try
            Dim v() As Integer
            ' Registers 4 and 5 form one 32-bit value with the low word first.
            v = mModbus.Read_Holding_Registers(4, 2)
            If v.Length = 2 Then
                ' CLng makes the multiplication happen in Long so it cannot overflow Integer;
                ' register 5 = 2 and register 4 = 5 give 2 * 65536 + 5 = 131077.
                st = CLng(v(1)) * &H10000 + v(0)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function


    '*** 1.6 ***
    Public Function read_Tensione_Batteria(ByRef vbat As Double) As Boolean
        Try
            Dim v() As Integer
            ' Register 6 is stored in tenths, so 124 becomes 12.4; read_Temperatura scales
            ' register 7 the same way, and the / operator yields a Double.
            v = mModbus.Read_Holding_Registers(6, 1)
            If v.Length = 1 Then
                vbat = v(0) / 10
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 1.7 ***
    Public Function read_Temperatura(ByRef temp As Double) As Boolean
        Try
            Dim v() As Integer
            v = mModbus.Read_Holding_Registers(7, 1)
            If v.Length = 1 Then
                temp = v(0) / 10
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 1.8 ***
    Public Function read_Totalizzatore(ByVal n As Integer, ByRef cnt As Long) As Boolean
        Try
            ' Only counters 0 to 3 exist and anything else returns False without a request; n
            ' picks the pair starting at register 8 + 2n, so n = 3 reads registers 14 and 15.
            If n < 0 Or n > 3 Then Return False
            Dim v() As Integer
            v = mModbus.Read_Holding_Registers(8 + n * 2, 2)
            If v.Length = 2 Then
                ' Low word first, as in read_Stato.
                cnt = CLng(v(1)) * &H10000 + v(0)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 1.9 ***
    Public Function read_File0_Flash_Data_Size(ByRef size As Integer) As Boolean
        Try
            Dim v() As Integer
            ' Register 16 gives the size for file 0 and register 17 the one for file 1; both are
            ' returned raw.
            v = mModbus.Read_Holding_Registers(16, 1)
            If v.Length = 1 Then
                size = v(0)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 1.9 ***
    Public Function read_File1_Flash_Data_Size(ByRef size As Integer) As Boolean
        Try
            Dim v() As Integer
            v = mModbus.Read_Holding_Registers(17, 1)
            If v.Length = 1 Then
                size = v(0)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 1.10 ***
    Public Function read_GSM_CME_Error(ByRef err As Integer) As Boolean
        Try
            Dim v() As Integer
            ' Registers 18 and 19 are returned raw, with no table of meanings applied here.
            v = mModbus.Read_Holding_Registers(18, 1)
            If v.Length = 1 Then
                err = v(0)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function


    '*** 1.10 ***
    Public Function read_GSM_CMS_Error(ByRef err As Integer) As Boolean
        Try
            Dim v() As Integer
            v = mModbus.Read_Holding_Registers(19, 1)
            If v.Length = 1 Then
                err = v(0)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function


    '*** 1.13 ***
    Public Function read_Codice_Fornitore(ByRef cod As Integer) As Boolean
        Try
            Dim v() As Integer
            ' Registers 100 to 104 are fetched one at a time by these methods; read_Test reads the
            ' same five in a single request.
            v = mModbus.Read_Holding_Registers(100, 1)
            If v.Length = 1 Then
                cod = v(0)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 1.13 ***
    Public Function read_Versione_Firmware(ByRef fw As Integer) As Boolean
        Try
            Dim v() As Integer
            v = mModbus.Read_Holding_Registers(101, 1)
            If v.Length = 1 Then
                fw = v(0)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function


    '*** 1.13 ***
    Public Function read_Build_Firmware(ByRef build As Integer) As Boolean
        Try
            Dim v() As Integer
            v = mModbus.Read_Holding_Registers(102, 1)
            If v.Length = 1 Then
                build = v(0)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 1.13 ***
    Public Function read_Giorni_di_Funzionamento(ByRef giorni As Integer) As Boolean
        Try
            Dim v() As Integer
            v = mModbus.Read_Holding_Registers(103, 1)
            If v.Length = 1 Then
                giorni = v(0)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 1.10 ***
    Public Function read_Stato_Operativo(ByRef st As Integer) As Boolean
        Try
            Dim v() As Integer
            ' Register 104 is returned as it stands.
            v = mModbus.Read_Holding_Registers(104, 1)
            If v.Length = 1 Then
                st = v(0)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 2.10 ***
    Public Function write_Comando(ByVal cmd As Integer) As Boolean
        Try
            Dim v() As Byte
            Dim vw(0) As Integer
            ' The command word goes out as the single register 105; no read-back confirms that the
            ' unit acted on it.
            vw(0) = cmd
            v = mModbus.Write_Multiple_Register(105, 1, vw)
            ' Write methods take any non-empty reply as success; the reply bytes are not compared
            ' with what was sent.
            If v.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function


    '*** 2.x ***
    Public Function write_Azione_Clear_Session() As Boolean
        Try
            Dim v() As Byte
            Dim vw(0) As Integer
            ' Register 1042 receives the fixed value &HD000, with no argument from the caller.
            vw(0) = &HD000
            v = mModbus.Write_Multiple_Register(1042, 1, vw)
            If v.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function


    '*** 2.1 ***
    Public Function read_Flags() As Boolean
        Try
            Dim v() As Integer
            v = mModbus.Read_Holding_Registers(106, 1)
            If v.Length = 1 Then
                ' Bits 0 to 3 of register 106 become four Booleans; higher bits are ignored on
                ' read.
                mGP.GSMen = (v(0) And 1) <> 0
                mGP.pinEn = (v(0) And 2) <> 0
                mGP.csEn = (v(0) And 4) <> 0
                mGP.tipoBat = (v(0) And 8) <> 0
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 2.1 ***
    Public Function write_Flags() As Boolean
        Try
            ' The word starts at zero, so only bits 0 to 3 can be set and any higher bits of
            ' register 106 are written as zero.
            Dim v() As Integer = New Integer() {0}
            If mGP.GSMen Then v(0) = v(0) Or 1
            If mGP.pinEn Then v(0) = v(0) Or 2
            If mGP.csEn Then v(0) = v(0) Or 4
            If mGP.tipoBat Then v(0) = v(0) Or 8
            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(106, 1, v)
            If vr.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 2.3 ***
    Public Function read_Codici() As Boolean
        Try
            Dim v() As Integer
            v = mModbus.Read_Holding_Registers(107, 2)
            If v.Length = 2 Then
                ' Each register is turned into lowercase hex without leading zeros, e.g. &H00AF
                ' becomes "af"; write_Codici parses it back with base 16.
                mGP.codRTU = Convert.ToString(v(0), 16)
                mGP.codLoc = Convert.ToString(v(1), 16)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 2.3 ***
    Public Function write_Codici() As Boolean
        Try
            ' Convert.ToInt32 with base 16 throws on an empty or non-hex text, so the Catch
            ' returns False before anything is sent.
            Dim v() As Integer = New Integer() {Convert.ToInt32(mGP.codRTU, 16), Convert.ToInt32(mGP.codLoc, 16)}
            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(107, 2, v)
            If vr.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 2.5 ***
    Public Function read_Modbus() As Boolean
        Try
            Dim v() As Integer
            v = mModbus.Read_Holding_Registers(109, 2)
            If v.Length = 2 Then
                ' Register 109 is the address; register 110 packs the baud setting in its low byte
                ' and the parity setting in its high byte, so &H0203 gives baud 3 and parity 2.
                mGP.addrModbus = v(0)
                mGP.baudModbus = v(1) Mod &H100
                mGP.parityModbus = v(1) \ &H100
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 2.5 ***
    Public Function write_Modbus() As Boolean
        Try
            ' parity * &H100 + baud rebuilds register 110, which keeps the two apart only while
            ' both stay within 0 to 255.
            Dim v() As Integer = New Integer() {mGP.addrModbus, mGP.parityModbus * &H100 + mGP.baudModbus}
            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(109, 2, v)
            If vr.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 2.7 ***
    Public Function read_VBAT_Soglia() As Boolean
        Try
            Dim v() As Integer
            v = mModbus.Read_Holding_Registers(111, 1)
            If v.Length = 1 Then
                ' The threshold is kept in tenths, so 115 reads as 11.5; write_VBAT_Soglia
                ' multiplies by 10 and CInt rounds to the nearest whole, turning 11.5 back into
                ' 115.
                mGP.sogliaBat = v(0) / 10
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 2.7 ***
    Public Function write_VBAT_Soglia() As Boolean
        Try
            Dim v() As Integer = New Integer() {CInt(mGP.sogliaBat * 10)}
            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(111, 1, v)
            If vr.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 3.1 ***
    Public Function read_Ingressi_Digitali() As Boolean
        Try
            Dim v() As Integer
            v = mModbus.Read_Holding_Registers(1000, 1)
            If v.Length = 1 Then
                ' Only the low byte of register 1000 is kept; the high byte is dropped.
                mGP.CIDtempoIsteresiCommutazioneOnOff = v(0) Mod &H100
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 3.1 ***
    Public Function write_Ingressi_Digitali() As Boolean
        Try
            Dim v() As Integer = New Integer() {mGP.CIDtempoIsteresiCommutazioneOnOff}
            ' Bits 8 to 11 are set on every write, whatever the read returned, so the low-byte
            ' value must stay below 256 to leave them untouched.
            v(0) = v(0) Or &HF00
            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(1000, 1, v)
            If vr.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 3.2 ***
    Public Function read_Ingressi_Analogici() As Boolean
        Try
            Dim v() As Integer
            v = mModbus.Read_Holding_Registers(1001, 4)
            If v.Length = 4 Then
                ' Register 1001 holds a count in bits 0 to 7 and four flags in bits 8 to 11.
                mGP.CIApreAccensione = v(0) Mod &H100
                mGP.CIApreAccensioneControlla1 = (v(0) And &H100) <> 0
                mGP.CIApreAccensioneStato1 = (v(0) And &H200) <> 0
                mGP.CIApreAccensioneControlla2 = (v(0) And &H400) <> 0
                mGP.CIApreAccensioneStato2 = (v(0) And &H800) <> 0
                ' Register 1002 packs the sample setting in its low byte and the save setting in
                ' its high byte.
                mGP.CIAfreqCamp = v(1) Mod &H100
                mGP.CIAfreqSave = v(1) \ &H100
                ' A raw &H84 in register 1003 or 1004 is shown as 5, and any other raw value
                ' passes through unchanged; the write method maps a stored 5 back to &H84.
                If v(2) = &H84 Then
                    mGP.CIAch1fs = 5
                Else
                    mGP.CIAch1fs = v(2)
                End If
                If v(3) = &H84 Then
                    mGP.CIAch2fs = 5
                Else
                    mGP.CIAch2fs = v(3)
                End If
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 3.2 ***
    Public Function write_Ingressi_Analogici() As Boolean
        Try
            Dim v() As Integer = New Integer(3) {}
            ' CIApreAccensione must fit in one byte, since the four flags are ORed into bits 8 to
            ' 11 above it.
            v(0) = mGP.CIApreAccensione
            If mGP.CIApreAccensioneControlla1 Then v(0) = v(0) Or &H100
            If mGP.CIApreAccensioneStato1 Then v(0) = v(0) Or &H200
            If mGP.CIApreAccensioneControlla2 Then v(0) = v(0) Or &H400
            If mGP.CIApreAccensioneStato2 Then v(0) = v(0) Or &H800
            ' Both settings must be 0 to 255; because they are added, a larger CIAfreqCamp would
            ' carry into the high byte.
            v(1) = mGP.CIAfreqCamp + mGP.CIAfreqSave * &H100
            If mGP.CIAch1fs = 5 Then
                v(2) = &H84
            Else
                v(2) = mGP.CIAch1fs
            End If
            If mGP.CIAch2fs = 5 Then
                v(3) = &H84
            Else
                v(3) = mGP.CIAch2fs
            End If
            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(1001, 4, v)
            If vr.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function


    '*** 3.5 ***
    Public Function read_Uscite_Digitali() As Boolean
        Try
            Dim v() As Integer
            v = mModbus.Read_Holding_Registers(1005, 1)
            If v.Length = 1 Then
                mGP.CODdurataImpulso = v(0) Mod &H100
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function


    '*** 3.5 ***
    Public Function write_Uscite_Digitali() As Boolean
        Try
            Dim v() As Integer = New Integer() {mGP.CODdurataImpulso}
            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(1005, 1, v)
            If vr.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 3.6 ***
    Public Function read_Soglie_Analogiche() As Boolean
        Try
            Dim v() As Integer
            v = mModbus.Read_Holding_Registers(1006, 5)
            If v.Length = 5 Then
                ' Registers 1007 to 1010 alternate channels: max 1, max 2, min 1, min 2, each
                ' converted with its own channel's scaling function.
                mGP.CIAtempoIsteresiSoglie = v(0) Mod &H100
                mGP.CIAch1smax = mGP.scaling1(v(1))
                mGP.CIAch2smax = mGP.scaling2(v(2))
                mGP.CIAch1smin = mGP.scaling1(v(3))
                mGP.CIAch2smin = mGP.scaling2(v(4))
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 3.6 ***
    Public Function write_Soglie_Analogiche() As Boolean
        Try
            Dim v() As Integer = New Integer(4) {}
            v(0) = mGP.CIAtempoIsteresiSoglie
            ' As in write_Ingressi_Digitali, bits 8 to 11 are forced on and the hysteresis value
            ' occupies the low byte.
            v(0) = v(0) Or &HF00
            ' antiScaling1/antiScaling2 turn the Double thresholds back into raw register values,
            ' in the same interleaved order the read uses.
            v(1) = mGP.antiScaling1(mGP.CIAch1smax)
            v(2) = mGP.antiScaling2(mGP.CIAch2smax)
            v(3) = mGP.antiScaling1(mGP.CIAch1smin)
            v(4) = mGP.antiScaling2(mGP.CIAch2smin)
            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(1006, 5, v)
            If vr.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 3.7 ***
    Public Function read_Soglie_Totalizzatori() As Boolean
        Try
            Dim v() As Integer
            v = mModbus.Read_Holding_Registers(1011, 17)
            If v.Length = 17 Then
                ' Register 1011 carries the INT_AIN1_En and INT_AIN2_En flags in bits 4 and 5;
                ' registers 1012 to 1027 hold eight 32-bit thresholds, low word first, the four
                ' soglia1 values before the four soglia2 values.
                mGP.INT_AIN1_En = (v(0) And &H10) <> 0
                mGP.INT_AIN2_En = (v(0) And &H20) <> 0
                mGP.TOT1soglia1 = CLng(v(2)) * &H10000 + v(1)
                mGP.TOT2soglia1 = CLng(v(4)) * &H10000 + v(3)
                mGP.TOT3soglia1 = CLng(v(6)) * &H10000 + v(5)
                mGP.TOT4soglia1 = CLng(v(8)) * &H10000 + v(7)
                mGP.TOT1soglia2 = CLng(v(10)) * &H10000 + v(9)
                mGP.TOT2soglia2 = CLng(v(12)) * &H10000 + v(11)
                mGP.TOT3soglia2 = CLng(v(14)) * &H10000 + v(13)
                mGP.TOT4soglia2 = CLng(v(16)) * &H10000 + v(15)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 3.7 ***
    Public Function write_Soglie_Totalizzatori() As Boolean
        Try
            Dim v() As Integer = New Integer(16) {}
            ' The flag word starts at &HF0F; each enabled flag clears its bit in the low nibble
            ' and sets its bit in the next one, so with both enabled &HF0F becomes &HF1E and then
            ' &HF3C.
            v(0) = &HF0F
            If mGP.INT_AIN1_En Then
                v(0) = v(0) And &HFFFE
                v(0) = v(0) Or &H10
            End If
            If mGP.INT_AIN2_En Then
                v(0) = v(0) And &HFFFD
                v(0) = v(0) Or &H20
            End If
            ' Each Long threshold is split with Mod and \ by &H10000, e.g. 70000 becomes 4464 in
            ' the low register and 1 in the high one.
            v(1) = CInt(mGP.TOT1soglia1 Mod &H10000)
            v(2) = CInt(mGP.TOT1soglia1 \ &H10000)
            v(3) = CInt(mGP.TOT2soglia1 Mod &H10000)
            v(4) = CInt(mGP.TOT2soglia1 \ &H10000)
            v(5) = CInt(mGP.TOT3soglia1 Mod &H10000)
            v(6) = CInt(mGP.TOT3soglia1 \ &H10000)
            v(7) = CInt(mGP.TOT4soglia1 Mod &H10000)
            v(8) = CInt(mGP.TOT4soglia1 \ &H10000)
            v(9) = CInt(mGP.TOT1soglia2 Mod &H10000)
            v(10) = CInt(mGP.TOT1soglia2 \ &H10000)
            v(11) = CInt(mGP.TOT2soglia2 Mod &H10000)
            v(12) = CInt(mGP.TOT2soglia2 \ &H10000)
            v(13) = CInt(mGP.TOT3soglia2 Mod &H10000)
            v(14) = CInt(mGP.TOT3soglia2 \ &H10000)
            v(15) = CInt(mGP.TOT4soglia2 Mod &H10000)
            v(16) = CInt(mGP.TOT4soglia2 \ &H10000)
            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(1011, 17, v)
            If vr.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 3.9 ***
    Public Function read_Abilitazione_Eventi() As Boolean
        Try
            Dim v() As Integer
            Dim j, i, k As Integer
            ' Twelve registers from 1028: for each of the four machines j, registers 2j and 2j+1
            ' hold event bits 0 to 15 and 16 to 31, followed by two registers for send_SMS_Evento
            ' and two for record_Evento, so event 17 of machine 2 is bit 1 of register 1033.
            v = mModbus.Read_Holding_Registers(1028, 12)
            If v.Length = 12 Then
                For j = 0 To 3
                    For i = 0 To 15
                        ' 2 ^ i is computed as a Double and converted to Integer, giving the masks
                        ' 1 to 32768 for bits 0 to 15.
                        k = 2 ^ i
                        mGP.fsmEventi(j, i) = (v(2 * j) And k) <> 0
                    Next
                    For i = 0 To 15
                        k = 2 ^ i
                        mGP.fsmEventi(j, i + 16) = (v(2 * j + 1) And k) <> 0
                    Next
                Next

                For i = 0 To 15
                    k = 2 ^ i
                    mGP.send_SMS_Evento(i) = (v(8) And k) <> 0
                Next
                For i = 0 To 15
                    k = 2 ^ i
                    mGP.send_SMS_Evento(i + 16) = (v(9) And k) <> 0
                Next
                For i = 0 To 15
                    k = 2 ^ i
                    mGP.record_Evento(i) = (v(10) And k) <> 0
                Next
                For i = 0 To 15
                    k = 2 ^ i
                    mGP.record_Evento(i + 16) = (v(11) And k) <> 0
                Next


                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 3.9 ***
    Public Function write_Abilitazione_Eventi() As Boolean
        Try
            Dim v() As Integer
            Dim j, i, k As Integer
            ' All twelve registers are rebuilt from mGP and sent in one request, so any bit that
            ' is False in mGP is cleared on the unit.
            v = New Integer(11) {}
            For j = 0 To 3
                v(2 * j) = 0
                For i = 0 To 15
                    k = 2 ^ i
                    If mGP.fsmEventi(j, i) Then v(2 * j) = v(2 * j) Or k
                Next
                v(2 * j + 1) = 0
                For i = 0 To 15
                    k = 2 ^ i
                    If mGP.fsmEventi(j, i + 16) Then v(2 * j + 1) = v(2 * j + 1) Or k
                Next
            Next

            v(8) = 0
            For i = 0 To 15
                k = 2 ^ i
                If mGP.send_SMS_Evento(i) Then v(8) = v(8) Or k
            Next
            v(9) = 0
            For i = 0 To 15
                k = 2 ^ i
                If mGP.send_SMS_Evento(i + 16) Then v(9) = v(9) Or k
            Next
            v(10) = 0
            For i = 0 To 15
                k = 2 ^ i
                If mGP.record_Evento(i) Then v(10) = v(10) Or k
            Next
            v(11) = 0
            For i = 0 To 15
                k = 2 ^ i
                If mGP.record_Evento(i + 16) Then v(11) = v(11) Or k
            Next

            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(1028, 12, v)
            If vr.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function


    '*** 5.1 ***
    Public Function read_Relazione_Eventi_Azione(ByRef pb As ProgressBar, ByRef incr As Double, ByRef sval As Double) As Boolean
        Try
            ' Several Integer arrays and i, j are declared on one line; vw is the one-element send
            ' buffer and v receives each reply.
            Dim vw(), v(), i, j As Integer
            vw = New Integer(0) {}
            v = New Integer() {}
            Dim vr() As Byte = New Byte() {}

            For i = 0 To 3
                For j = 0 To 31
                    ' The selector puts the machine index in the high byte and the event index in
                    ' the low byte, e.g. i = 2 and j = 5 give &H0205; the 4 x 32 cells take 128
                    ' such round trips.
                    vw(0) = i * &H100 + j
                    ' The reply to the selector write is not checked; readiness is judged only by
                    ' polling register 1040.
                    vr = mModbus.Write_Multiple_Register(1040, 1, vw)
                    Dim k As Integer = 1
                    ' Polls register 1040 up to three times, 100 ms apart, until bit 15 shows the
                    ' selected cell is ready; k reaches 4 only when all three polls missed, which
                    ' is what the check after the loop relies on.
                    While True
                        System.Threading.Thread.Sleep(100)
                        v = mModbus.Read_Holding_Registers(1040, 1)
                        If v.Length = 1 Then
                            If (v(0) And &H8000) <> 0 Then
                                Exit While
                            End If
                        End If
                        k = k + 1
                        If k = 4 Then
                            Exit While
                        End If
                    End While
                    ' A cell that never becomes ready ends the whole transfer with False, and the
                    ' cells already read stay in mGP.fsm.
                    If k = 4 Then Return False
                    v = mModbus.Read_Holding_Registers(1041, 1)
                    If v.Length = 1 Then
                        ' Register 1041 holds the value of the cell named by the selector.
                        mGP.fsm(i, j) = v(0)
                    Else
                        Return False
                    End If
                    ' sval is ByRef, so the caller's running total advances by incr per cell and
                    ' can carry on across several transfers into one bar; if setting Value throws,
                    ' the Catch turns it into False.
                    If Not (pb Is Nothing) Then
                        sval = sval + incr
                        pb.Value = sval
                    End If
                Next
            Next
            ' Reached only after all 128 cells were read.
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 5.1 ***
    Public Function write_Relazione_Eventi_Azione(ByRef pb As ProgressBar, ByRef incr As Double, ByRef sval As Double) As Boolean
        Try
            Dim vw(), v(), i, j As Integer
            vw = New Integer(0) {}
            v = New Integer() {}
            Dim vr() As Byte = New Byte() {}

            For i = 0 To 3
                For j = 0 To 31
                    ' Same selector and three-poll handshake as read_Relazione_Eventi_Azione,
                    ' after which the cell value is written to register 1041.
                    vw(0) = i * &H100 + j
                    vr = mModbus.Write_Multiple_Register(1040, 1, vw)
                    Dim k As Integer = 1
                    While True
                        System.Threading.Thread.Sleep(100)
                        v = mModbus.Read_Holding_Registers(1040, 1)
                        If v.Length = 1 Then
                            If (v(0) And &H8000) <> 0 Then
                                Exit While
                            End If
                        End If
                        k = k + 1
                        If k = 4 Then
                            Exit While
                        End If
                    End While
                    If k = 4 Then Return False
                    ' vw is reused: after carrying the selector it now carries the cell value, and
                    ' the next pass puts the next selector back into it.
                    vw(0) = mGP.fsm(i, j)
                    vr = mModbus.Write_Multiple_Register(1041, 1, vw)
                    ' An empty reply to the data write stops the transfer, so cells after this one
                    ' keep their old values on the unit.
                    If vr.Length = 0 Then
                        Return False
                    End If
                    If Not (pb Is Nothing) Then
                        sval = sval + incr
                        pb.Value = sval
                    End If
                Next
            Next
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function


    '*** 5.2 ***
    Public Function read_Timer_Secondi() As Boolean
        Try
            Dim v() As Integer
            ' Register 1043 is a single raw value that write_Timer_Secondi sends back unchanged.
            v = mModbus.Read_Holding_Registers(1043, 1)
            If v.Length = 1 Then
                mGP.TMRsecondi = v(0)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 5.2 ***
    Public Function write_Timer_Secondi() As Boolean
        Try
            Dim v() As Integer = New Integer() {mGP.TMRsecondi}
            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(1043, 1, v)
            If vr.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function


    '*** 5.3 ***
    Public Function read_Integratori_Analogici() As Boolean
        Try
            Dim v() As Integer
            v = mModbus.Read_Holding_Registers(1044, 4)
            If v.Length = 4 Then
                ' Two 32-bit thresholds, low word first: registers 1044 and 1045 for input 1, 1046
                ' and 1047 for input 2.
                mGP.INTSogliaAIN1 = CLng(v(1)) * &H10000 + v(0)
                mGP.INTSogliaAIN2 = CLng(v(3)) * &H10000 + v(2)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 5.3 ***
    Public Function write_Integratori_Analogici() As Boolean
        Try
            Dim vw() As Integer
            Dim c As Long
            vw = New Integer(3) {}

            ' CLng gives a whole Long, rounding if the field holds a fraction, before the split;
            ' 100000 becomes 34464 in the low register and 1 in the high one.
            c = CLng(mGP.INTSogliaAIN1)
            vw(0) = CInt(c Mod &H10000)
            vw(1) = CInt(c \ &H10000)
            c = CLng(mGP.INTSogliaAIN2)
            vw(2) = CInt(c Mod &H10000)
            vw(3) = CInt(c \ &H10000)


            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(1044, 4, vw)
            If vr.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function


    '*** 5.6.2 ***
    Public Function read_Timer1_2() As Boolean
        Try
            Dim v() As Integer
            v = mModbus.Read_Holding_Registers(1048, 2)
            If v.Length = 2 Then
                ' Hour in bits 8-12 and minute in bits 0-5; decodeTmr reads the mode from the flag
                ' bits that write_Timer1_2 added with encodeTmr.
                mGP.TMR1 = New Date(2000, 1, 1, (v(0) \ &H100) And &H1F, v(0) And &H3F, 0)
                ' &H875E gives hour &H87 And &H1F = 7 and minute &H5E And &H3F = 30; the masks
                ' drop flag bits 15, 14, 7 and 6 before the Date is built.
                mGP.TMR2 = New Date(2000, 1, 1, (v(1) \ &H100) And &H1F, v(1) And &H3F, 0)
                mGP.TMR1mode = decodeTmr(v(0))
                mGP.TMR2mode = decodeTmr(v(1))
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 5.6.2 ***
    Public Function write_Timer1_2() As Boolean
        Try
            Dim v() As Integer = New Integer(3) {}
            ' Hour goes in the high byte and minute in the low byte, e.g. 07:30 gives &H071E;
            ' encodeTmr then ORs in the group flags, so a daily mode turns it into &H875E.
            v(0) = mGP.TMR1.Hour * &H100 + mGP.TMR1.Minute
            v(1) = mGP.TMR2.Hour * &H100 + mGP.TMR2.Minute
            encodeTmr(v(0), mGP.TMR1mode)
            encodeTmr(v(1), mGP.TMR2mode)

            Dim vr() As Byte
            ' Only registers 1048 and 1049 are written; the date part of TMR1 and TMR2 is not
            ' sent.
            vr = mModbus.Write_Multiple_Register(1048, 2, v)
            If vr.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 8.2 ***
    Public Function read_Modem_GSM() As Boolean
        Try
            Dim v() As Integer
            v = mModbus.Read_Holding_Registers(2000, 4)
            If v.Length = 4 Then
                ' Register 2000 is hour in the high byte and minute in the low byte without
                ' masking, so an out-of-range value makes New Date throw and the read return
                ' False; registers 2001 to 2003 are copied as they are.
                mGP.oraAcc = New Date(2000, 1, 1, v(0) \ &H100, v(0) Mod &H100, 0)
                mGP.durataAcc = v(1)
                mGP.freqAcc = v(2)
                mGP.freqInvio = v(3)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 8.2 ***
    Public Function write_Modem_GSM() As Boolean
        Try
            Dim v() As Integer = New Integer(3) {}
            ' Only the hour and minute of oraAcc are sent; its date part plays no role.
            v(0) = mGP.oraAcc.Hour * &H100 + mGP.oraAcc.Minute
            v(1) = mGP.durataAcc
            v(2) = mGP.freqAcc
            v(3) = mGP.freqInvio

            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(2000, 4, v)
            If vr.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function


    '*** 8.6 ***
    Public Function read_Modem_GSM_PIN() As Boolean
        Try
            Dim v() As Integer
            v = mModbus.Read_Holding_Registers(2004, 4)
            If v.Length = 4 Then
                ' Registers 2004 to 2007 hold up to eight ASCII characters, two per register.
                mGP.pin = toStr(v)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 8.6 ***
    Public Function write_Modem_GSM_PIN() As Boolean
        Try
            Dim v() As Integer = New Integer(3) {}
            ' The array starts zeroed, so a shorter pin is followed by a zero terminator, while
            ' one longer than eight characters runs past the array in antiToStr, throws, and
            ' returns False without writing.
            antiToStr(v, mGP.pin)
            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(2004, 4, v)
            If vr.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 8.7 ***
    Public Function read_Modem_GSM_CentroServizi() As Boolean
        Try
            Dim v() As Integer
            v = mModbus.Read_Holding_Registers(2008, 9)
            If v.Length = 9 Then
                ' The text spans registers 2008 to 2015; toStr stops at the first zero byte, so
                ' the count in register 2016 normally stays out of it.
                Dim s As String = toStr(v)
                Dim i As Integer
                ' The low byte of register 2016 is the number of leading characters that form the
                ' prefix; the stored text has no "+", so one is added back, e.g. text "12345678"
                ' with count 2 gives "+12" and "345678". A count larger than the text makes
                ' Substring throw, which returns False.
                i = (v(8) And &HFF)
                mGP.csPrefisso = "+" & s.Substring(0, i)
                mGP.cs = s.Substring(i)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 8.7 ***
    Public Function write_Modem_GSM_CentroServizi() As Boolean
        Try
            Dim v() As Integer = New Integer(8) {}
            ' The first character of csPrefisso is dropped before packing, and its length minus
            ' one, the number of prefix characters actually stored, goes into the low byte of
            ' register 2016 while the high byte keeps whatever antiToStr put there.
            Dim s As String = mGP.csPrefisso.Substring(1) & mGP.cs
            antiToStr(v, s)
            v(8) = v(8) And &HFF00
            v(8) = v(8) + mGP.csPrefisso.Length - 1
            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(2008, 9, v)
            If vr.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function


    '*** 9.1 ***
    Public Function read_Modem_GSM_Telefono() As Boolean
        Try
            Dim v() As Integer
            v = mModbus.Read_Holding_Registers(3000, 9)
            If v.Length = 9 Then
                Dim s As String = toStr(v)
                Dim i As Integer
                ' Here the prefix count sits in the high byte of register 3008, unlike the service
                ' centre block, which uses the low byte.
                i = (v(8) And &HFF00) \ &H100
                mGP.telefonoPrefisso = "+" & s.Substring(0, i)
                mGP.telefono = s.Substring(i)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 9.1 ***
    Public Function write_Modem_GSM_Telefono() As Boolean
        Try
            Dim v() As Integer = New Integer(8) {}
            Dim i As Integer
            For i = 0 To 8
                v(i) = 0
            Next
            ' The inner Try catches a prefix too short for Substring(1), or text too long for nine
            ' registers; zeroing v(0) then makes toStr stop at once, so the unit receives an empty
            ' number instead of the write being abandoned.
            Try
                Dim s As String = mGP.telefonoPrefisso.Substring(1) & mGP.telefono
                antiToStr(v, s)
                v(8) = v(8) And &HFF
                ' The prefix length minus one goes into the high byte of register 3008, and the
                ' low byte keeps any character antiToStr placed there.
                v(8) = v(8) + (mGP.telefonoPrefisso.Length - 1) * &H100
            Catch ex As Exception
                v(0) = 0
            End Try
            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(3000, 9, v)
            If vr.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function


    '*** 9.2 ***
    Public Function read_Modem_GSM_Telefono2() As Boolean
        Try
            Dim v() As Integer
            v = mModbus.Read_Holding_Registers(3034, 9)
            If v.Length = 9 Then
                ' A zero first register means the second number is switched off;
                ' write_Modem_GSM_Telefono2 produces exactly that by sending nine zero registers
                ' when telefono2on is False.
                If v(0) = 0 Then
                    mGP.telefono2on = False
                    mGP.telefonoPrefisso2 = ""
                    mGP.telefono2 = ""
                Else
                    mGP.telefono2on = True
                    Dim s As String = toStr(v)
                    Dim i As Integer
                    i = (v(8) And &HFF00) \ &H100
                    mGP.telefonoPrefisso2 = "+" & s.Substring(0, i)
                    mGP.telefono2 = s.Substring(i)
                End If
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 9.2 ***
    Public Function write_Modem_GSM_Telefono2() As Boolean
        Try
            Dim v() As Integer = New Integer(8) {}
            Dim i As Integer
            For i = 0 To 8
                v(i) = 0
            Next
            ' When telefono2on is False the block stays all zeros; otherwise the packing follows
            ' write_Modem_GSM_Telefono, with the high-byte prefix count in register 3042.
            If mGP.telefono2on Then
                Try
                    Dim s As String = mGP.telefonoPrefisso2.Substring(1) & mGP.telefono2
                    antiToStr(v, s)
                    v(8) = v(8) And &HFF
                    v(8) = v(8) + (mGP.telefonoPrefisso2.Length - 1) * &H100
                Catch ex As Exception
                    v(0) = 0
                End Try
            End If
            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(3034, 9, v)
            If vr.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 10.1.4 ***
    Public Function read_Label_Eventi(ByRef pb As ProgressBar, ByRef incr As Double, ByRef sval As Double) As Boolean
        Try
            Dim vw(), v(), i As Integer
            vw = New Integer(0) {}
            v = New Integer() {}
            Dim vr() As Byte = New Byte() {}

            ' Each of the 32 labels is selected by writing its index to register 3009 and waiting
            ' for bit 15 with the same three-poll limit as the event-action cells.
            For i = 0 To 31
                vw(0) = i
                vr = mModbus.Write_Multiple_Register(3009, 1, vw)
                Dim k As Integer = 1
                While True
                    System.Threading.Thread.Sleep(100)
                    v = mModbus.Read_Holding_Registers(3009, 1)
                    If v.Length = 1 Then
                        If (v(0) And &H8000) <> 0 Then
                            Exit While
                        End If
                    End If
                    k = k + 1
                    If k = 4 Then
                        Exit While
                    End If
                End While

                If k = 4 Then Return False
                ' The label text spans registers 3010 to 3033, up to 48 characters, and ends where
                ' the block at 3034 begins.
                v = mModbus.Read_Holding_Registers(3010, 24)
                If v.Length = 24 Then
                    mGP.label(i) = toStr(v)
                Else
                    Return False
                End If
                ' The progress total is advanced once per label, on the same terms as in
                ' read_Relazione_Eventi_Azione.
                If Not (pb Is Nothing) Then
                    sval = sval + incr
                    pb.Value = sval
                End If
            Next
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 10.1.4 ***
    Public Function write_Label_Eventi(ByRef pb As ProgressBar, ByRef incr As Double, ByRef sval As Double) As Boolean
        Try
            Dim vw(), v(), i As Integer
            vw = New Integer(0) {}
            v = New Integer() {}
            Dim vr() As Byte = New Byte() {}
            For i = 0 To 31
                vw(0) = i
                vr = mModbus.Write_Multiple_Register(3009, 1, vw)
                Dim k As Integer = 1
                While True
                    System.Threading.Thread.Sleep(100)
                    v = mModbus.Read_Holding_Registers(3009, 1)
                    If v.Length = 1 Then
                        If (v(0) And &H8000) <> 0 Then
                            Exit While
                        End If
                    End If
                    k = k + 1
                    If k = 4 Then
                        Exit While
                    End If
                End While

                If k = 4 Then Return False
                ' ReDim without Preserve gives a fresh, zeroed 24-register buffer for every label,
                ' so a shorter label never carries characters of the previous one; a label over 48
                ' characters throws in antiToStr and ends the transfer with False.
                ReDim vw(23)
                antiToStr(vw, mGP.label(i))
                vr = mModbus.Write_Multiple_Register(3010, 24, vw)
                If vr.Length = 0 Then
                    Return False
                End If
                If Not (pb Is Nothing) Then
                    sval = sval + incr
                    pb.Value = sval
                End If
            Next
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 10.1.5 ***
    Public Function read_DataOra(ByRef d As Date) As Boolean
        Try
            Dim v() As Integer
            ' Seven registers from 4000 hold year, month, day of week, day, hour, minute and
            ' second; New Date throws on any out-of-range value, which returns False and leaves d
            ' unchanged.
            v = mModbus.Read_Holding_Registers(4000, 7)
            If v.Length = 7 Then
                ' Register 4002, the day of the week, follows from the date and is not read.
                d = New Date(v(0), v(1), v(3), v(4), v(5), v(6))
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** 10.1.5 ***
    Public Function write_DataOra(ByRef d As DateTime) As Boolean
        Try
            Dim v() As Integer = New Integer() {}
            Dim vr() As Byte = New Byte() {}
            ReDim v(6)
            v(0) = d.Year
            v(1) = d.Month
            ' DayOfWeek counts from Sunday = 0 to Saturday = 6, and that number is what register
            ' 4002 receives.
            v(2) = d.DayOfWeek()
            v(3) = d.Day
            v(4) = d.Hour
            v(5) = d.Minute
            v(6) = d.Second
            ' All seven registers go out in one request, so date and time are set together.
            vr = mModbus.Write_Multiple_Register(4000, 7, v)
            If vr.Length = 0 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** STRING MANAGEMENT FUNCTIONS ***
    Private Function toStr(ByRef v() As Integer, Optional ByVal offset As Integer = 0) As String
        ' Each register carries two ASCII characters, low byte first; reading stops at the first
        ' register whose low byte is zero, after a register whose high byte is zero, or at the end
        ' of the array, so {&H4241, &H0043, 0} gives "ABC".
        Dim i, n As Integer
        Dim sth As String = ""
        n = v.Length
        For i = 0 To n - 1
            If v(offset + i) Mod &H100 = 0 Then
                Exit For
            ElseIf v(offset + i) \ &H100 = 0 Then
                sth = sth & Chr(v(offset + i) Mod &H100)
                Exit For
            Else
                sth = sth & Chr(v(offset + i) Mod &H100) & Chr(v(offset + i) \ &H100)
            End If
        Next
        Return sth
    End Function

    ''' <summary>
    ''' Inverse of toStr: character 2k goes into the low byte of register k and character 2k+1 into
    ''' its high byte, so "ABC" fills v(0) = &amp;H4241 and v(1) = &amp;H43. Only the registers the
    ''' text reaches are written, so the caller's zeroed array supplies the terminator, and text
    ''' longer than twice the remaining array length throws IndexOutOfRangeException.
    ''' </summary>
    Private Sub antiToStr(ByRef v() As Integer, ByVal s As String, Optional ByVal offset As Integer = 0)
        Dim sth As String = ""
        Dim n As Integer = s.Length
        Dim i, j As Integer
        j = 0
        For i = 0 To n - 1
            If i Mod 2 = 0 Then
                v(offset + j) = Asc(s.Chars(i))
            Else
                ' The odd character is added on top of the even one already stored, which is why
                ' each register's even character has to be placed first.
                v(offset + j) = Asc(s.Chars(i)) * &H100 + v(offset + j)
                j = j + 1
            End If
        Next
    End Sub
    '*** FINE STRING MANAGEMENT FUNCTIONS ***

    '** TEST **
    Public Function read_Test(ByRef dati As clsRTUtestGP) As Boolean
        Try
            Dim v() As Integer
            ' Fourteen registers from 2 cover AIN1 and AIN2, the status word at 4, the threshold
            ' word at 5, the values at 6 and 7 in tenths, and the four counters at 8 to 15, low
            ' word first.
            v = mModbus.Read_Holding_Registers(2, 14)
            If v.Length = 14 Then
                dati.ain1 = mGP.scaling1(v(0))
                dati.ain2 = mGP.scaling2(v(1))
                ' Register 4: bits 0 to 3 are the inputs, bits 6 and 7 the outputs, bits 8 to 11
                ' the soglia1 and bits 12 to 15 the soglia2 flags of counters 1 to 4; bits 4 and 5
                ' are not read.
                dati.input1 = (v(2) And 1) <> 0
                dati.input2 = (v(2) And 2) <> 0
                dati.input3 = (v(2) And 4) <> 0
                dati.input4 = (v(2) And 8) <> 0
                dati.output1 = (v(2) And &H40) <> 0
                dati.output2 = (v(2) And &H80) <> 0
                dati.tot1soglia1 = (v(2) And &H100) <> 0
                dati.tot2soglia1 = (v(2) And &H200) <> 0
                dati.tot3soglia1 = (v(2) And &H400) <> 0
                dati.tot4soglia1 = (v(2) And &H800) <> 0
                dati.tot1soglia2 = (v(2) And &H1000) <> 0
                dati.tot2soglia2 = (v(2) And &H2000) <> 0
                dati.tot3soglia2 = (v(2) And &H4000) <> 0
                dati.tot4soglia2 = (v(2) And &H8000) <> 0

                ' Register 5: bits 0 and 1 are the max flags of channels 1 and 2, bits 2 and 3
                ' their min flags.
                dati.ain1sogliaMax = (v(3) And 1) <> 0
                dati.ain2sogliaMax = (v(3) And 2) <> 0
                dati.ain1sogliaMin = (v(3) And 4) <> 0
                dati.ain2sogliaMin = (v(3) And 8) <> 0

                dati.vbat = v(4) / 10
                dati.temp = v(5) / 10
                dati.tot1 = CLng(v(6)) + CLng(v(7)) * &H10000
                dati.tot2 = CLng(v(8)) + CLng(v(9)) * &H10000
                dati.tot3 = CLng(v(10)) + CLng(v(11)) * &H10000
                dati.tot4 = CLng(v(12)) + CLng(v(13)) * &H10000

                ' Each further block is read only if the previous one succeeded, and True comes
                ' back only when all three reads match their length; fields already set in dati
                ' stay set after a later failure.
                v = mModbus.Read_Holding_Registers(100, 5)
                If v.Length = 5 Then
                    dati.codFornitore = v(0)
                    dati.versioneFw = v(1)
                    dati.buildFw = v(2)
                    dati.giorniFunzionamento = v(3)
                    dati.statoRTU = v(4)

                    v = mModbus.Read_Holding_Registers(20, 3)
                    If v.Length = 3 Then
                        dati.csqMed = v(0)
                        dati.csqMin = v(1)
                        dati.csqMax = v(2)
                        Return True
                    End If
                End If

            End If
            ' Reached when any of the three reads returned a wrong length.
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function


    '*** MEMORIA AUSILIARIA ***
    Public Function getFloat(ByRef v() As Integer, ByVal pos As Integer) As Single
        ' Registers pos and pos + 1 hold a 32-bit single with the high word first; the bytes are
        ' rearranged into the little-endian order BitConverter uses on little-endian machines, so
        ' &H3F80 and &H0000 give 1.0. The fifth byte of b is never filled, and -1 comes back when
        ' pos + 1 lies outside v or a register outside 0 to 65535 makes CByte overflow.
        Try
            Dim b(4) As Byte
            b(3) = CByte(v(pos + 0) \ &H100)
            b(2) = CByte(v(pos + 0) Mod &H100)
            b(1) = CByte(v(pos + 1) \ &H100)
            b(0) = CByte(v(pos + 1) Mod &H100)
            Dim f As Single = BitConverter.ToSingle(b, 0)
            Return f
        Catch ex As Exception
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Inverse of getFloat: the high 16 bits of value go into v(pos) and the low 16 bits into v(pos
    ''' + 1), so 1.0 gives &amp;H3F80 and 0; False comes back when pos + 1 lies outside v.
    ''' </summary>
    Public Function setFloat(ByRef v() As Integer, ByVal pos As Integer, ByVal value As Single) As Boolean
        Try
            Dim b() As Byte = BitConverter.GetBytes(value)
            v(pos + 0) = b(3) * &H100 + b(2)
            v(pos + 1) = b(1) * &H100 + b(0)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Registers 5000 to 5015 are read as raw Integers.
    ''' </summary>
    Public Function read_memoria_ausiliaria() As Boolean
        Try
            Dim v() As Integer
            v = mModbus.Read_Holding_Registers(5000, 16)
            If v.Length = 16 Then
                ' The returned array replaces mGP.memoria_aux by reference, without copying into
                ' the previous array.
                mGP.memoria_aux = v
                Return True

            Else
                Return False

            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sends mGP.memoria_aux as it stands to registers 5000 to 5015.
    ''' </summary>
    Public Function write_memoria_ausiliaria() As Boolean
        Try
            Dim v() As Byte
            v = mModbus.Write_Multiple_Register(5000, 16, mGP.memoria_aux)
            If v.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
    '*** FINE MEMORIA AUSILIARIA ***

    '*** GPRS SERVER ***
    Public Function read_GPRS_user() As Boolean
        Try
            Dim v() As Integer
            ' Registers 6000 to 6063 hold five text fields back to back: gprs_user 6000 to 6015
            ' and gprs_psw 6016 to 6031 (32 characters each), gprs_apn 6032 to 6051 (40),
            ' gprs_dns1 and gprs_dns2 six registers (12 characters) each.
            v = mModbus.Read_Holding_Registers(6000, 16)
            If v.Length = 16 Then
                mGP.gprs_user = toStr(v)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function write_GPRS_user() As Boolean
        Try
            ' The buffer is sized to the field, so its zeros terminate a shorter text, and a
            ' longer one throws in antiToStr before anything is sent; the other single-block text
            ' writes follow the same rule.
            Dim v() As Integer = New Integer(15) {}
            antiToStr(v, mGP.gprs_user)
            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(6000, 16, v)
            If vr.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function read_GPRS_psw() As Boolean
        Try
            Dim v() As Integer
            v = mModbus.Read_Holding_Registers(6016, 16)
            If v.Length = 16 Then
                mGP.gprs_psw = toStr(v)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function write_GPRS_psw() As Boolean
        Try
            Dim v() As Integer = New Integer(15) {}
            antiToStr(v, mGP.gprs_psw)
            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(6016, 16, v)
            If vr.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function


    Public Function read_GPRS_apn() As Boolean
        Try
            Dim v() As Integer
            v = mModbus.Read_Holding_Registers(6032, 20)
            If v.Length = 20 Then
                mGP.gprs_apn = toStr(v)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function write_GPRS_apn() As Boolean
        Try
            Dim v() As Integer = New Integer(19) {}
            antiToStr(v, mGP.gprs_apn)
            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(6032, 20, v)
            If vr.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function read_GPRS_dns1() As Boolean
        Try
            Dim v() As Integer
            v = mModbus.Read_Holding_Registers(6052, 6)
            If v.Length = 6 Then
                mGP.gprs_dns1 = toStr(v)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function write_GPRS_dns1() As Boolean
        Try
            Dim v() As Integer = New Integer(5) {}
            antiToStr(v, mGP.gprs_dns1)
            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(6052, 6, v)
            If vr.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function read_GPRS_dns2() As Boolean
        Try
            Dim v() As Integer
            v = mModbus.Read_Holding_Registers(6058, 6)
            If v.Length = 6 Then
                mGP.gprs_dns2 = toStr(v)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function write_GPRS_dns2() As Boolean
        Try
            Dim v() As Integer = New Integer(5) {}
            antiToStr(v, mGP.gprs_dns2)
            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(6058, 6, v)
            If vr.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    '*** SMTP SERVER ***
    Public Function read_SMTP_user() As Boolean
        Try
            Dim v() As Integer
            ' The SMTP texts start at 6100: smtp_user and smtp_psw take 64 registers (128
            ' characters) each, then smtp_server, smtp_sender, smtp_to and smtp_cc take 128
            ' registers each in two 64-register halves, and smtp_tcpPort ends the block at 6740 to
            ' 6742.
            v = mModbus.Read_Holding_Registers(6100, 64)
            If v.Length = 64 Then
                mGP.smtp_user = toStr(v)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function write_SMTP_user() As Boolean
        Try
            Dim v() As Integer = New Integer(63) {}
            antiToStr(v, mGP.smtp_user)
            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(6100, 64, v)
            If vr.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function read_SMTP_psw() As Boolean
        Try
            Dim v() As Integer
            v = mModbus.Read_Holding_Registers(6164, 64)
            If v.Length = 64 Then
                mGP.smtp_psw = toStr(v)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function write_SMTP_psw() As Boolean
        Try
            Dim v() As Integer = New Integer(63) {}
            antiToStr(v, mGP.smtp_psw)
            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(6164, 64, v)
            If vr.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function read_SMTP_server() As Boolean
        Try
            Dim v() As Integer
            ' A Modbus read request carries at most 125 registers, so this 128-register field is
            ' read as two halves and their texts joined.
            v = mModbus.Read_Holding_Registers(6228, 64)
            If v.Length = 64 Then
                mGP.smtp_server = toStr(v)
                v = mModbus.Read_Holding_Registers(6292, 64)
                If v.Length = 64 Then
                    mGP.smtp_server = mGP.smtp_server & toStr(v)
                    Return True
                End If
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function write_SMTP_server() As Boolean
        Try
            Dim v() As Integer = New Integer(63) {}
            Dim w() As Integer = New Integer(63) {}
            Dim i As Integer
            For i = 0 To 63
                v(i) = 0
                w(i) = 0
            Next
            ' Text over 128 characters is split at 128; otherwise w stays all zeros and the second
            ' half is cleared. Text over 256 characters throws while w is packed, before either
            ' write.
            If mGP.smtp_server.Length > 128 Then
                antiToStr(v, mGP.smtp_server.Substring(0, 128))
                antiToStr(w, mGP.smtp_server.Substring(128))
            Else
                antiToStr(v, mGP.smtp_server)
            End If
            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(6228, 64, v)
            ' The second half is written only after the first succeeded; if it then fails, the
            ' method returns False with the first half already on the unit.
            If vr.Length > 0 Then
                vr = mModbus.Write_Multiple_Register(6292, 64, w)
                If vr.Length > 0 Then
                    Return True
                End If
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function read_SMTP_sender() As Boolean
        Try
            Dim v() As Integer
            ' Registers 6356 to 6419 and 6420 to 6483, read and joined as in read_SMTP_server.
            v = mModbus.Read_Holding_Registers(6356, 64)
            If v.Length = 64 Then
                mGP.smtp_sender = toStr(v)
                v = mModbus.Read_Holding_Registers(6420, 64)
                If v.Length = 64 Then
                    mGP.smtp_sender = mGP.smtp_sender & toStr(v)
                    Return True
                End If
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function write_SMTP_sender() As Boolean
        Try
            Dim v() As Integer = New Integer(63) {}
            Dim w() As Integer = New Integer(63) {}
            Dim i As Integer
            For i = 0 To 63
                v(i) = 0
                w(i) = 0
            Next
            ' Split at 128 characters and written in two halves exactly as in write_SMTP_server.
            If mGP.smtp_sender.Length > 128 Then
                antiToStr(v, mGP.smtp_sender.Substring(0, 128))
                antiToStr(w, mGP.smtp_sender.Substring(128))
            Else
                antiToStr(v, mGP.smtp_sender)
            End If
            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(6356, 64, v)
            If vr.Length > 0 Then
                vr = mModbus.Write_Multiple_Register(6420, 64, w)
                If vr.Length > 0 Then
                    Return True
                End If
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function read_SMTP_to() As Boolean
        Try
            Dim v() As Integer
            ' Registers 6484 to 6611, read in two halves as in read_SMTP_server.
            v = mModbus.Read_Holding_Registers(6484, 64)
            If v.Length = 64 Then
                mGP.smtp_to = toStr(v)
                v = mModbus.Read_Holding_Registers(6548, 64)
                If v.Length = 64 Then
                    mGP.smtp_to = mGP.smtp_to & toStr(v)
                    Return True
                End If
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function write_SMTP_to() As Boolean
        Try
            Dim v() As Integer = New Integer(63) {}
            Dim w() As Integer = New Integer(63) {}
            Dim i As Integer
            For i = 0 To 63
                v(i) = 0
                w(i) = 0
            Next
            ' Same split and two-step write as write_SMTP_server, at 6484 and 6548.
            If mGP.smtp_to.Length > 128 Then
                antiToStr(v, mGP.smtp_to.Substring(0, 128))
                antiToStr(w, mGP.smtp_to.Substring(128))
            Else
                antiToStr(v, mGP.smtp_to)
            End If
            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(6484, 64, v)
            If vr.Length > 0 Then
                vr = mModbus.Write_Multiple_Register(6548, 64, w)
                If vr.Length > 0 Then
                    Return True
                End If
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function


    Public Function read_SMTP_cc() As Boolean
        Try
            Dim v() As Integer
            ' Registers 6612 to 6739, read in two halves as in read_SMTP_server.
            v = mModbus.Read_Holding_Registers(6612, 64)
            If v.Length = 64 Then
                mGP.smtp_cc = toStr(v)
                v = mModbus.Read_Holding_Registers(6676, 64)
                If v.Length = 64 Then
                    mGP.smtp_cc = mGP.smtp_cc & toStr(v)
                    Return True
                End If
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function write_SMTP_cc() As Boolean
        Try
            Dim v() As Integer = New Integer(63) {}
            Dim w() As Integer = New Integer(63) {}
            Dim i As Integer
            For i = 0 To 63
                v(i) = 0
                w(i) = 0
            Next
            ' Same split and two-step write as write_SMTP_server, at 6612 and 6676.
            If mGP.smtp_cc.Length > 128 Then
                antiToStr(v, mGP.smtp_cc.Substring(0, 128))
                antiToStr(w, mGP.smtp_cc.Substring(128))
            Else
                antiToStr(v, mGP.smtp_cc)
            End If
            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(6612, 64, v)
            If vr.Length > 0 Then
                vr = mModbus.Write_Multiple_Register(6676, 64, w)
                If vr.Length > 0 Then
                    Return True
                End If
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function


    Public Function read_SMTP_tcpPort() As Boolean
        Try
            Dim v() As Integer
            ' The port is stored as text of up to six ASCII characters in three registers, e.g.
            ' "25" becomes &H3532.
            v = mModbus.Read_Holding_Registers(6740, 3)
            If v.Length = 3 Then
                mGP.smtp_tcpPort = toStr(v)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function write_SMTP_tcpPort() As Boolean
        Try
            Dim v() As Integer = New Integer(2) {}
            antiToStr(v, mGP.smtp_tcpPort)
            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(6740, 3, v)
            If vr.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    ' *** FTP ***
    Public Function read_FTP_address() As Boolean
        Try
            Dim v() As Integer
            ' Same two-half layout as the long SMTP texts, at 7000 to 7063 and 7064 to 7127.
            v = mModbus.Read_Holding_Registers(7000, 64)
            If v.Length = 64 Then
                mGP.ftp_address = toStr(v)
                v = mModbus.Read_Holding_Registers(7064, 64)
                If v.Length = 64 Then
                    mGP.ftp_address = mGP.ftp_address & toStr(v)
                    Return True
                End If
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function write_FTP_address() As Boolean
        Try
            Dim v() As Integer = New Integer(63) {}
            Dim w() As Integer = New Integer(63) {}
            Dim i As Integer
            For i = 0 To 63
                v(i) = 0
                w(i) = 0
            Next
            ' Same split and two-step write as write_SMTP_server, at 7000 and 7064.
            If mGP.ftp_address.Length > 128 Then
                antiToStr(v, mGP.ftp_address.Substring(0, 128))
                antiToStr(w, mGP.ftp_address.Substring(128))
            Else
                antiToStr(v, mGP.ftp_address)
            End If
            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(7000, 64, v)
            If vr.Length > 0 Then
                vr = mModbus.Write_Multiple_Register(7064, 64, w)
                If vr.Length > 0 Then
                    Return True
                End If
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    ' *** CSV SEND MODE ***
    Public Function read_Send_Mode() As Boolean
        Try
            Dim v() As Integer
            ' Register 112 sits right after the threshold at 111 and is copied raw; register 113,
            ' used by read_Send_File_Delay, is copied the same way.
            v = mModbus.Read_Holding_Registers(112, 1)
            If v.Length = 1 Then
                mGP.send_mode = v(0)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function write_Send_Mode() As Boolean
        Try
            Dim v() As Integer = New Integer(0) {}
            v(0) = mGP.send_mode
            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(112, 1, v)
            If vr.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function read_POP3_address() As Boolean
        Try
            Dim v() As Integer
            ' The POP3 fields share the 6800 area: pop3_user 6800 to 6815, pop3_psw 6816 to 6831,
            ' pop3_server 6864 to 6991 in two halves, pop3_tcpPort 6992 to 6994 and the pop3_del
            ' flag at 6995.
            v = mModbus.Read_Holding_Registers(6864, 64)
            If v.Length = 64 Then
                mGP.pop3_server = toStr(v)
                v = mModbus.Read_Holding_Registers(6928, 64)
                If v.Length = 64 Then
                    mGP.pop3_server = mGP.pop3_server & toStr(v)
                    Return True
                End If
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function write_POP3_address() As Boolean
        Try
            Dim v() As Integer = New Integer(63) {}
            Dim w() As Integer = New Integer(63) {}
            Dim i As Integer
            For i = 0 To 63
                v(i) = 0
                w(i) = 0
            Next
            ' Same split and two-step write as write_SMTP_server, at 6864 and 6928.
            If mGP.pop3_server.Length > 128 Then
                antiToStr(v, mGP.pop3_server.Substring(0, 128))
                antiToStr(w, mGP.pop3_server.Substring(128))
            Else
                antiToStr(v, mGP.pop3_server)
            End If
            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(6864, 64, v)
            If vr.Length > 0 Then
                vr = mModbus.Write_Multiple_Register(6928, 64, w)
                If vr.Length > 0 Then
                    Return True
                End If
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function


    Public Function read_POP3_user() As Boolean
        Try
            Dim v() As Integer
            v = mModbus.Read_Holding_Registers(6800, 16)
            If v.Length = 16 Then
                mGP.pop3_user = toStr(v)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function write_POP3_user() As Boolean
        Try
            Dim v() As Integer = New Integer(15) {}
            antiToStr(v, mGP.pop3_user)
            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(6800, 16, v)
            If vr.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function read_POP3_psw() As Boolean
        Try
            Dim v() As Integer
            v = mModbus.Read_Holding_Registers(6816, 16)
            If v.Length = 16 Then
                mGP.pop3_psw = toStr(v)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function write_POP3_psw() As Boolean
        Try
            Dim v() As Integer = New Integer(15) {}
            antiToStr(v, mGP.pop3_psw)
            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(6816, 16, v)
            If vr.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function read_POP3_tcpPort() As Boolean
        Try
            Dim v() As Integer
            v = mModbus.Read_Holding_Registers(6992, 3)
            If v.Length = 3 Then
                mGP.pop3_tcpPort = toStr(v)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function write_POP3_tcpPort() As Boolean
        Try
            Dim v() As Integer = New Integer(2) {}
            antiToStr(v, mGP.pop3_tcpPort)
            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(6992, 3, v)
            If vr.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function read_POP3_del() As Boolean
        Try
            Dim v() As Integer
            v = mModbus.Read_Holding_Registers(6995, 1)
            If v.Length = 1 Then
                Dim s As String
                s = toStr(v)
                ' The flag is one ASCII digit in the low byte: "0" (&H0030) reads as False and
                ' anything else, an empty register included, as True; write_POP3_del sends &H31 or
                ' &H30.
                If s = "0" Then
                    mGP.pop3_del = False
                Else
                    mGP.pop3_del = True
                End If
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function write_POP3_del() As Boolean
        Try
            Dim v() As Integer = New Integer(0) {}
            If mGP.pop3_del Then
                antiToStr(v, "1")
            Else
                antiToStr(v, "0")
            End If
            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(6995, 1, v)
            If vr.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function read_Send_File_Delay() As Boolean
        Try
            Dim v() As Integer
            v = mModbus.Read_Holding_Registers(113, 1)
            If v.Length = 1 Then
                mGP.file_send_delay = v(0)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function write_Send_File_Delay() As Boolean
        Try
            Dim v() As Integer = New Integer(0) {}
            v(0) = mGP.file_send_delay
            Dim vr() As Byte
            vr = mModbus.Write_Multiple_Register(113, 1, v)
            If vr.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function


    '*** timer coding functions -- safe ***
    Private Function decodeTmr(ByRef v As Integer) As Integer
        ' Maps the flag bits of a timer word to a mode: bits 15 and 6 set with bit 7 clear pick
        ' the daily group, modes 1 to 4 by the first set bit among 0, 1 and 2 (4 if none), so
        ' &H8041 gives 1. Bits 14 and 7 set with bit 15 clear pick the weekly group, modes 5 to 8
        ' by bits 8, 9 and 10. All flags clear, or any other mix, leaves the function's default 0.
        Dim ev, es, ed, ee As Integer
        ev = (v And 32768) \ 32768
        ed = (v And 16384) \ 16384
        es = (v And 128) \ 128
        ee = (v And 64) \ 64
        If ev = 0 And es = 0 And ed = 0 And ee = 0 Then
            ' tmr disabilitato
            decodeTmr = 0
        ElseIf ev = 1 And es = 0 And ee = 1 Then
            ' giornaliero
            If v And 1 Then
                ' v And 1 is used as a Boolean, true for any nonzero result; the tests below work
                ' the same way.
                decodeTmr = 1
            ElseIf v And 2 Then
                decodeTmr = 2
            ElseIf v And 4 Then
                decodeTmr = 3
            Else
                decodeTmr = 4
            End If
        ElseIf es = 1 And ev = 0 And ed = 1 Then
            ' settimanale
            If v And 256 Then
                decodeTmr = 5
            ElseIf v And 512 Then
                decodeTmr = 6
            ElseIf v And 1024 Then
                decodeTmr = 7
            Else
                decodeTmr = 8
            End If
        Else
        End If
    End Function

    ''' <summary>
    ''' ORs the group flags into a timer word: modes 1 to 4 add &amp;H8040 (bits 15 and 6) and modes
    ''' 5 to 8 add &amp;H4080 (bits 14 and 7), every mode of a group adding the same bits; 0 and any
    ''' value outside 1 to 8 leave v unchanged. v is ByRef, so the caller's array element itself
    ''' changes.
    ''' </summary>
    Private Sub encodeTmr(ByRef v As Integer, ByRef mode As Integer)
        If mode = 0 Then
            Exit Sub
        ElseIf mode = 1 Then
            v = v Or &H8040
        ElseIf mode = 2 Then
            v = v Or &H8040
        ElseIf mode = 3 Then
            v = v Or &H8040
        ElseIf mode = 4 Then
            v = v Or &H8040
        ElseIf mode = 5 Then
            v = v Or &H4080
        ElseIf mode = 6 Then
            v = v Or &H4080
        ElseIf mode = 7 Then
            v = v Or &H4080
        ElseIf mode = 8 Then
            v = v Or &H4080
        End If
    End Sub

End Class
