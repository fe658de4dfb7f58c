' Keeps a remote unit's configuration registers and its station record, and moves both between
' memory and INI-style files. clsRTUcfgGP holds the configuration as public fields and reads or
' writes them all through clsINI_GP_RTU_CFG. It also converts raw 16-bit analog register values to
' engineering values and back, maps stored Modbus indexes to baud and parity values, and splits
' the FTP address into its parts. clsRTUds holds the station data. Its load reads the station keys
' and, for a GeneralPurpose station, builds a clsRTUcfgGP from the same file and attaches it to a
' clsURTU. It sorts stations by that configuration's oraAcc and sets or reads the unit clock
' through clsModbusGP over a supplied clsModbus link.
Imports Controlli

Public Class clsRTUcfgGP

    'dichiarazione variabili pubbliche per registri di configurazione
    Public oraAcc As Date
    Public durataAcc As Integer
    Public freqAcc As Integer
    Public freqInvio As Integer
    Public pin As String
    Public pinEn As Boolean
    Public cs As String
    Public csPrefisso As String
    Public csEn As Boolean
    Public telefono As String
    Public telefonoPrefisso As String
    Public telefono2 As String
    Public telefono2on As Boolean
    Public telefonoPrefisso2 As String

    Public codRTU As String
    Public codLoc As String
    Public sogliaBat As Double
    ''' <summary>
    ''' baudModbus and parityModbus hold positions in the bauds and paritys tables, not the baud
    ''' rate or parity itself; getModbusBaud and getModbusParity do the lookup.
    ''' </summary>
    Public addrModbus As Integer
    Public baudModbus As Integer
    Public parityModbus As Integer
    Public GSMen As Boolean
    Public tipoBat As Boolean

    Public CIApreAccensione As Integer
    Public CIApreAccensioneControlla1 As Boolean
    Public CIApreAccensioneStato1 As Boolean
    Public CIApreAccensioneControlla2 As Boolean
    Public CIApreAccensioneStato2 As Boolean
    Public CIAfreqCamp As Integer
    Public CIAfreqSave As Integer
    ''' <summary>
    ''' The codes 1 to 5 here and in CIAch2fs pick the formula in scaling and antiScaling; any other
    ''' code makes both sides of the conversion give 0.
    ''' </summary>
    Public CIAch1fs As Integer
    Public CIAch2fs As Integer
    Public CIAch1smax As Double
    Public CIAch1smin As Double
    Public CIAch2smax As Double
    Public CIAch2smin As Double
    Public CIAtempoIsteresiSoglie As Integer
    Public CIDtempoIsteresiCommutazioneOnOff As Integer
    Public CODdurataImpulso As Integer

    ''' <summary>
    ''' The totalizer thresholds are Long, unlike the Integer and Double fields around them, so the
    ''' matching load and save accessors must carry Long values.
    ''' </summary>
    Public TOT1soglia1 As Long
    Public TOT1soglia2 As Long
    Public TOT2soglia1 As Long
    Public TOT2soglia2 As Long
    Public TOT3soglia1 As Long
    Public TOT3soglia2 As Long
    Public TOT4soglia1 As Long
    Public TOT4soglia2 As Long

    Public INT_AIN1_En As Boolean
    Public INT_AIN2_En As Boolean
    Public INTSogliaAIN1 As Double
    Public INTSogliaAIN2 As Double

    Public TMRsecondi As Integer
    Public TMR1 As Date
    Public TMR1mode As Integer
    Public TMR2 As Date
    Public TMR2mode As Integer

    'gestione generica aree di memoria contenuti utente e diagnosi (indice registro modbus iniziale, 
    'spazio su memoria dati, sezione su memoria dati)
    Public label(31) As String
    Public fsm(3, 31) As Integer
    Public fsmEventi(3, 31) As Boolean
    Public send_SMS_Evento(31) As Boolean
    Public record_Evento(31) As Boolean
    Public memoria_aux(16) As Integer

    Public gprs_apn As String
    Public gprs_user As String
    Public gprs_psw As String
    Public gprs_dns1 As String
    Public gprs_dns2 As String

    Public smtp_server As String
    Public smtp_user As String
    Public smtp_psw As String
    Public smtp_sender As String
    Public smtp_to As String
    Public smtp_cc As String
    ''' <summary>
    ''' Ports are stored as String here and in pop3_tcpPort, as they are written to and read from
    ''' the file.
    ''' </summary>
    Public smtp_tcpPort As String
    ''' <summary>
    ''' estraiDatiPercorsoFTP splits this text into server, port, user, password and path, so it
    ''' must follow the layout that method expects.
    ''' </summary>
    Public ftp_address As String

    Public pop3_server As String
    Public pop3_user As String
    Public pop3_psw As String
    Public pop3_tcpPort As String
    Public pop3_del As Boolean

    Public send_mode As Integer
    Public file_send_delay As Integer

#Region "conversioni"

    ''' <summary>
    ''' Indexed by baudModbus, and the order is not ascending: index 0 is 4800, 5 is 115200, 6 is
    ''' 1200 and 7 is 2400. An index outside 0 to 7 throws IndexOutOfRangeException in
    ''' getModbusBaud.
    ''' </summary>
    Private bauds() As Integer = {4800, 9600, 19200, 38400, 57600, 115200, 1200, 2400}
    ''' <summary>
    ''' Indexed by parityModbus: 0 is None, 1 is Even, 2 is Odd.
    ''' </summary>
    Private paritys() As System.IO.Ports.Parity = {IO.Ports.Parity.None, IO.Ports.Parity.Even, IO.Ports.Parity.Odd}
#End Region

    ''' <summary>
    ''' Fields are assigned one by one as they are read. If any read throws, the error is shown in a
    ''' message box and the function returns False, but the fields already assigned keep their new
    ''' values, so the object can be left partly loaded.
    ''' </summary>
    Public Function load(ByVal filename As String) As Boolean
        Try
            Dim inifile As New clsINI_GP_RTU_CFG
            ' The reader is given the file name first, and every accessor below is then called on
            ' that same reader.
            inifile.loadCultura(filename)

            codRTU = inifile.load_Generale_codRTU
            codLoc = inifile.load_Generale_codLocalita
            GSMen = inifile.load_Generale_GSM_Sempre_Attivo
            sogliaBat = inifile.load_Generale_Soglia_Batteria_Scarica
            tipoBat = inifile.load_Generale_Tipo_Batteria

            baudModbus = inifile.load_Modbus_baud
            addrModbus = inifile.load_Modbus_indirizzo
            parityModbus = inifile.load_Modbus_parita

            cs = inifile.load_Modem_CentroServizi
            csEn = inifile.load_Modem_CentroServizi_Attivo
            csPrefisso = inifile.load_Modem_CentroServizi_Prefisso
            durataAcc = inifile.load_Modem_DurataAccensione
            freqAcc = inifile.load_Modem_FrequenzaAccensione
            freqInvio = inifile.load_Modem_FrequenzaInvio
            oraAcc = inifile.load_Modem_OraAccensione
            pin = inifile.load_Modem_PIN
            pinEn = inifile.load_Modem_PIN_Attivo
            telefono = inifile.load_Modem_Telefono1
            telefonoPrefisso = inifile.load_Modem_Telefono1_Prefisso
            telefono2 = inifile.load_Modem_Telefono2
            telefono2on = inifile.load_Modem_Telefono2_Attivo
            telefonoPrefisso2 = inifile.load_Modem_Telefono2_Prefisso

            CIAch1fs = inifile.load_Ingressi_Analogici_Fondo_Scala_Ingresso1
            CIAch2fs = inifile.load_Ingressi_Analogici_Fondo_Scala_Ingresso2
            CIAfreqCamp = inifile.load_Ingressi_Analogici_Frequenza_Campionamento
            CIAfreqSave = inifile.load_Ingressi_Analogici_Frequenza_Salvataggio
            CIApreAccensioneControlla1 = inifile.load_Ingressi_Analogici_Preaccensione_Uscita1_Attiva
            CIApreAccensioneStato1 = inifile.load_Ingressi_Analogici_Preaccensione_Uscita1_Stato
            CIApreAccensioneControlla2 = inifile.load_Ingressi_Analogici_Preaccensione_Uscita2_Attiva
            CIApreAccensioneStato2 = inifile.load_Ingressi_Analogici_Preaccensione_Uscita2_Stato
            CIAch1smax = inifile.load_Ingressi_Analogici_Soglia_Massima_Ingresso1
            CIAch2smax = inifile.load_Ingressi_Analogici_Soglia_Massima_Ingresso2
            CIAch1smin = inifile.load_Ingressi_Analogici_Soglia_Minima_Ingresso1
            CIAch2smin = inifile.load_Ingressi_Analogici_Soglia_Minima_Ingresso2
            CIAtempoIsteresiSoglie = inifile.load_Ingressi_Analogici_Tempo_Isteresi_Soglie
            CIApreAccensione = inifile.load_Ingressi_Analogici_Tempo_Preaccensione
            CIDtempoIsteresiCommutazioneOnOff = inifile.load_Ingressi_Digitali_Tempo_Isteresi_Commutazione_OnOff
            CODdurataImpulso = inifile.load_Uscite_Digitali_Durata_Impulso

            INT_AIN1_En = inifile.load_Integratori_Ingresso1_Attivo
            INT_AIN2_En = inifile.load_Integratori_Ingresso2_Attivo
            INTSogliaAIN1 = inifile.load_Integratori_Soglia_Ingresso1
            INTSogliaAIN2 = inifile.load_Integratori_Soglia_Ingresso2

            TOT1soglia1 = inifile.load_Totalizzatori_Soglia1_T1
            TOT2soglia1 = inifile.load_Totalizzatori_Soglia1_T2
            TOT3soglia1 = inifile.load_Totalizzatori_Soglia1_T3
            TOT4soglia1 = inifile.load_Totalizzatori_Soglia1_T4
            TOT1soglia2 = inifile.load_Totalizzatori_Soglia2_T1
            TOT2soglia2 = inifile.load_Totalizzatori_Soglia2_T2
            TOT3soglia2 = inifile.load_Totalizzatori_Soglia2_T3
            TOT4soglia2 = inifile.load_Totalizzatori_Soglia2_T4

            TMRsecondi = inifile.load_Timers_Timer_Secondi
            TMR1 = inifile.load_Timers_Timer1_Ora
            TMR1mode = inifile.load_Timers_Timer1_Modalita
            TMR2 = inifile.load_Timers_Timer2_Ora
            TMR2mode = inifile.load_Timers_Timer2_Modalita

            gprs_apn = inifile.load_GPRS_apn
            gprs_user = inifile.load_GPRS_user
            gprs_psw = inifile.load_GPRS_psw
            gprs_dns1 = inifile.load_GPRS_dns1
            gprs_dns2 = inifile.load_GPRS_dns2

            smtp_server = inifile.load_SMTP_server
            smtp_user = inifile.load_SMTP_user
            smtp_psw = inifile.load_SMTP_psw
            smtp_sender = inifile.load_SMTP_sender
            smtp_to = inifile.load_SMTP_to
            smtp_cc = inifile.load_SMTP_cc
            smtp_tcpPort = inifile.load_SMTP_tcpPort
            ftp_address = inifile.load_FTP_address

            pop3_server = inifile.load_POP3_address
            pop3_user = inifile.load_POP3_user
            pop3_psw = inifile.load_POP3_psw
            pop3_tcpPort = inifile.load_POP3_tcpPort
            pop3_del = inifile.load_POP3_del

            send_mode = inifile.load_Send_Mode
            file_send_delay = inifile.load_Send_File_Delay

            Dim i As Integer

            ' 32 events, one per index 0 to 31, matching the bounds of label, send_SMS_Evento and
            ' record_Evento.
            For i = 0 To 31
                label(i) = inifile.load_Label_Evento(i)
            Next
            For i = 0 To 31
                send_SMS_Evento(i) = inifile.load_Invio_SMS_Evento(i)
            Next
            For i = 0 To 31
                record_Evento(i) = inifile.load_Record_Evento(i)
            Next
            Dim j As Integer
            ' For each of the 4 rows j, all 32 event columns are read, filling fsm(j, i) and then
            ' fsmEventi(j, i) in the same shape.
            For j = 0 To 3
                For i = 0 To 31
                    fsm(j, i) = inifile.load_Azione(j, i)
                Next
            Next
            For j = 0 To 3
                For i = 0 To 31
                    fsmEventi(j, i) = inifile.load_Stato_Evento_Attivo(j, i)
                Next
            Next

            ' Assigning the function name sets the return value; it is only reached when every
            ' read above succeeded.
            load = True
        Catch ex As Exception
            MsgBox(ex.ToString, , "clsRTUcfgGP load")
            load = False
        End Try
    End Function
    ''' <summary>
    ''' Writes every field that load reads, in the same grouping, so a save followed by a load
    ''' restores the same values. A failure shows a message box and returns False, possibly after
    ''' some keys were already written.
    ''' </summary>
    Public Function save(ByVal filename As String, ByVal cult As String) As Boolean
        Try
            Dim inifile As New clsINI_GP_RTU_CFG
            ' Along with cult, the writer receives the CurrencyDecimalSeparator of the running
            ' thread's culture, which is the separator the current culture uses in numbers.
            inifile.saveCultura(filename, cult, System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.CurrencyDecimalSeparator)
            '''''''''''''''''''''''''''''''''''''''''''''
            '   CONFIGURAZIONE COMPLETA DA ZERO SENZA ALCUN USCITOPERANDO
            '''''''''''''''''''''''''''''''''''''''''''''
            ' GENERALE

            inifile.save_Generale_codRTU(codRTU)
            inifile.save_Generale_codLocalita(codLoc)
            inifile.save_Generale_GSM_Sempre_Attivo(GSMen)
            inifile.save_Generale_Soglia_Batteria_Scarica(sogliaBat)
            inifile.save_Generale_Tipo_Batteria(tipoBat)

            inifile.save_Modbus_baud(baudModbus)
            inifile.save_Modbus_indirizzo(addrModbus)
            inifile.save_Modbus_parita(parityModbus)

            inifile.save_Modem_CentroServizi(cs)
            inifile.save_Modem_CentroServizi_Attivo(csEn)
            inifile.save_Modem_CentroServizi_Prefisso(csPrefisso)
            inifile.save_Modem_DurataAccensione(durataAcc)
            inifile.save_Modem_FrequenzaAccensione(freqAcc)
            inifile.save_Modem_FrequenzaInvio(freqInvio)
            inifile.save_Modem_OraAccensione(oraAcc)
            inifile.save_Modem_PIN(pin)
            inifile.save_Modem_PIN_Attivo(pinEn)
            inifile.save_Modem_Telefono1(telefono)
            inifile.save_Modem_Telefono1_Prefisso(telefonoPrefisso)
            inifile.save_Modem_Telefono2(telefono2)
            inifile.save_Modem_Telefono2_Attivo(telefono2on)
            inifile.save_Modem_Telefono2_Prefisso(telefonoPrefisso2)

            inifile.save_Ingressi_Analogici_Fondo_Scala_Ingresso1(CIAch1fs)
            inifile.save_Ingressi_Analogici_Fondo_Scala_Ingresso2(CIAch2fs)
            inifile.save_Ingressi_Analogici_Frequenza_Campionamento(CIAfreqCamp)
            inifile.save_Ingressi_Analogici_Frequenza_Salvataggio(CIAfreqSave)
            inifile.save_Ingressi_Analogici_Preaccensione_Uscita1_Attiva(CIApreAccensioneControlla1)
            inifile.save_Ingressi_Analogici_Preaccensione_Uscita1_Stato(CIApreAccensioneStato1)
            inifile.save_Ingressi_Analogici_Preaccensione_Uscita2_Attiva(CIApreAccensioneControlla2)
            inifile.save_Ingressi_Analogici_Preaccensione_Uscita2_Stato(CIApreAccensioneStato2)
            inifile.save_Ingressi_Analogici_Soglia_Massima_Ingresso1(CIAch1smax)
            inifile.save_Ingressi_Analogici_Soglia_Massima_Ingresso2(CIAch2smax)
            inifile.save_Ingressi_Analogici_Soglia_Minima_Ingresso1(CIAch1smin)
            inifile.save_Ingressi_Analogici_Soglia_Minima_Ingresso2(CIAch2smin)
            inifile.save_Ingressi_Analogici_Tempo_Isteresi_Soglie(CIAtempoIsteresiSoglie)
            inifile.save_Ingressi_Analogici_Tempo_Preaccensione(CIApreAccensione)
            inifile.save_Ingressi_Digitali_Tempo_Isteresi_Commutazione_OnOff(CIDtempoIsteresiCommutazioneOnOff)
            inifile.save_Uscite_Digitali_Durata_Impulso(CODdurataImpulso)

            inifile.save_Integratori_Ingresso1_Attivo(INT_AIN1_En)
            inifile.save_Integratori_Ingresso2_Attivo(INT_AIN2_En)
            inifile.save_Integratori_Soglia_Ingresso1(INTSogliaAIN1)
            inifile.save_Integratori_Soglia_Ingresso2(INTSogliaAIN2)

            inifile.save_Totalizzatori_Soglia1_T1(TOT1soglia1)
            inifile.save_Totalizzatori_Soglia1_T2(TOT2soglia1)
            inifile.save_Totalizzatori_Soglia1_T3(TOT3soglia1)
            inifile.save_Totalizzatori_Soglia1_T4(TOT4soglia1)
            inifile.save_Totalizzatori_Soglia2_T1(TOT1soglia2)
            inifile.save_Totalizzatori_Soglia2_T2(TOT2soglia2)
            inifile.save_Totalizzatori_Soglia2_T3(TOT3soglia2)
            inifile.save_Totalizzatori_Soglia2_T4(TOT4soglia2)

            inifile.save_Timers_Timer_Secondi(TMRsecondi)
            inifile.save_Timers_Timer1_Ora(TMR1)
            inifile.save_Timers_Timer1_Modalita(TMR1mode)
            inifile.save_Timers_Timer2_Ora(TMR2)
            inifile.save_Timers_Timer2_Modalita(TMR2mode)

            inifile.save_GPRS_apn(gprs_apn)
            inifile.save_GPRS_user(gprs_user)
            inifile.save_GPRS_psw(gprs_psw)
            inifile.save_GPRS_dns1(gprs_dns1)
            inifile.save_GPRS_dns2(gprs_dns2)


            inifile.save_SMTP_server(smtp_server)
            inifile.save_SMTP_user(smtp_user)
            inifile.save_SMTP_psw(smtp_psw)
            inifile.save_SMTP_sender(smtp_sender)
            inifile.save_SMTP_to(smtp_to)
            inifile.save_SMTP_cc(smtp_cc)
            inifile.save_SMTP_tcpPort(smtp_tcpPort)
            inifile.save_FTP_address(ftp_address)

            inifile.save_POP3_address(pop3_server)
            inifile.save_POP3_user(pop3_user)
            inifile.save_POP3_psw(pop3_psw)
            inifile.save_POP3_tcpPort(pop3_tcpPort)
            inifile.save_POP3_del(pop3_del)


            inifile.save_Send_Mode(send_mode)
            inifile.save_Send_File_Delay(file_send_delay)

            Dim i, j As Integer


            For i = 0 To 31
                inifile.save_Label_Evento(i, label(i))
            Next
            For i = 0 To 31
                inifile.save_Invio_SMS_Evento(i, send_SMS_Evento(i))
            Next
            For i = 0 To 31
                inifile.save_Record_Evento(i, record_Evento(i))
            Next
            ' Same j-then-i order and bounds as the reading loops in load: 4 rows of 32 for both
            ' actions and event states.
            For j = 0 To 3
                For i = 0 To 31
                    inifile.save_Azione(j, i, fsm(j, i))
                Next
            Next
            For j = 0 To 3
                For i = 0 To 31
                    inifile.save_Stato_Evento_Attivo(j, i, fsmEventi(j, i))
                Next
            Next

            save = True
        Catch ex As Exception
            MsgBox(ex.ToString, , "clsRTUcfgGP save")
            save = False
        End Try
    End Function
    ''' <summary>
    ''' The register is read as a signed 16-bit value. If bit 15 is set, 65536 is subtracted, so
    ''' 65535 becomes -1 and 55536 becomes -10000. The channel code then scales 10000 counts to full
    ''' scale: code 1 gives 50, codes 2 and 4 give 20, code 3 gives 2. Code 5 maps 0 to 10000 counts
    ''' onto 4 to 20, so 5000 counts give 16*0.5+4 = 12.
    ''' </summary>
    Public Function scaling1(ByVal reg As Integer) As Double
        If reg And 2 ^ 15 Then
            reg = reg - 2 ^ 16
        End If
        If CIAch1fs = 1 Then
            Return 50 * reg / 10000

        ElseIf CIAch1fs = 2 Then
            Return 20 * reg / 10000

        ElseIf CIAch1fs = 3 Then
            Return 2 * reg / 10000

        ElseIf CIAch1fs = 4 Then
            Return 20 * reg / 10000

        ElseIf CIAch1fs = 5 Then
            Return 16 * reg / 10000 + 4

        End If
        Return 0
    End Function
    ''' <summary>
    ''' Same conversion as scaling1 but driven by CIAch2fs; the two must be kept identical when
    ''' either formula changes.
    ''' </summary>
    Public Function scaling2(ByVal reg As Integer) As Double
        If reg And 2 ^ 15 Then
            reg = reg - 2 ^ 16
        End If

        If CIAch2fs = 1 Then
            Return 50 * reg / 10000

        ElseIf CIAch2fs = 2 Then
            Return 20 * reg / 10000

        ElseIf CIAch2fs = 3 Then
            Return 2 * reg / 10000

        ElseIf CIAch2fs = 4 Then
            Return 20 * reg / 10000

        ElseIf CIAch2fs = 5 Then
            Return 16 * reg / 10000 + 4

        End If
        Return 0
    End Function
    ''' <summary>
    ''' Inverse of scaling1 for channel 1. For code 5, v = 12 gives (12-4)/16*10000 = 5000.
    ''' Assigning the Double to an Integer rounds to the nearest whole number, with ties going to
    ''' the even one. A v large enough to exceed the Integer range throws OverflowException.
    ''' </summary>
    Public Function antiScaling1(ByVal v As Double) As Integer
        Dim ret As Integer
        If CIAch1fs = 1 Then
            ret = v / 50 * 10000
        ElseIf CIAch1fs = 2 Then
            ret = v / 20 * 10000
        ElseIf CIAch1fs = 3 Then
            ret = v / 2 * 10000
        ElseIf CIAch1fs = 4 Then
            ret = v / 20 * 10000
        ElseIf CIAch1fs = 5 Then
            ret = (v - 4) / 16 * 10000
        Else
            ret = 0
        End If
        ' Negative counts are re-encoded as the unsigned 16-bit register value, undoing the bit-15
        ' step in scaling1. With code 5, v = 2 gives -1250, stored as 65536-1250 = 64286, which
        ' scaling1 turns back into 16*-1250/10000+4 = 2.
        If ret < 0 Then
            ret = 2 ^ 16 + ret
        End If
        Return ret
    End Function
    ''' <summary>
    ''' Inverse of scaling2, using the same formulas and negative re-encoding as antiScaling1 but
    ''' reading CIAch2fs.
    ''' </summary>
    Public Function antiScaling2(ByVal v As Double) As Integer
        Dim ret As Integer
        If CIAch2fs = 1 Then
            ret = v / 50 * 10000
        ElseIf CIAch2fs = 2 Then
            ret = v / 20 * 10000
        ElseIf CIAch2fs = 3 Then
            ret = v / 2 * 10000
        ElseIf CIAch2fs = 4 Then
            ret = v / 20 * 10000
        ElseIf CIAch2fs = 5 Then
            ret = (v - 4) / 16 * 10000
        Else
            ret = 0
        End If
        If ret < 0 Then
            ret = 2 ^ 16 + ret
        End If
        Return ret
    End Function
    ''' <summary>
    ''' Turns the stored index into the real rate, for example index 1 gives 9600 and index 6 gives
    ''' 1200.
    ''' </summary>
    Public Function getModbusBaud() As Integer
        Return bauds(baudModbus)
    End Function
    ''' <summary>
    ''' The Parity enum value is returned as its Integer value, which differs from the stored index:
    ''' index 1 (Even) returns 2 and index 2 (Odd) returns 1, since System.IO.Ports.Parity defines
    ''' None = 0, Odd = 1, Even = 2.
    ''' </summary>
    Public Function getModbusParity() As Integer
        Return paritys(parityModbus)
    End Function
    Public Function getModbusAddress() As Integer
        Return addrModbus
    End Function
    ''' <summary>
    ''' The first 9 characters of ftp_address are skipped. The rest must read
    ''' user:password@server:port/path. User ends at the first ':', password at the next '@', server
    ''' at the next ':', and port at the next '/'. Path keeps its leading '/', so
    ''' "u:p@host:21/dir/f" gives user "u", password "p", server "host", port "21" and path
    ''' "/dir/f". A missing separator makes IndexOf return -1 and Substring throw
    ''' ArgumentOutOfRangeException. There is no handler here, so the exception reaches the caller.
    ''' </summary>
    Public Sub estraiDatiPercorsoFTP(ByRef srv As String, ByRef tcpPort As String, ByRef user As String, ByRef psw As String, ByRef path As String)
        Dim s As String = ftp_address.Substring(9)
        Dim pos As Integer
        pos = s.IndexOf(":")
        user = s.Substring(0, pos)
        s = s.Substring(pos + 1)

        pos = s.IndexOf("@")
        psw = s.Substring(0, pos)
        s = s.Substring(pos + 1)

        pos = s.IndexOf(":")
        srv = s.Substring(0, pos)
        s = s.Substring(pos + 1)

        pos = s.IndexOf("/")
        tcpPort = s.Substring(0, pos)
        path = s.Substring(pos)
    End Sub

End Class

''' <summary>
''' Describes one station and, as an IComparer, orders stations by the configured oraAcc of each.
''' </summary>
Public Class clsRTUds
    Implements IComparer


    ''' <summary>
    ''' Only GeneralPurpose is acted on by load, syncData, getData and setData; for any other type
    ''' those methods build no configuration or return False.
    ''' </summary>
    Public Enum TipoStazione
        GeneralPurpose = 0
        ProtezioneCatodica = 1
    End Enum
    Public tipo As TipoStazione
    Public nome As String
    Public descrizione As String
    Public abilitatoDownload As Boolean
    Public numTelefono As String
    Public numTelefonoPrefisso As String
    Public syncDataOra As Boolean
    ''' <summary>
    ''' Starts as an empty array rather than Nothing, so addFile and files.Length work before any
    ''' load.
    ''' </summary>
    Public files() As clsDSfile = {}

    ''' <summary>
    ''' Replaced only when load succeeds; after a failed load it keeps its earlier value.
    ''' </summary>
    Public cfg As clsURTU
    ''' <summary>
    ''' Both branches cast mCfg to clsRTUcfgGP, whatever the station type. A station whose mCfg is
    ''' another type throws InvalidCastException, and a station with no cfg throws
    ''' NullReferenceException. Equal oraAcc values compare as 0, so those stations keep no defined
    ''' order between them.
    ''' </summary>
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim crt As clsRTUds = CType(x, clsRTUds)
        Dim crt2 As clsRTUds = CType(y, clsRTUds)
        Dim crtg As clsRTUcfgGP
        Dim t1, t2 As Long
        If crt.tipo = TipoStazione.GeneralPurpose Then
            crtg = CType(crt.cfg.mCfg, clsRTUcfgGP)
            t1 = crtg.oraAcc.Ticks
        Else
            crtg = CType(crt.cfg.mCfg, clsRTUcfgGP)
            t1 = crtg.oraAcc.Ticks
        End If
        If crt2.tipo = TipoStazione.GeneralPurpose Then
            crtg = CType(crt2.cfg.mCfg, clsRTUcfgGP)
            t2 = crtg.oraAcc.Ticks
        Else
            crtg = CType(crt2.cfg.mCfg, clsRTUcfgGP)
            t2 = crtg.oraAcc.Ticks
        End If
        If t1 < t2 Then
            Return -1
        ElseIf t1 = t2 Then
            Return 0
        Else
            Return 1
        End If

    End Function
    ''' <summary>
    ''' Station keys and, for a GeneralPurpose station, the unit configuration are both read from
    ''' the same file fn. The station fields are overwritten before the configuration is read, so a
    ''' later failure still leaves them changed.
    ''' </summary>
    Public Function load(ByVal fn As String) As Boolean
        Try
            Dim inifile As New clsINI_DS_RTU_CFG
            inifile.loadCultura(fn)

            tipo = inifile.load_Stazione_Tipo
            nome = inifile.load_Stazione_Nome
            descrizione = inifile.load_Stazione_Descrizione
            abilitatoDownload = inifile.load_Stazione_Abilitato_Download
            numTelefono = inifile.load_Stazione_Telefono
            numTelefonoPrefisso = inifile.load_Stazione_Telefono_Prefisso
            syncDataOra = inifile.load_Stazione_Sync
            files = inifile.load_Files
            Dim rtu As New clsURTU
            If tipo = TipoStazione.GeneralPurpose Then
                ' The local cfg hides the field of the same name, which is why the field is
                ' written as Me.cfg below. The Boolean from cfg.load is not checked here, so only
                ' rtu.load decides the result.
                Dim cfg As New clsRTUcfgGP
                cfg.load(fn)
                rtu.mCfg = cfg
            End If
            ' For a station that is not GeneralPurpose, mCfg is not assigned here before rtu.load
            ' runs.
            If rtu.load(fn) Then
                Me.cfg = rtu
                Return True
            End If
            Return False
        Catch ex As Exception
            MsgBox(ex.ToString, , "clsRTUds load")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Writes only the station keys, not the unit configuration. Because fn is deleted first, any
    ''' configuration stored in the same file is lost unless it is written again after this call.
    ''' </summary>
    Public Function save(ByVal fn As String, ByVal cult As String) As Boolean
        Try
            Dim inifile As New clsINI_DS_RTU_CFG
            ' Removing the old file means the result holds only the keys written below, with no
            ' entries left from an earlier save.
            If IO.File.Exists(fn) Then
                IO.File.Delete(fn)
            End If
            inifile.saveCultura(fn, cult, System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.CurrencyDecimalSeparator)

            inifile.save_Stazione_Tipo(tipo)
            inifile.save_Stazione_Nome(nome)
            inifile.save_Stazione_Descrizione(descrizione)
            inifile.save_Stazione_Abilitato_Download(abilitatoDownload)
            inifile.save_Stazione_Telefono(numTelefono)
            inifile.save_Stazione_Telefono_Prefisso(numTelefonoPrefisso)
            inifile.save_Stazione_Sync(syncDataOra)
            inifile.save_Files(files)

            Return True
        Catch ex As Exception
            MsgBox(ex.ToString, , "clsRTUds save")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Writes d to the unit clock through a clsModbusGP bound to the caller's link. Any exception
    ''' becomes False with no message box, unlike load and save. It behaves the same as setData.
    ''' </summary>
    Public Function syncData(ByRef mModbus As clsModbus, ByVal d As Date) As Boolean
        Select Case tipo
            Case TipoStazione.GeneralPurpose
                Try
                    Dim rtug As New clsModbusGP
                    rtug.mModbus = mModbus
                    Return rtug.write_DataOra(d)
                Catch ex As Exception
                    Return False
                End Try
            Case Else
                Return False
        End Select
    End Function
    ''' <summary>
    ''' On success d holds the time read from the unit; on the non-GeneralPurpose path d is left
    ''' untouched and False is returned.
    ''' </summary>
    Public Function getData(ByRef mModbus As clsModbus, ByRef d As Date) As Boolean
        Select Case tipo
            Case TipoStazione.GeneralPurpose
                Try
                    Dim rtug As New clsModbusGP
                    rtug.mModbus = mModbus
                    Return rtug.read_DataOra(d)
                Catch ex As Exception
                    Return False
                End Try
            Case Else
                Return False
        End Select
    End Function
    ''' <summary>
    ''' Identical to syncData: both write d to the unit through clsModbusGP.write_DataOra.
    ''' </summary>
    Public Function setData(ByRef mModbus As clsModbus, ByVal d As Date) As Boolean
        Select Case tipo
            Case TipoStazione.GeneralPurpose
                Try
                    Dim rtug As New clsModbusGP
                    rtug.mModbus = mModbus
                    Return rtug.write_DataOra(d)
                Catch ex As Exception
                    Return False
                End Try
            Case Else
                Return False
        End Select
    End Function

    ''' <summary>
    ''' Plain concatenation with no separator: prefix "00" and number "123" give "00123".
    ''' </summary>
    Public Function getNumTelefono() As String
        Return numTelefonoPrefisso & numTelefono
    End Function
    ''' <summary>
    ''' Grows the array by one and puts f last. With 2 files, ReDim Preserve files(2) gives 3 slots
    ''' and f goes to index 2. Each call copies the whole array.
    ''' </summary>
    Public Sub addFile(ByRef f As clsDSfile)
        ReDim Preserve files(files.Length)
        files(files.Length - 1) = f
    End Sub


End Class
