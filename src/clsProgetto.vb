' Holds a project's settings for the SMS modem, the POP3 mailbox, backups and stations, and moves
' them to and from an ini file through clsINI_Progetto. load reads every value and rebuilds the
' stations. save deletes the file and writes everything back. svuota resets the fields. Stations
' live in two parallel collections: stazioniPath holds each station's file, and stazioni holds the
' clsRTUds loaded from it. addStazionePath and removeStazione keep them aligned by index, and the
' lookups search them by RTU code, phone number or file name.
Imports <xmlns:ns="ProjectFile.xsd">

Public Class clsProgetto

    Public filename As String
    Public descrizione As String
    Public workingdir As String
    Public soundSMS As String
    Public namedb As String 'nome del file di database
    Public csvpath As String 'percorso per i file .csv

    'SMS impostazioni
    Public modemPortn As String
    Public modemBaud As Integer
    Public modemParity As Integer
    Public modemCentroServiziTelefono As String
    Public modemCentroServiziPrefisso As String
    Public modemCentroServiziOn As Boolean
    Public modemPin As String
    Public modemPinOn As Boolean
    Public serialeLocalePortn As String

    'email impostazioni
    Public pop3addr As String
    Public pop3server As String
    Public pop3tcpPort As String
    Public pop3user As String
    Public pop3psw As String

    'elenco dei file name per il caricamento delle stazioni
    Public stazioniPath() As String = New String() {}
    ''' <summary>
    ''' Same order and count as stazioniPath: entry i is the clsRTUds loaded from stazioniPath(i),
    ''' which save and the lookups rely on.
    ''' </summary>
    Public stazioni As New ArrayList 'istanze delle stazioni

    Public backupSMS As Boolean
    Public backupEMAIL As Boolean
    Public backupFTP As Boolean

    ''' <summary>
    ''' modemBaud is an index into this table, not a rate: index 3 gives 9600.
    ''' </summary>
    Private bauds() As Integer = {1200, 2400, 4800, 9600, 14400, 19200, 38400, 57600, 115200}
    ''' <summary>
    ''' modemParity indexes this table: 0 is None, 1 is Even, 2 is Odd.
    ''' </summary>
    Private paritys() As IO.Ports.Parity = {IO.Ports.Parity.None, IO.Ports.Parity.Even, IO.Ports.Parity.Odd}

    ''' <summary>
    ''' Returns False if any read throws; fields read before the failure keep their new values.
    ''' </summary>
    Public Function load(ByVal filen As String) As Boolean

        Try
            '*** CARICAMENTO DELLA CONFIGURAZIONE SU FILE .ini
            filename = filen
            Dim cfg As New clsINI_Progetto 'classe di configurazione di progetto dell'applicazione

            cfg.loadCultura(filename) 'caricamento della cultura da ini

            descrizione = cfg.load_Descrizione 'caricamento della descrizione
            workingdir = cfg.load_Working_Dir()
            soundSMS = cfg.load_Sound_SMS()
            namedb = cfg.load_DBpath()
            csvpath = cfg.load_CSVpath()

            modemPortn = cfg.load_Modem_portn
            modemBaud = cfg.load_Modem_baud
            modemParity = cfg.load_Modem_parity
            modemCentroServiziTelefono = cfg.load_CentroServiziNumero
            modemCentroServiziPrefisso = cfg.load_CentroServiziPrefisso
            modemCentroServiziOn = cfg.load_CentroServiziOn
            modemPin = cfg.load_Pin
            modemPinOn = cfg.load_PinOn
            serialeLocalePortn = cfg.load_Seriale_Locale_portn

            pop3addr = cfg.load_email_indirizzo
            pop3server = cfg.load_pop3_server
            pop3tcpPort = cfg.load_pop3_tcpPort
            pop3user = cfg.load_pop3_user
            pop3psw = cfg.load_pop3_psw

            backupSMS = cfg.load_backup_sms()
            backupEMAIL = cfg.load_backup_email()
            backupFTP = cfg.load_backup_ftp()

            ' Both station lists are cleared first so a reload doesn't append to the previous
            ' project; each name listed in the ini is resolved to a file and loaded through
            ' addStazionePath.
            Dim stazs() As String = cfg.load_Stazioni()
            stazioni.Clear()
            stazioniPath = New String() {}
            For i As Integer = 0 To stazs.Length - 1
                addStazionePath(cfg.load_Stazione_File(stazs(i)))
            Next
            load = True
        Catch ex As Exception
            load = False
        End Try
    End Function

    Public Function save(ByVal filen As String, ByVal cult As String) As Boolean

        Try
            '*** SALVATAGGIO DELLA CONFIGURAZIONE SU FILE .ini
            filename = filen
            ' The old file is removed so the ini holds only what is written below, with no keys
            ' left from an earlier save.
            If IO.File.Exists(filen) = True Then IO.File.Delete(filen)

            Dim cfg As New clsINI_Progetto 'classe di configurazione di progetto dell'applicazione

            ' Culture is written first, together with the decimal separator of the current
            ' culture.
            cfg.saveCultura(filename, cult, Application.CurrentCulture.NumberFormat.CurrencyDecimalSeparator) 'salvataggio della cultura su ini

            cfg.save_Descrizione(descrizione) 'salvataggio della descrizione
            cfg.save_Working_Dir(workingdir)
            cfg.save_Sound_SMS(soundSMS)
            cfg.save_DBpath(namedb)
            cfg.save_CSVpath(csvpath)

            cfg.save_Modem_portn(modemPortn)
            cfg.save_Modem_baud(modemBaud)
            cfg.save_Modem_parity(modemParity)
            cfg.save_CentroServiziNumero(modemCentroServiziTelefono)
            cfg.save_CentroServiziPrefisso(modemCentroServiziPrefisso)
            cfg.save_CentroServiziOn(modemCentroServiziOn)
            cfg.save_Pin(modemPin)
            cfg.save_PinOn(modemPinOn)
            cfg.save_Seriale_Locale_portn(serialeLocalePortn)

            cfg.save_email_indirizzo(pop3addr)
            cfg.save_pop3_server(pop3server)
            cfg.save_pop3_tcpPort(pop3tcpPort)
            cfg.save_pop3_user(pop3user)
            cfg.save_pop3_psw(pop3psw)

            cfg.save_backup_sms(backupSMS)
            cfg.save_backup_email(backupEMAIL)
            cfg.save_backup_ftp(backupFTP)

            ' Pairs each station's name with the path at the same index, so both lists must have
            ' the same length.
            For i As Integer = 0 To stazioniPath.Length - 1
                Dim tmp As clsRTUds = stazioni(i)
                cfg.save_Stazione_File(tmp.nome, stazioniPath(i))
            Next
            save = True
        Catch ex As Exception
            save = False
        End Try
    End Function

    ''' <summary>
    ''' Service centre number with its prefix in front, e.g. prefix "00" and number "123" give
    ''' "00123"; empty when the option is off.
    ''' </summary>
    Public Function getCS() As String
        If modemCentroServiziOn = True Then
            Return modemCentroServiziPrefisso & modemCentroServiziTelefono
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Empty when the PIN option is off, whatever modemPin holds.
    ''' </summary>
    Public Function getPIN() As String
        If modemPinOn = True Then
            Return modemPin
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Grows the array by one slot: with two paths the upper bound becomes 2 and the new path goes
    ''' at index 2. The station is then loaded from the same path and appended, so indexes stay
    ''' matched.
    ''' </summary>
    Public Sub addStazionePath(ByRef p As String)
        ReDim Preserve stazioniPath(stazioniPath.Length)
        stazioniPath(stazioniPath.Length - 1) = p
        Dim s As New clsRTUds
        s.load(p)
        stazioni.Add(s) 'aggiunge una stazione
    End Sub

    ''' <summary>
    ''' Shifts later paths down one and drops the last slot: with three paths, removing index 1
    ''' copies path 2 into 1 and shrinks the array to two.
    ''' </summary>
    Public Sub removeStazione(ByVal ind As Integer)
        stazioni.RemoveAt(ind)
        For i As Integer = ind To stazioniPath.Length - 2
            stazioniPath(i) = stazioniPath(i + 1)
        Next
        ReDim Preserve stazioniPath(stazioniPath.Length - 2)
    End Sub

    ''' <summary>
    ''' Matches on the file name without extension, removes only the first match and does nothing
    ''' when none matches.
    ''' </summary>
    Public Sub removeStazione(ByVal nome As String)
        For i As Integer = 0 To stazioni.Count - 1
            If IO.Path.GetFileNameWithoutExtension(stazioniPath(i)) = nome Then
                removeStazione(i)
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Compares s with each station's file name stripped of folder and extension.
    ''' </summary>
    Public Function esisteStazione(ByVal s As String) As Boolean
        For i As Integer = 0 To stazioni.Count - 1
            If IO.Path.GetFileNameWithoutExtension(stazioniPath(i)) = s Then Return True
        Next
        Return False

    End Function

    ''' <summary>
    ''' modemBaud 5 selects 19200 in bauds and modemParity 0 selects None.
    ''' </summary>
    Public Sub svuota()
        filename = ""
        descrizione = ""
        workingdir = ""
        soundSMS = ""
        namedb = ""
        csvpath = ""
        modemPortn = ""
        modemBaud = 5
        modemParity = 0
        modemCentroServiziOn = False
        modemCentroServiziPrefisso = ""
        modemCentroServiziTelefono = ""
        modemPinOn = False
        modemPin = ""
        serialeLocalePortn = ""

        pop3addr = ""
        pop3server = ""
        pop3user = ""
        pop3tcpPort = ""
        pop3psw = ""

        stazioni.Clear()
        stazioniPath = New String() {}
    End Sub

    Public Function getModemBaud() As Integer
        Return bauds(modemBaud)
    End Function

    ''' <summary>
    ''' Returns the numeric value of the Parity enum, so index 1 (Even) gives 2 and index 2 (Odd)
    ''' gives 1.
    ''' </summary>
    Public Function getModemParity() As Integer
        Return paritys(modemParity)
    End Function

    ''' <summary>
    ''' Only GeneralPurpose stations are checked. On a match ind receives the station index and the
    ''' result is True; otherwise ind is left unchanged.
    ''' </summary>
    Public Function ricercaCODRTU(ByRef cod As Integer, ByRef ind As Integer) As Boolean
        For i As Integer = 0 To stazioni.Count - 1
            Dim s As clsRTUds = stazioni(i)
            With s
                If .tipo = clsRTUds.TipoStazione.GeneralPurpose Then
                    Dim c As clsRTUcfgGP = .cfg.mCfg
                    ' codRTU is held as hex text: "1A" parses to 26, which matches cod = 26.
                    Dim o As Integer = Convert.ToInt32(c.codRTU, 16)
                    If cod = o Then
                        ind = i
                        Return True
                    End If
                End If
            End With
        Next
        Return False
    End Function

    ''' <summary>
    ''' Returns the name of the first GeneralPurpose station whose phone number contains the given
    ''' text, or an empty string.
    ''' </summary>
    Public Function ricercaNumTel(ByRef numTel As String) As String
        Dim p As String = numTel
        ' Quotes become spaces and are trimmed off the ends, so a quoted "12345" is searched as
        ' 12345.
        If p.Contains(Chr(34)) Then 'contiene i due apici dispari
            p = p.Replace(Chr(34), " ")
            p = p.Trim
        End If
        For i As Integer = 0 To stazioni.Count - 1
            Dim s As clsRTUds = stazioni(i)
            With s
                If .tipo = clsRTUds.TipoStazione.GeneralPurpose Then
                    If .getNumTelefono.Contains(p) Then Return .nome
                End If
            End With
        Next
        Return ""
    End Function


End Class
