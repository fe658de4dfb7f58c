' Runs datastore jobs on a background thread: a manual (local-link) or remote download of one
' station's files, and polling of SMS, email and FTP sources. Each start method creates a new
' thread on one worker routine. That worker loads the project selected in the INI file, creates
' the database tables, does its job and reports to the ucDSdownload control through frm. The
' started flag is raised before the thread starts and cleared by the worker on every exit path,
' and isFermo reads it. The station index and the polling switch are set only by the constructor,
' so they stay fixed for the instance.
Imports System.IO
Imports System.IO.Ports
Imports Controlli
Imports System.DateTime


Public Class clsDSth

    Private th As Threading.Thread
    Private thstart As Threading.ThreadStart
    ''' <summary>
    ''' True from just before a worker thread starts until that worker ends or fails; isFermo
    ''' reports its negation.
    ''' </summary>
    Public started As Boolean
    ''' <summary>
    ''' Cleared by each start method; raised by ferma or by a start that fails.
    ''' </summary>
    Public daFermare As Boolean
    ''' <summary>
    ''' Control that receives status, station state and sound notifications from the worker threads.
    ''' </summary>
    Public frm As ucDSdownload
    ''' <summary>
    ''' Station downloaded by the manual and remote workers; -1 skips the download. It stays 0 when
    ''' the one-argument constructor is used.
    ''' </summary>
    Private indStazManuale As Integer
    ''' <summary>
    ''' When True, the manual and remote workers also poll SMS, email and FTP after the station
    ''' download.
    ''' </summary>
    Private lettSMSmanuale As Boolean


    '
    Public Sub startGestioneSMS()
        ' A new Thread is created on every call, so calling again while a worker runs starts a
        ' second worker that shares the same flags.
        Try
            thstart = New Threading.ThreadStart(AddressOf datastoreGestioneSMS)
            th = New Threading.Thread(thstart)
            ' started is raised before Start so that isFermo cannot report idle in the gap before
            ' the worker begins.
            started = True
            daFermare = False
            th.Start()
        Catch ex As Exception
            ' Reached if the thread cannot be created or started; the flags are reset so the
            ' instance reads as stopped.
            started = False
            daFermare = True
            mLog.addLog(My.Resources.DS_sms & My.Resources.DS_errore_eccezione & " : " & ex.ToString)
            frm.setStatoDsThread(True, My.Resources.DS_sms & My.Resources.DS_start_SMS_err)
        End Try
    End Sub
    '
    Public Sub startLocale()
        ' A local download runs the manual worker; there is no separate thread routine for it.
        startManuale()
    End Sub
    '
    Public Sub startRemoto()
        Try
            thstart = New Threading.ThreadStart(AddressOf datastoreDownloadRemoto)
            th = New Threading.Thread(thstart)
            started = True
            daFermare = False
            th.Start()
        Catch ex As Exception
            started = False
            daFermare = True
            mLog.addLog(My.Resources.DS_dr & My.Resources.DS_errore_eccezione & " : " & ex.ToString)
            frm.setStatoDsThread(True, My.Resources.DS_dr & My.Resources.DS_start_remoto_err)
        End Try
    End Sub
    '
    Public Sub startManuale()
        Try
            thstart = New Threading.ThreadStart(AddressOf datastoreDownloadManuale)
            th = New Threading.Thread(thstart)
            started = True
            daFermare = False
            th.Start()
        Catch ex As Exception
            started = False
            daFermare = True
            mLog.addLog(My.Resources.DS_dml & My.Resources.DS_errore_eccezione & " : " & ex.ToString)
            frm.setStatoDsThread(True, My.Resources.DS_dml & My.Resources.DS_start_manuale_err)
        End Try
    End Sub
    '
    Public Sub ferma()
        Try
            ' Only raises the flag; it neither waits for nor aborts the thread, and isFermo keeps
            ' following started.
            daFermare = True
        Catch ex As Exception
            mLog.addLog(My.Resources.DS_err & My.Resources.DS_errore_eccezione & " : " & ex.ToString)
            frm.setStatoDsThread(True, My.Resources.DS_err)
        End Try
    End Sub
    '
    Public Function isFermo() As Boolean
        Try
            ' Idle means started is False, which every worker clears when it ends.
            If Not started Then Return True
            Return False
        Catch ex As Exception
            mLog.addLog(My.Resources.DS_err & My.Resources.DS_errore_eccezione & " : " & ex.ToString)
            frm.setStatoDsThread(True, My.Resources.DS_err)
            isFermo = False
        End Try
    End Function

    ''' <summary>
    ''' Picks the next GP station whose daily access window is open now, marking each pick in
    ''' stazioniLette so that repeated calls visit each station once. stazioniLette needs at least
    ''' one slot per station.
    ''' </summary>
    Private Function esisteStazioneDaCollegare(ByRef prj As clsProgetto, ByRef stazioniLette() As Boolean, ByRef indStaz As Integer) As Boolean
        Dim adesso As DateTime = Now
        Dim i As Integer
        Dim c As clsRTUds
        Dim gp As clsRTUcfgGP
        Dim adessoSecondi, accessoSecondi As Integer

        For i = 0 To prj.stazioni.Count - 1
            If stazioniLette(i) Then Continue For
            c = prj.stazioni.Item(i)
            ' Stations disabled for download or with no files are marked read, so they never count
            ' as pending.
            If c.abilitatoDownload And c.files.Length > 0 Then
                If c.tipo = clsRTUds.TipoStazione.GeneralPurpose Then
                    gp = c.cfg.mCfg
                    ' Times are compared as seconds since midnight at minute resolution. For
                    ' example, oraAcc 10:30 gives 37800; with durataAcc 600 the window is 37800 to
                    ' 38399, so 10:35 (38100) selects the station and 10:40 (38400) does not.
                    accessoSecondi = gp.oraAcc.Hour * 3600 + gp.oraAcc.Minute * 60
                    adessoSecondi = adesso.Hour * 3600 + adesso.Minute * 60
                    If adessoSecondi >= accessoSecondi And adessoSecondi < accessoSecondi + gp.durataAcc Then
                        indStaz = i
                        stazioniLette(i) = True
                        Return True
                    End If
                End If
            Else
                stazioniLette(i) = True
            End If
        Next
        ' No window is open now: returns True while any station is still unread, so the caller can
        ' wait and retry, and False once all stations are read.
        indStaz = -1
        For i = 0 To stazioniLette.Length - 1
            If Not stazioniLette(i) Then Return True
        Next
        '   nessuna stazione
        Return False
    End Function


    ''' <summary>
    ''' Opens the remote link, downloads, then closes it; the download result is returned and the
    ''' disconnect result is ignored. A failed connect returns False without downloading.
    ''' </summary>
    Private Function downloadRemotoStazioneFiles(ByRef prj As clsProgetto, ByVal indStaz As Integer) As Boolean
        Dim stz As clsRTUds = prj.stazioni.Item(indStaz)
        Dim op As New clsOperazioniProgetto
        op.setProgetto(prj)
        op.setStazione(indStaz)
        If op.connettiRemoto() Then
            downloadRemotoStazioneFiles = downloadStazioneFiles(op)
            If op.disconnettiRemoto() Then
            Else
            End If
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Reads the station's files in list order and stores each one before moving to the next. The
    ''' first read or insert failure returns False, leaving the earlier files stored and the rest
    ''' unread. Any PC file kind returns False. Non-GP stations and an empty file list return True
    ''' without reading.
    ''' </summary>
    Private Function downloadStazioneFiles(ByRef op As clsOperazioniProgetto) As Boolean
        Dim stz As clsRTUds = op.getStazione
        If stz.tipo = clsRTUds.TipoStazione.GeneralPurpose Then

            ' ****** scarica tutti i files      -----------------------------
            For i As Integer = 0 To stz.files.Length - 1
                If stz.files(i).fileTipo = clsDSfile.TipoFile.File0_GP Then
                    ' Each file gets a fresh reader, which is filled for the entry's
                    ' recordStart..recordStop range and then written by insertDB.
                    Dim file0 As New clsFileDati_file0_GP(op.getProgetto, op.getIndiceStazione)
                    If op.letturaGPfile0(Me, file0, stz.files(i).recordStart, stz.files(i).recordStop) Then
                        If file0.insertDB() Then
                        Else
                            '   errore inserimento DB
                            Return False
                        End If
                    Else
                        ' errore lettura file
                        Return False
                    End If
                ElseIf stz.files(i).fileTipo = clsDSfile.TipoFile.File1_GP Then
                    Dim file1 As New clsFileDati_file1_GP(op.getProgetto, op.getIndiceStazione)
                    If op.letturaGPfile1(Me, file1, stz.files(i).recordStart, stz.files(i).recordStop) Then
                        If file1.insertDB() Then
                        Else
                            '   errore inserimento DB
                            Return False
                        End If
                    Else
                        ' errore lettura file
                        Return False
                    End If
                Else
                    Return False
                End If
            Next
        Else
        End If
        Return True
    End Function
    '
    Private Function downloadLocaleStazioneFiles(ByRef prj As clsProgetto, ByVal indStaz As Integer) As Boolean
        ' Unlike the remote path, an empty file list returns False here before any connection is
        ' made.
        Dim stz As clsRTUds = prj.stazioni.Item(indStaz)
        Dim loc As clsOperazioniProgetto
        If stz.files.Length = 0 Then
            Return False
        Else
            loc = New clsOperazioniProgetto
            loc.setProgetto(prj)
            loc.setStazione(indStaz)
            If loc.connettiLocale() Then
                ' Same connect, download, disconnect sequence as the remote path; the disconnect
                ' result does not change the return value.
                downloadLocaleStazioneFiles = downloadStazioneFiles(loc)
                If loc.disconnettiLocale() Then
                Else
                End If
            Else
                Return False
            End If
        End If

    End Function

    ''' <summary>
    ''' Thread body for a local download of station indStazManuale, optionally followed by SMS,
    ''' email and FTP polling.
    ''' </summary>
    Public Sub datastoreDownloadManuale()
        Dim db As clsDBdatastore
        Dim ini As clsINI_Datastore
        Dim indStaz As Integer
        Dim prj As clsProgetto
        Dim smsLetti As Boolean

        Try
            mLog.addLog(My.Resources.DS_dml & My.Resources.DS_inizio)
            ini = New clsINI_Datastore(mFrmMain.inifile)
            prj = New clsProgetto
            If Not prj.load(ini.load_progetto_selezionato) Then
                frm.setStatoDsThread(True, My.Resources.DS_dml & My.Resources.DS_errore_progetto)
                started = False
                Exit Sub
            Else
                mLog.addLog(My.Resources.DS_dml & My.Resources.DS_caricatoProgetto)
            End If
            '
            db = New clsDBdatastore(prj, -1)
            If Not db.creaTabelle Then
                frm.setStatoDsThread(True, My.Resources.DS_dml & My.Resources.DS_errore_tabelle)
                started = False
                Exit Sub
            Else
                mLog.addLog(My.Resources.DS_dml & My.Resources.DS_createTabelle)
            End If
            '
            smsLetti = False
            indStaz = indStazManuale
            If indStaz <> -1 Then
                ' The station's row in frm becomes OkDownload or ErroreDownload, stamped with the
                ' time in dd/MM/yyyy HH:mm:ss format.
                If downloadLocaleStazioneFiles(prj, indStaz) Then
                    frm.setStazioneStatoThread(indStaz, ucDSdownload.statoDSstazione.OkDownload, My.Resources.DS_download_manuale_locale & Format(Now, "dd/MM/yyyy HH:mm:ss"))
                Else
                    frm.setStazioneStatoThread(indStaz, ucDSdownload.statoDSstazione.ErroreDownload, My.Resources.DS_download_manuale_locale_errore & Format(Now, "dd/MM/yyyy HH:mm:ss"))
                End If
            End If
            If lettSMSmanuale Then
                ' The negation sends True to frm when gestioneSMS fails, matching the
                ' True-on-error convention of setStatoDsThread.
                frm.setStatoSMSThread(Not gestioneSMS(prj))
                mLog.addLog(My.Resources.DS_dml & My.Resources.DS_lettiSMS)
                frm.setStatoEMAILThread(Not gestioneEMAIL(prj))
                mLog.addLog(My.Resources.DS_dasms & My.Resources.DS_lettiEMAIL)
                frm.setStatoFTPThread(Not gestioneFTP(prj))
                mLog.addLog(My.Resources.DS_dasms & My.Resources.DS_lettiFTP)
            End If
            ' Clears the error state on frm. This is reached whenever the project and tables load,
            ' whatever the station download returned.
            frm.setStatoDsThread(False, "")
            started = False
            mLog.addLog(My.Resources.DS_dml & My.Resources.DS_fine)
        Catch ex As Exception
            mLog.addLog(My.Resources.DS_dml & My.Resources.DS_errore_eccezione & " : " & ex.ToString)
            frm.setStatoDsThread(True, My.Resources.DS_dml & My.Resources.DS_err)
            started = False
        End Try
    End Sub
    '
    Public Sub datastoreDownloadRemoto()
        Dim db As clsDBdatastore
        Dim ini As clsINI_Datastore
        Dim indStaz As Integer
        Dim prj As clsProgetto
        Dim smsLetti As Boolean

        Try
            mLog.addLog(My.Resources.DS_dmar & My.Resources.DS_inizio)
            ini = New clsINI_Datastore(mFrmMain.inifile)
            prj = New clsProgetto
            If Not prj.load(ini.load_progetto_selezionato) Then
                frm.setStatoDsThread(True, My.Resources.DS_dmar & My.Resources.DS_errore_progetto)
                started = False
                Exit Sub
            Else
                mLog.addLog(My.Resources.DS_dmar & My.Resources.DS_caricatoProgetto)
            End If
            '
            db = New clsDBdatastore(prj, -1)
            If Not db.creaTabelle Then
                frm.setStatoDsThread(True, My.Resources.DS_dmar & My.Resources.DS_errore_tabelle)
                started = False
                Exit Sub
            Else
                mLog.addLog(My.Resources.DS_dmar & My.Resources.DS_createTabelle)
            End If
            '
            smsLetti = False
            indStaz = indStazManuale
            If indStaz <> -1 Then
                If downloadRemotoStazioneFiles(prj, indStaz) Then
                    frm.setStazioneStatoThread(indStaz, ucDSdownload.statoDSstazione.OkDownload, My.Resources.DS_download_manuale_remoto & Format(Now, "dd/MM/yyyy HH:mm:ss"))
                Else
                    frm.setStazioneStatoThread(indStaz, ucDSdownload.statoDSstazione.ErroreDownload, My.Resources.DS_download_manuale_remoto_errore & Format(Now, "dd/MM/yyyy HH:mm:ss"))
                End If
            End If
            If lettSMSmanuale Then
                frm.setStatoSMSThread(Not gestioneSMS(prj))
                mLog.addLog(My.Resources.DS_dmar & My.Resources.DS_lettiSMS)
                frm.setStatoEMAILThread(Not gestioneEMAIL(prj))
                mLog.addLog(My.Resources.DS_dasms & My.Resources.DS_lettiEMAIL)
                frm.setStatoFTPThread(Not gestioneFTP(prj))
                mLog.addLog(My.Resources.DS_dasms & My.Resources.DS_lettiFTP)
            End If
            frm.setStatoDsThread(False, "")
            started = False
            mLog.addLog(My.Resources.DS_dmar & My.Resources.DS_fine)
        Catch ex As Exception
            mLog.addLog(My.Resources.DS_dmar & My.Resources.DS_errore_eccezione & " : " & ex.ToString)
            frm.setStatoDsThread(True, My.Resources.DS_dmar & My.Resources.DS_err)
            started = False
        End Try
    End Sub
    '
    '
    '
    Public Sub datastoreGestioneSMS()
        Dim db As clsDBdatastore
        Dim ini As clsINI_Datastore
        Dim prj As clsProgetto

        Try
            mLog.addLog(My.Resources.DS_dasms & My.Resources.DS_inizio)
            ini = New clsINI_Datastore(mFrmMain.inifile)
            prj = New clsProgetto
            If Not prj.load(ini.load_progetto_selezionato) Then
                frm.setStatoDsThread(True, My.Resources.DS_dasms & My.Resources.DS_errore_progetto)
                started = False
                Exit Sub
            Else
                mLog.addLog(My.Resources.DS_dasms & My.Resources.DS_caricatoProgetto)
            End If
            db = New clsDBdatastore(prj, -1)
            If Not db.creaTabelle Then
                frm.setStatoDsThread(True, My.Resources.DS_dml & My.Resources.DS_errore_tabelle)
                started = False
                Exit Sub
            Else
                mLog.addLog(My.Resources.DS_dasms & My.Resources.DS_createTabelle)
            End If
            '
            frm.setStatoSMSThread(Not gestioneSMS(prj))
            mLog.addLog(My.Resources.DS_dasms & My.Resources.DS_lettiSMS)
            frm.setStatoEMAILThread(Not gestioneEMAIL(prj))
            mLog.addLog(My.Resources.DS_dasms & My.Resources.DS_lettiEMAIL)
            frm.setStatoFTPThread(Not gestioneFTP(prj))
            mLog.addLog(My.Resources.DS_dasms & My.Resources.DS_lettiFTP)
            '
            frm.setStatoDsThread(False, "")
            started = False
            mLog.addLog(My.Resources.DS_dasms & My.Resources.DS_fine)
            '
        Catch ex As Exception
            mLog.addLog(My.Resources.DS_dasms & My.Resources.DS_errore_eccezione & " : " & ex.ToString)
            frm.setStatoDsThread(True, My.Resources.DS_dasms & My.Resources.DS_err)
            started = False
        End Try
    End Sub

    ''' <summary>
    ''' Returns False if reading SMS or storing new messages fails, and True when nothing is new or
    ''' all new messages were stored. The sound plays before the insert, so it plays even if storing
    ''' then fails.
    ''' </summary>
    Private Function gestioneSMS(ByRef prj As clsProgetto) As Boolean
        Dim sms As clsDatastoreSMS

        sms = New clsDatastoreSMS(prj)
        If sms.getSMS Then
            If sms.newSMS() Then
                frm.suonoSMSThread()
                '   inserisce nel data base
                If sms.insertDB Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return True
            End If
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Always returns True, so the email status sent to frm never shows an error; the sound plays
    ''' only when getEMAILs reports messages.
    ''' </summary>
    Private Function gestioneEMAIL(ByRef prj As clsProgetto) As Boolean
        Dim email As clsDatastoreEMAIL

        email = New clsDatastoreEMAIL(prj)
        If email.getEMAILs() Then
            frm.suonoSMSThread()
            email.processEMAILs()
        Else
            '   nessuna EMAIL disponibile
        End If
        Return True
    End Function
    ''' <summary>
    ''' Works like gestioneEMAIL: always returns True, and plays the sound only when getFTPfiles
    ''' reports files.
    ''' </summary>
    Private Function gestioneFTP(ByRef prj As clsProgetto) As Boolean
        Dim ftp As clsDatastoreFTP

        ftp = New clsDatastoreFTP(prj)
        If ftp.getFTPfiles() Then
            frm.suonoSMSThread()
            ftp.processFTPfiles()
        Else
            '   nessun file FTP disponibile
        End If
        Return True
    End Function
    '
    '
    Public Function getDate(ts As String) As String
        Try
            Dim dat As String
            Dim tim As String
            Dim apps() As String
            apps = Split(ts, ",")
            tim = apps(1).Substring(0, 8)
            ' CDate reads the date in the current culture. The yy/MM/dd round trip then re-parses
            ' it in that same culture, where '/' means the culture's date separator and the
            ' two-digit year follows the culture's century rule.
            dat = Format(CDate(apps(0).Substring(1)), "yy/MM/dd")
            dat = Format(Date.ParseExact(dat, "yy/MM/dd", System.Globalization.CultureInfo.CurrentCulture), "dd/MM/yyyy")
            getDate = dat & " " & tim
        Catch ex As Exception
            ' Any failure (no comma, a time part shorter than 8 characters, an unreadable date)
            ' returns the default DateTime rendered in the current culture instead of throwing.
            Dim d As New DateTime
            Dim s As DateTime = d
            getDate = s.ToString
        End Try
    End Function
    '
    '
    Public Sub New(ByRef f As ucDSdownload)
        started = False
        daFermare = False
        frm = f
    End Sub
    ''' <summary>
    ''' An indStaz of -1 makes the manual and remote workers skip the download; with leggiSMS True,
    ''' they then only poll.
    ''' </summary>
    Public Sub New(ByRef f As ucDSdownload, ByVal indStaz As Integer, leggiSMS As Boolean)
        started = False
        daFermare = False
        frm = f
        indStazManuale = indStaz
        lettSMSmanuale = leggiSMS
    End Sub
End Class
