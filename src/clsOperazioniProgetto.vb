' Drives one station of a project over a Modbus link. It opens either a direct serial line or a
' modem call, checks that the device returns the expected machine id, then reads or writes its
' clock, configuration, test values and record files, and sends reset commands. A caller first
' passes the project to setProgetto and picks a station with setStazione. Every later Modbus call
' works on that station through the shared mModbus, which connettiLocale or connettiRemoto must
' first bind to the open mCom port. Other paths fetch SMS through the modem, e-mails over POP3 and
' station files over FTP into the project's working directory.
Imports MICRO_RTU_GP_CONFIGURATOR.clsModbusGP
Imports Controlli
Imports System.Windows.Forms
Imports System.IO

Public Class clsOperazioniProgetto

#Region " Stato Progetto "

    Private Enum stati
        Locale = 0
        Remoto = 1
    End Enum
    ''' <summary>
    ''' Set to Locale or Remoto only when a connect method has opened the port and the machine-id
    ''' check has passed. The disconnect methods leave it unchanged.
    ''' </summary>
    Private stato As stati

#End Region

#Region " oggetti "

    ''' <summary>
    ''' A single serial port shared by the modem and Modbus objects. Every connect method reopens
    ''' this same instance, so only one link (local, remote or modem-only) can be open at a time.
    ''' </summary>
    Private mCom As New clsSeriale
    Private mModem As New clsModem
    Private mModbus As New clsModbus
    Private mPop3 As New clsPOP3
    Private mFTP As New clsFTP
    ''' <summary>
    ''' Local paths of the files downloaded by getFTPfiles. The entry at each index pairs with the
    ''' entry at the same index in ftpDwnPrefix.
    ''' </summary>
    Public ftpDwnFiles As ArrayList
    ''' <summary>
    ''' For each downloaded file, the name prefix that matched it on the server. This lets a caller
    ''' tell which station's file pattern produced it.
    ''' </summary>
    Public ftpDwnPrefix As ArrayList
    ''' <summary>
    ''' The count returned by the last getEMAILs call. It is the upper bound for the indexes passed
    ''' to getEmailBody and getEmailMessage.
    ''' </summary>
    Public nEmails As Integer
    ''' <summary>
    ''' The station currently selected by setStazione. All connect, configuration, clock and FTP
    ''' methods read its type, address and configuration from here.
    ''' </summary>
    Private mStaz As clsRTUds
    Private mModbusGP As New clsModbusGP
    Private mPrj As clsProgetto
    Private mindStazione As Integer

#End Region

#Region " Oggetto Progetto "
    Public Sub setProgetto(ByRef p As clsProgetto)
        mPrj = p
    End Sub
    Public Function getProgetto() As clsProgetto
        Return mPrj
    End Function
    ''' <summary>
    ''' Needs setProgetto to have been called first, because the index s is looked up in
    ''' mPrj.stazioni. An index out of range fails inside the collection lookup, before either field
    ''' is changed.
    ''' </summary>
    Public Sub setStazione(ByVal s As Integer)
        mindStazione = s
        mStaz = mPrj.stazioni.Item(s)
    End Sub
    Public Function getStazione() As clsRTUds
        Return mStaz
    End Function
    Public Function getIndiceStazione() As Integer
        Return mindStazione
    End Function
#End Region

#Region " FW di Update "

    ''' <summary>
    ''' Returns the firmware version read from the device, or -1 when the Modbus read fails. The
    ''' caller can therefore treat any negative result as "no answer".
    ''' </summary>
    Public Function leggiFW_GP() As Integer
        Dim f As Integer
        Dim mdls As New clsModbusGP

        mdls.mModbus = mModbus
        mdls.mGP = CType(mStaz.cfg.mCfg, clsRTUcfgGP)
        f = 0
        If mdls.read_Versione_Firmware(f) = True Then
            Return f
        Else
            Return -1
        End If
    End Function

    ''' <summary>
    ''' Both a failed read and an id different from MACHINE_ID return False, so the caller cannot
    ''' tell a silent device from a wrong one. The connect methods use this as their final
    ''' handshake.
    ''' </summary>
    Public Function check_GP() As Boolean
        Dim mid As Integer
        Dim mdls As New clsModbusGP

        mdls.mModbus = mModbus
        mdls.mGP = CType(mStaz.cfg.mCfg, clsRTUcfgGP)
        If mdls.read_machine_id(mid) = True Then
            If mid = MACHINE_ID Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If

    End Function

#End Region

#Region " connect/disconnect locale "

    ''' <summary>
    ''' Opens the local serial port with the station's own baud rate and parity, 8 data bits, one
    ''' stop bit and no handshake. It then points Modbus at that port with 3 retries, a 2000 timeout
    ''' and the station's address, and accepts the link only if check_GP answers. For a station type
    ''' other than GeneralPurpose the function falls through and returns the default False without
    ''' touching the port.
    ''' </summary>
    Public Function connettiLocale() As Boolean

        Try
            If (mStaz.tipo = clsRTUds.TipoStazione.GeneralPurpose) Then

                Dim cfg As clsRTUcfgGP = CType(mStaz.cfg.mCfg, clsRTUcfgGP)

                'apro la porta seriale del locale
                mCom.Serial_Open(mPrj.serialeLocalePortn, cfg.getModbusBaud(), cfg.getModbusParity(), 8, IO.Ports.StopBits.One, 300, IO.Ports.Handshake.None)
                mCom.setLog(mLog.getLogRef)

                'setto la com come porta del modbus
                mModbus.Modbus_setSerial(mCom)
                mModbus.setLog(mLog.getLogRef)
                mModbus.nRetry = 3
                mModbus.Address = cfg.getModbusAddress
                mModbus.Timeout = 2000
                ' On a failed id check the port is closed here, so a rejected device does not
                ' leave the port held open for the next attempt.
                If check_GP() = True Then
                    stato = stati.Locale
                    Return True
                Else
                    'Chiudo la com
                    mCom.Serial_Close()
                    Return False
                End If
            End If

        Catch ex As Exception
            ' Any exception while opening or configuring also closes the port before returning
            ' False.
            If Not mCom Is Nothing Then mCom.Serial_Close()
            Return False
        End Try

    End Function

    Public Function disconnettiLocale() As Boolean
        Try
            'Chiudo la com
            mCom.Serial_Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

#End Region

#Region " connect/disconnect remoto "

    ''' <summary>
    ''' Same sequence as connettiLocale, but the port runs at the project's modem settings and the
    ''' modem is configured and dialled before any Modbus traffic. The Modbus timeout is 20000
    ''' against 2000 locally. Only GeneralPurpose stations are handled; other types fall through to
    ''' the default False.
    ''' </summary>
    Public Function connettiRemoto() As Boolean

        Try
            If (mStaz.tipo = clsRTUds.TipoStazione.GeneralPurpose) Then
                'OK
                Dim cfg As clsRTUcfgGP = CType(mStaz.cfg.mCfg, clsRTUcfgGP)

                'apro la porta seriale del modem
                mCom.Serial_Open(mPrj.modemPortn, mPrj.getModemBaud(), mPrj.getModemParity(), 8, IO.Ports.StopBits.One, 5000, IO.Ports.Handshake.None)
                mCom.setLog(mLog.getLogRef)
                mModem.Modem_setSerial(mCom)
                mModem.setLog(mLog.getLogRef)
                'Setto la configurazione del modem
                mModem.Set_Modem_Config(mPrj.getCS, mPrj.getPIN, mStaz.getNumTelefono, 5000)

                'setto la com come porta del modbus
                mModbus.Modbus_setSerial(mCom)
                mModbus.setLog(mLog.getLogRef)
                mModbus.nRetry = 3
                mModbus.Timeout = 20000
                'la stazione remota avra l'indirizzo impostato nella stazione
                mModbus.Address = cfg.getModbusAddress()


                ' A nonzero result from Connetti means the call was not set up. The port is closed
                ' and the Modbus check is never tried.
                If mModem.Connetti(mStaz.getNumTelefono) <> 0 Then
                    If Not mCom Is Nothing Then mCom.Serial_Close()
                    Return False
                End If
                ' The modem's receive handler is switched off once the call is up, and
                ' disconnettiRemoto switches it back on before hanging up.
                mModem.EnableRxHandler(False)


                If check_GP() = True Then
                    stato = stati.Remoto
                    Return True
                Else
                    'Disattivo linea
                    mModem.Disconnetti(1)
                    If Not mCom Is Nothing Then mCom.Serial_Close()
                    Return False
                End If


            End If
        Catch ex As Exception
            If Not mCom Is Nothing Then mCom.Serial_Close()
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Re-enables the modem receive handler that connettiRemoto turned off, asks the modem to hang
    ''' up and closes the port. It returns True whenever no exception occurs, whatever Disconnetti
    ''' returned.
    ''' </summary>
    Public Function disconnettiRemoto() As Boolean
        Try
            mModem.EnableRxHandler(True)

            If mModem.Disconnetti(1) = 0 Then
            End If
            mModem.EnableRxHandler(True)
            'Chiudo la com
            mCom.Serial_Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Opens the modem port only for modem-side work such as SMS. No number is dialled (the phone
    ''' argument is empty), the receive handler stays enabled and the timeouts are shorter than in
    ''' connettiRemoto. Callers must pair it with disconnettiModem.
    ''' </summary>
    Private Function connettiModem() As Boolean

        Try
            'apro la porta seriale del modem
            mCom.setLog(mLog.getLogRef)
            mCom.Serial_Open(mPrj.modemPortn, mPrj.getModemBaud(), mPrj.getModemParity(), 8, IO.Ports.StopBits.One, 1000, IO.Ports.Handshake.None)
            mModem.Modem_setSerial(mCom)
            mModem.setLog(mLog.getLogRef)
            mModem.EnableRxHandler(True)
            mModem.Set_Modem_Config(mPrj.getCS, mPrj.getPIN, "", 1500)
            Return True
        Catch ex As Exception
            If Not mCom Is Nothing Then mCom.Serial_Close()
            Return False
        End Try
    End Function

    Private Function disconnettiModem() As Boolean
        Try
            'Chiudo la com
            mCom.Serial_Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function


#End Region

#Region " invio/letto clock "

    ''' <summary>
    ''' The clock methods forward to the station object with the shared mModbus, so a link must
    ''' already be open. Each returns whatever the station's own method reports.
    ''' </summary>
    Public Function inviaDataOra(ByRef d As Date) As Boolean
        'lo scrivo nel clock del nodo
        Return mStaz.setData(mModbus, d)
    End Function

    Public Function leggiDataOra(ByRef d As Date) As Boolean
        Return mStaz.getData(mModbus, d)
    End Function

    Public Function sincronizzaOra(ByRef d As Date) As Boolean
        Return mStaz.syncData(mModbus, d)
    End Function
#End Region

#Region " invio cfg "

    ''' <summary>
    ''' Writes the event section and the Modbus parameters, stopping at the first write that fails,
    ''' and spreads progress over 162 steps between pbstart and pbstop. This method adds qta only
    ''' four times itself. The label and event-relation writers receive pb, qta and val along with
    ''' the same step size.
    ''' </summary>
    Private Function inviaCFG_GP_Completa(ByRef mbus As clsModbusGP, ByRef pb As ProgressBar, ByVal pbstart As Integer, ByVal pbstop As Integer) As Boolean
        Dim qta As Double
        Dim val As Double
        Dim nstep As Integer
        nstep = 162
        ' val is kept as a Double so fractional steps add up without drift. Only the assignment to
        ' pb.Value is rounded. For example, pbstart 0 and pbstop 81 give qta 0.5.
        qta = (pbstop - pbstart) / nstep
        val = pbstart
        pb.Value = pbstart

        '***** CODICI EVENTO ****
        If mbus.write_Abilitazione_Eventi = False Then Return False
        val += qta
        pb.Value = val
        If mbus.write_Label_Eventi(pb, qta, val) = False Then Return False
        val += qta
        pb.Value = val
        If mbus.write_Relazione_Eventi_Azione(pb, qta, val) = False Then Return False
        val += qta
        pb.Value = val

        '***** MODBUS ****
        If mbus.write_Modbus = False Then Return False
        val += qta
        pb.Value = val

        Return True
    End Function
    ''' <summary>
    ''' Writes the remaining configuration blocks in a fixed order and returns False at the first
    ''' write that fails. Blocks before the failure stay written on the device. The 37 steps match
    ''' the 37 writes below, so a full run moves the bar exactly from pbstart to pbstop. For
    ''' example, pbstart 0 and pbstop 74 give qta 2 and end at 74.
    ''' </summary>
    Private Function inviaCFG_GP_Parziale(ByRef mbus As clsModbusGP, ByRef pb As ProgressBar, ByVal pbstart As Integer, ByVal pbstop As Integer) As Boolean
        Dim qta As Double
        Dim val As Double
        Dim nstep As Integer
        nstep = 37
        qta = (pbstop - pbstart) / nstep
        val = pbstart
        pb.Value = pbstart

        '***** CODICI *******
        If mbus.write_Codici = False Then Return False
        val += qta
        pb.Value = val

        '***** FLAGS *******
        If mbus.write_Flags = False Then Return False
        val += qta
        pb.Value = val

        '***** INGRESSI ANALOGICI ******
        If mbus.write_Ingressi_Analogici = False Then Return False
        val += qta
        pb.Value = val

        '***** INGRESSI DIGITALE ******
        If mbus.write_Ingressi_Digitali = False Then Return False
        val += qta
        pb.Value = val

        '***** INTEGRATORI ANALOGICI ******
        If mbus.write_Integratori_Analogici = False Then Return False
        val += qta
        pb.Value = val

        '***** PARAMETRI MODEM GPRS *****
        If mbus.write_Modem_GSM = False Then Return False
        val += qta
        pb.Value = val
        If mbus.write_Modem_GSM_CentroServizi = False Then Return False
        val += qta
        pb.Value = val
        If mbus.write_Modem_GSM_PIN = False Then Return False
        val += qta
        pb.Value = val
        If mbus.write_Modem_GSM_Telefono = False Then Return False
        val += qta
        pb.Value = val
        If mbus.write_Modem_GSM_Telefono2 = False Then Return False
        val += qta
        pb.Value = val

        '***** SOGLIE ******
        If mbus.write_Soglie_Analogiche = False Then Return False
        val += qta
        pb.Value = val

        '***** SOGLIE TOTALIZZATORI ***
        If mbus.write_Soglie_Totalizzatori = False Then Return False
        val += qta
        pb.Value = val

        '***** Timer Secondi ******
        If mbus.write_Timer_Secondi = False Then Return False
        val += qta
        pb.Value = val

        '***** Timer1_2 ******
        If mbus.write_Timer1_2 = False Then Return False
        val += qta
        pb.Value = val

        '***** USCITE DIGITALI ******
        If mbus.write_Uscite_Digitali = False Then Return False
        val += qta
        pb.Value = val

        '***** VBAT Soglia *****
        If mbus.write_VBAT_Soglia = False Then Return False
        val += qta
        pb.Value = val

        '***** memoria ausiliaria *****
        If mbus.write_memoria_ausiliaria = False Then Return False
        val += qta
        pb.Value = val

        '***** GPRS user *****
        If mbus.write_GPRS_user = False Then Return False
        val += qta
        pb.Value = val

        '***** GPRS psw *****
        If mbus.write_GPRS_psw = False Then Return False
        val += qta
        pb.Value = val

        '***** GPRS apn *****
        If mbus.write_GPRS_apn = False Then Return False
        val += qta
        pb.Value = val

        '***** GPRS dns1 *****
        If mbus.write_GPRS_dns1 = False Then Return False
        val += qta
        pb.Value = val

        '***** GPRS dns2 *****
        If mbus.write_GPRS_dns2 = False Then Return False
        val += qta
        pb.Value = val

        '***** SMTP user *****
        If mbus.write_SMTP_user = False Then Return False
        val += qta
        pb.Value = val

        '***** SMTP psw *****
        If mbus.write_SMTP_psw = False Then Return False
        val += qta
        pb.Value = val

        '***** SMTP server *****
        If mbus.write_SMTP_server = False Then Return False
        val += qta
        pb.Value = val

        '***** SMTP sender *****
        If mbus.write_SMTP_sender = False Then Return False
        val += qta
        pb.Value = val

        '***** SMTP to *****
        If mbus.write_SMTP_to = False Then Return False
        val += qta
        pb.Value = val

        '***** SMTP cc *****
        If mbus.write_SMTP_cc = False Then Return False
        val += qta
        pb.Value = val

        '***** SMTP tcpPort *****
        If mbus.write_SMTP_tcpPort = False Then Return False
        val += qta
        pb.Value = val

        '***** FTP address *****
        If mbus.write_FTP_address = False Then Return False
        val += qta
        pb.Value = val

        '***** Send Modes *****
        If mbus.write_Send_Mode = False Then Return False
        val += qta
        pb.Value = val

        '***** POP3 address *****
        If mbus.write_POP3_address = False Then Return False
        val += qta
        pb.Value = val

        '***** POP3 user *****
        If mbus.write_POP3_user = False Then Return False
        val += qta
        pb.Value = val

        '***** POP3 psw *****
        If mbus.write_POP3_psw = False Then Return False
        val += qta
        pb.Value = val

        '***** POP3 port *****
        If mbus.write_POP3_tcpPort = False Then Return False
        val += qta
        pb.Value = val

        '***** POP3 del *****
        If mbus.write_POP3_del = False Then Return False
        val += qta
        pb.Value = val

        '***** Send file delay *****
        If mbus.write_Send_File_Delay = False Then Return False
        val += qta
        pb.Value = val

        Return True
    End Function

    ''' <summary>
    ''' Both upload entry points accept only GeneralPurpose stations. They build a clsModbusGP bound
    ''' to the shared mModbus and to the station's GP configuration, and pack the auxiliary
    ''' integrator values into memoria_aux before the sequential writes.
    ''' </summary>
    Public Function inviaCFGcompleta(ByRef pb As ProgressBar, ByVal pbstart As Integer, ByVal pbstop As Integer) As Boolean
        If mStaz.tipo = clsRTUds.TipoStazione.GeneralPurpose Then
            Dim cfgmbus As New clsModbusGP
            cfgmbus.mModbus = mModbus
            cfgmbus.mGP = CType(mStaz.cfg.mCfg, clsRTUcfgGP)
            '***** PARAMETRI AUSILIARI NON SEQUENZIALI *******
            If inviaParametriAuxGP(cfgmbus, mStaz) = False Then Return False
            Return inviaCFG_GP_Completa(cfgmbus, pb, pbstart, pbstop)
        Else
            Return False
        End If
    End Function
    Public Function inviaCFGparziale(ByRef pb As ProgressBar, ByVal pbstart As Integer, ByVal pbstop As Integer) As Boolean
        If mStaz.tipo = clsRTUds.TipoStazione.GeneralPurpose Then
            Dim cfgmbus As New clsModbusGP
            cfgmbus.mModbus = mModbus
            cfgmbus.mGP = CType(mStaz.cfg.mCfg, clsRTUcfgGP)
            '***** PARAMETRI AUSILIARI NON SEQUENZIALI *******
            If inviaParametriAuxGP(cfgmbus, mStaz) = False Then Return False
            Return inviaCFG_GP_Parziale(cfgmbus, pb, pbstart, pbstop)
        Else
            Return False
        End If
    End Function

#End Region

#Region " invio/lettura cfg parametri ausiliari "

    ''' <summary>
    ''' Packs the two integrators' time unit and full scale into memoria_aux at offsets 0, 2, 4 and
    ''' 6. leggiParametriAuxGP unpacks from the same offsets, so the two layouts must stay
    ''' identical. The mStaz parameter shadows the field of the same name.
    ''' </summary>
    Private Function inviaParametriAuxGP(ByRef mbus As clsModbusGP, ByRef mStaz As clsRTUds) As Boolean
        Try

            mbus.setFloat(mbus.mGP.memoria_aux, 0, mStaz.cfg.integratore1_unitaTemporale)
            mbus.setFloat(mbus.mGP.memoria_aux, 2, mStaz.cfg.integratore1_fondoScala)
            mbus.setFloat(mbus.mGP.memoria_aux, 4, mStaz.cfg.integratore2_unitaTemporale)
            mbus.setFloat(mbus.mGP.memoria_aux, 6, mStaz.cfg.integratore2_fondoScala)
            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Reverse of inviaParametriAuxGP. It is meaningful only after read_memoria_ausiliaria has
    ''' filled memoria_aux from the device, and any exception is turned into False.
    ''' </summary>
    Private Function leggiParametriAuxGP(ByRef mbus As clsModbusGP, ByRef mStaz As clsRTUds) As Boolean
        Try

            mStaz.cfg.integratore1_unitaTemporale = mbus.getFloat(mbus.mGP.memoria_aux, 0)
            mStaz.cfg.integratore1_fondoScala = mbus.getFloat(mbus.mGP.memoria_aux, 2)
            mStaz.cfg.integratore2_unitaTemporale = mbus.getFloat(mbus.mGP.memoria_aux, 4)
            mStaz.cfg.integratore2_fondoScala = mbus.getFloat(mbus.mGP.memoria_aux, 6)

            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function


#End Region

#Region " leggi cfg "

    ''' <summary>
    ''' Mirror of inviaCFG_GP_Completa with reads instead of writes: the same 162-step scale and the
    ''' same order, stopping at the first failed read.
    ''' </summary>
    Private Function letturaCFG_GP_Completa(ByRef mbus As clsModbusGP, ByRef pb As ProgressBar, ByVal pbstart As Integer, ByVal pbstop As Integer) As Boolean
        Dim qta As Double
        Dim val As Double
        Dim nstep As Integer
        nstep = 162
        qta = (pbstop - pbstart) / nstep
        val = pbstart
        pb.Value = pbstart

        '***** CODICI EVENTO ****
        If mbus.read_Abilitazione_Eventi = False Then Return False
        val += qta
        pb.Value = val
        If mbus.read_Label_Eventi(pb, qta, val) = False Then Return False
        val += qta
        pb.Value = val
        If mbus.read_Relazione_Eventi_Azione(pb, qta, val) = False Then Return False
        val += qta
        pb.Value = val

        '***** MODBUS ****
        If mbus.read_Modbus = False Then Return False
        val += qta
        pb.Value = val

        Return True
    End Function
    ''' <summary>
    ''' Mirror of inviaCFG_GP_Parziale. It reads the same 37 blocks in the same order, so the bar
    ''' again ends exactly at pbstop, and it stops at the first failed read.
    ''' </summary>
    Private Function letturaCFG_GP_Parziale(ByRef mbus As clsModbusGP, ByRef pb As ProgressBar, ByVal pbstart As Integer, ByVal pbstop As Integer) As Boolean
        Dim qta As Double
        Dim val As Double
        Dim nstep As Integer
        nstep = 37
        qta = (pbstop - pbstart) / nstep
        val = pbstart
        pb.Value = pbstart

        '***** CODICI *******
        If mbus.read_Codici = False Then Return False
        val += qta
        pb.Value = val

        '***** FLAGS *******
        If mbus.read_Flags = False Then Return False
        val += qta
        pb.Value = val

        '***** INGRESSI ANALOGICI ******
        If mbus.read_Ingressi_Analogici = False Then Return False
        val += qta
        pb.Value = val

        '***** INGRESSI DIGITALE ******
        If mbus.read_Ingressi_Digitali = False Then Return False
        val += qta
        pb.Value = val

        '***** INTEGRATORI ANALOGICI ******
        If mbus.read_Integratori_Analogici = False Then Return False
        val += qta
        pb.Value = val

        '***** PARAMETRI MODEM GPRS *****
        If mbus.read_Modem_GSM = False Then Return False
        val += qta
        pb.Value = val
        If mbus.read_Modem_GSM_CentroServizi = False Then Return False
        val += qta
        pb.Value = val
        If mbus.read_Modem_GSM_PIN = False Then Return False
        val += qta
        pb.Value = val
        If mbus.read_Modem_GSM_Telefono = False Then Return False
        val += qta
        pb.Value = val
        If mbus.read_Modem_GSM_Telefono2 = False Then Return False
        val += qta
        pb.Value = val

        '***** SOGLIE ******
        If mbus.read_Soglie_Analogiche = False Then Return False
        val += qta
        pb.Value = val

        '***** SOGLIE TOTALIZZATORI ***
        If mbus.read_Soglie_Totalizzatori = False Then Return False
        val += qta
        pb.Value = val

        '***** Timer Secondi ******
        If mbus.read_Timer_Secondi = False Then Return False
        val += qta
        pb.Value = val

        '***** Timer 1_2 ******
        If mbus.read_Timer1_2 = False Then Return False
        val += qta
        pb.Value = val

        '***** USCITE DIGITALI ******
        If mbus.read_Uscite_Digitali = False Then Return False
        val += qta
        pb.Value = val

        '***** VBAT Soglia *****
        If mbus.read_VBAT_Soglia = False Then Return False
        val += qta
        pb.Value = val

        '***** Memoria ausiliaria *****
        If mbus.read_memoria_ausiliaria = False Then Return False
        val += qta
        pb.Value = val

        '***** GPRS user *****
        If mbus.read_GPRS_user = False Then Return False
        val += qta
        pb.Value = val

        '***** GPRS psw *****
        If mbus.read_GPRS_psw = False Then Return False
        val += qta
        pb.Value = val

        '***** GPRS apn *****
        If mbus.read_GPRS_apn = False Then Return False
        val += qta
        pb.Value = val

        '***** GPRS dns1 *****
        If mbus.read_GPRS_dns1 = False Then Return False
        val += qta
        pb.Value = val

        '***** GPRS dns2 *****
        If mbus.read_GPRS_dns2 = False Then Return False
        val += qta
        pb.Value = val

        '***** SMTP user *****
        If mbus.read_SMTP_user = False Then Return False
        val += qta
        pb.Value = val

        '***** SMTP psw *****
        If mbus.read_SMTP_psw = False Then Return False
        val += qta
        pb.Value = val

        '***** SMTP server *****
        If mbus.read_SMTP_server = False Then Return False
        val += qta
        pb.Value = val

        '***** SMTP sender *****
        If mbus.read_SMTP_sender = False Then Return False
        val += qta
        pb.Value = val

        '***** SMTP to *****
        If mbus.read_SMTP_to = False Then Return False
        val += qta
        pb.Value = val

        '***** SMTP cc *****
        If mbus.read_SMTP_cc = False Then Return False
        val += qta
        pb.Value = val

        '***** SMTP tcpPort *****
        If mbus.read_SMTP_tcpPort = False Then Return False
        val += qta
        pb.Value = val

        '***** FTP address *****
        If mbus.read_FTP_address = False Then Return False
        val += qta
        pb.Value = val

        '***** Send mode *****
        If mbus.read_Send_Mode = False Then Return False
        val += qta
        pb.Value = val

        '***** POP3 address *****
        If mbus.read_POP3_address = False Then Return False
        val += qta
        pb.Value = val

        '***** POP3 user *****
        If mbus.read_POP3_user = False Then Return False
        val += qta
        pb.Value = val

        '***** POP3 psw *****
        If mbus.read_POP3_psw = False Then Return False
        val += qta
        pb.Value = val

        '***** POP3 port *****
        If mbus.read_POP3_tcpPort = False Then Return False
        val += qta
        pb.Value = val

        '***** POP3 del *****
        If mbus.read_POP3_del = False Then Return False
        val += qta
        pb.Value = val

        '***** Send File Delay *****
        If mbus.read_Send_File_Delay = False Then Return False
        val += qta
        pb.Value = val

        Return True
    End Function

    ''' <summary>
    ''' Reads the event and Modbus sections into the station's GP configuration. Other station types
    ''' return False without any traffic.
    ''' </summary>
    Public Function letturaCFGcompleta(ByRef pb As ProgressBar, ByVal pbstart As Integer, ByVal pbstop As Integer) As Boolean
        Dim cfgmbus As clsModbusGP

        If mStaz.tipo = clsRTUds.TipoStazione.GeneralPurpose Then
            cfgmbus = New clsModbusGP
            cfgmbus.mModbus = mModbus
            cfgmbus.mGP = CType(mStaz.cfg.mCfg, clsRTUcfgGP)
            If letturaCFG_GP_Completa(cfgmbus, pb, pbstart, pbstop) = False Then Return False
            Return True

        Else
            Return False
        End If
    End Function
    Public Function letturaCFGparziale(ByRef pb As ProgressBar, ByVal pbstart As Integer, ByVal pbstop As Integer) As Boolean
        Dim cfgmbus As clsModbusGP

        If mStaz.tipo = clsRTUds.TipoStazione.GeneralPurpose Then
            cfgmbus = New clsModbusGP
            cfgmbus.mModbus = mModbus
            cfgmbus.mGP = CType(mStaz.cfg.mCfg, clsRTUcfgGP)
            ' The auxiliary values are unpacked only after the partial read, because that read is
            ' the one that refreshes memoria_aux. The result of leggiParametriAuxGP does not
            ' affect the returned True.
            If letturaCFG_GP_Parziale(cfgmbus, pb, pbstart, pbstop) = False Then Return False
            leggiParametriAuxGP(cfgmbus, mStaz)
            Return True

        Else
            Return False
        End If
    End Function

#End Region

#Region " lettura test "

    ''' <summary>
    ''' Reads one set of test values into c over the current link. The result is exactly what
    ''' read_Test reports.
    ''' </summary>
    Public Function letturaTestGP(ByRef c As clsRTUtestGP) As Boolean
        Dim mdls As New clsModbusGP

        mdls.mModbus = mModbus
        mdls.mGP = CType(mStaz.cfg.mCfg, clsRTUcfgGP)
        Return mdls.read_Test(c)
    End Function

#End Region

#Region " lettura file0 "

    ''' <summary>
    ''' Downloads records recStart to recStop inclusive into c, slot 0 upward. For example, recStart
    ''' 10 and recStop 14 give ntr 5 and fill slots 0 to 4 with records 10 to 14. When recStop is
    ''' below recStart the loop body never runs.
    ''' </summary>
    Public Function letturaGPfile0(ByRef th As clsDSth, ByRef c As clsFileDati_file0_GP, ByVal recStart As Integer, ByVal recStop As Integer) As Boolean
        Dim i As Integer
        Dim ntr As Integer

        ntr = recStop - recStart + 1
        c.init(ntr)
        For i = 1 To ntr
            ' The stop flag is checked before every record, so a stop request aborts within one
            ' record and the method returns False.
            If th.daFermare Then Return False
            ' A failed record ends the loop early, but the method still returns True, leaving c
            ' filled only up to the last record that downloaded.
            If c.downloadRecord(mModbus, recStart + i - 1, i - 1) = False Then Exit For
        Next
        Return True
    End Function

#End Region

#Region " lettura file1 "

    ''' <summary>
    ''' Same loop as letturaGPfile0 for the second record file: inclusive range, stop check before
    ''' each record, early exit on a failed record with True still returned.
    ''' </summary>
    Public Function letturaGPfile1(ByRef th As clsDSth, ByRef c As clsFileDati_file1_GP, ByVal recStart As Integer, ByVal recStop As Integer) As Boolean
        Dim i As Integer
        Dim ntr As Integer

        ntr = recStop - recStart + 1
        c.init(ntr)
        For i = 1 To ntr
            If th.daFermare Then Return False
            If c.downloadRecord(mModbus, recStart + i - 1, i - 1) = False Then Exit For
        Next
        Return True
    End Function

#End Region

#Region " Letture SMS "

    ''' <summary>
    ''' Opens the modem without dialling and reads all stored messages into sms. Each received
    ''' message is then deleted from the modem by its index, so the same SMS is not returned twice.
    ''' The result of each deletion is not checked.
    ''' </summary>
    Public Function getSMS(ByRef sms As ArrayList) As Boolean
        Dim er As Integer
        Dim i As Integer
        Dim tmp As clsSMS

        If connettiModem() = True Then

            er = mModem.Ricevi_SMS(sms)
            If er = 0 Then
                For i = 0 To sms.Count - 1
                    tmp = CType(sms.Item(i), clsSMS)
                    mModem.Cancella_SMS(CInt(tmp.index))
                Next
                ' On success the method's result is whether the port closed cleanly. On a read
                ' error the port is still closed, but False is returned regardless.
                Return disconnettiModem()
            Else
                Call disconnettiModem()
                Return False
            End If
        Else
            Return False
        End If

    End Function


#End Region

#Region " azzera "
    ''' <summary>
    ''' Sends the clear-session action to a GeneralPurpose station over the current link. Any other
    ''' type returns False without traffic.
    ''' </summary>
    Public Function azzera() As Boolean
        Dim mdls As clsModbusGP

        If mStaz.tipo = clsRTUds.TipoStazione.GeneralPurpose Then
            mdls = New clsModbusGP
            mdls.mModbus = mModbus
            mdls.mGP = CType(mStaz.cfg.mCfg, clsRTUcfgGP)
            Return mdls.write_Azione_Clear_Session
        Else
            Return False
        End If
    End Function
#End Region

#Region " azzera Cfg "
    ''' <summary>
    ''' Sends the cmdResetFactory command through write_Comando. Only GeneralPurpose stations are
    ''' handled.
    ''' </summary>
    Public Function azzeraCfg() As Boolean
        Dim mdls As clsModbusGP

        If mStaz.tipo = clsRTUds.TipoStazione.GeneralPurpose Then
            mdls = New clsModbusGP
            mdls.mModbus = mModbus
            mdls.mGP = CType(mStaz.cfg.mCfg, clsRTUcfgGP)
            Return mdls.write_Comando(cmdResetFactory)
        Else
            Return False
        End If
    End Function
#End Region

#Region " disabilita download periodico "
    Public Function disabilitaDownloadPeriodico() As Boolean
        Dim mdls As clsModbusGP

        If mStaz.tipo = clsRTUds.TipoStazione.GeneralPurpose Then
            mdls = New clsModbusGP
            mdls.mModbus = mModbus
            mdls.mGP = CType(mStaz.cfg.mCfg, clsRTUcfgGP)
            ' The delay is set to 0 in the station's configuration object before the write. Only
            ' this one parameter is then sent, not the whole configuration.
            mdls.mGP.file_send_delay = 0
            Return mdls.write_Send_File_Delay
        Else
            Return False
        End If
    End Function
#End Region

#Region " trasferimenti Ethernet "

    ''' <summary>
    ''' Logs in to the project's POP3 server with a 20000 timeout and stores the message count in
    ''' nEmails. It returns True only when at least one message is waiting, so zero or a negative
    ''' count both give False.
    ''' </summary>
    Public Function getEMAILs() As Boolean
        mPop3.setLog(mLog.getLogRef)
        mPop3.setPOP3server(mPrj.pop3server, mPrj.pop3tcpPort, mPrj.pop3user, mPrj.pop3psw, 20000)
        nEmails = mPop3.getPOP3emails()
        If nEmails > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Any exception is swallowed. If the body read fails, body and subj keep the caller's values;
    ''' if only the subject read fails, body is already replaced.
    ''' </summary>
    Public Sub getEmailBody(ByVal ind As Integer, ByRef body As ArrayList, ByRef subj As String)
        Try
            body = mPop3.getEmailBody(ind)
            subj = mPop3.getEmailSubject(ind)
        Catch ex As Exception

        End Try

    End Sub

    Public Function getEmailMessage(ByVal ind As Integer) As OpenPOP.MIMEParser.Message
        Return mPop3.getEmailMessage(ind)
    End Function

    ''' <summary>
    ''' Recreates both result lists, so files from a previous pass are dropped, then runs
    ''' getFTPfiles for every station in turn. Because it goes through setStazione, the last station
    ''' stays selected afterwards. It always returns True.
    ''' </summary>
    Public Function getFTPfilesAll() As Boolean
        Dim i As Integer

        ftpDwnFiles = New ArrayList(100)
        ftpDwnPrefix = New ArrayList(100)

        mFTP.setLog(mLog.getLogRef)

        For i = 0 To mPrj.stazioni.Count - 1

            setStazione(i)
            getFTPfiles()

        Next

        Return True

    End Function

    ''' <summary>
    ''' Uses the current station's FTP settings to list the remote directory and download every
    ''' entry whose name starts with the station's file prefix. Each match is stored in the project
    ''' working directory and recorded in ftpDwnFiles and ftpDwnPrefix. The lists must already
    ''' exist, which getFTPfilesAll ensures.
    ''' </summary>
    Public Sub getFTPfiles()
        Dim listDir() As String
        Dim cfg As clsRTUcfgGP
        Dim path As String
        Dim file As String
        Dim fname As String
        Dim file1 As String
        Dim fn As String
        Dim fna As String
        Dim ind As Integer
        Dim ftpInd As Integer
        Dim fileftp() As String
        Dim fileloc() As String
        Dim ftpnome As String

        cfg = CType(mStaz.cfg.mCfg, clsRTUcfgGP)
        ftpnome = ""
        file1 = ""
        fname = ""
        fna = ""
        fn = ""

        ' The five values are filled from the station's FTP path settings. fn holds a remote path
        ' whose directory part is listed and whose file-name part is the prefix to match.
        cfg.estraiDatiPercorsoFTP(ftpnome, file1, fname, fna, fn)

        ' Backslashes are turned into forward slashes for the remote path. For example, fn
        ' "dati\st1" gives path "dati" and prefix "st1", so an entry "st1_005.dat" is downloaded
        ' and "st2_005.dat" is not.
        path = IO.Path.GetDirectoryName(fn)
        path = path.Replace("\", "/")
        file = IO.Path.GetFileName(fn)

        ReDim listDir(-1)

        mFTP.setFTPserver(ftpnome, fname, fna, 20000, file1)

        'leggo tutti i files
        mFTP.Get_Dir_Files(path, listDir, True)
        fname = ""

        For ind = 0 To listDir.Length - 1
            fname = estraiNome(listDir(ind))
            ' The prefix test selects the station's files, and isNomeFileSemplice rejects listing
            ' entries that are not a plain single file name before they are joined to workingdir.
            If fname.StartsWith(file) AndAlso isNomeFileSemplice(fname) Then
                'cerco i files con il prefisso giusto 
                ReDim fileftp(0)
                fileftp(0) = path & "/" & fname
                ReDim fileloc(0)
                fileloc(0) = IO.Path.Combine(mPrj.workingdir, fname)

                ' Each matching file is downloaded into workingdir and then deleted from the
                ' server, so it is fetched only once. A file that fails to download stays on the
                ' server for the next pass.
                ftpInd = mFTP.Get_Files(fileftp, fileloc)
                ' Get_Files is compared with the number of files requested, one here, so a file is
                ' recorded only when its download fully succeeded.
                If ftpInd = fileftp.Length Then
                    'li scarico nellla cartella del config
                    ftpDwnFiles.Add(fileloc(0))
                    ftpDwnPrefix.Add(file)
                    'e li cancello dal server
                    ftpInd = mFTP.Delete_Files(fileftp, True)
                End If
            End If
        Next

        ' The FTP session is closed once per station after all entries are processed, whatever
        ' happened to the individual files.
        ftpInd = mFTP.Close

    End Sub

    ''' <summary>
    ''' Accepts only a bare name: not empty, not "." or "..", no characters invalid in a file name
    ''' (which include the path separators), and no directory part. The local target built with
    ''' IO.Path.Combine is therefore a single entry directly in workingdir.
    ''' </summary>
    Private Function isNomeFileSemplice(ByVal nome As String) As Boolean
        If String.IsNullOrEmpty(nome) OrElse nome = "." OrElse nome = ".." Then Return False
        If nome.IndexOfAny(IO.Path.GetInvalidFileNameChars()) >= 0 Then Return False
        Return IO.Path.GetFileName(nome) = nome
    End Function

    ''' <summary>
    ''' Takes the last space-separated token of a directory-listing line as the file name. For
    ''' example, "-rw-r--r-- 1 ftp ftp 512 st1_01.txt" gives "st1_01.txt". A name containing spaces
    ''' yields only its last word. A line ending in a space yields an empty string, which
    ''' isNomeFileSemplice then rejects.
    ''' </summary>
    Private Function estraiNome(ByRef ftpListDir As String) As String
        Dim tmp As String
        Dim vetS() As String
        Dim sep(0) As Char
        tmp = ftpListDir
        sep(0) = Chr(32)
        vetS = tmp.Split(sep)
        Return vetS(vetS.Length - 1).Trim
    End Function

#End Region

End Class
