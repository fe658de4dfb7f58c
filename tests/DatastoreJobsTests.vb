' The datastore jobs of ucDSdownload as the main window runs them, against the stand-ins of stubs/start
' (station and modem on /dev/ttyS90-93, SMS folder $RTU_SMS, POP3 127.0.0.1:1100 mailbox under $RTU_MAIL,
' FTP 127.0.0.1:2121 folder $RTU_FTP). Without the stand-ins these tests fail.
Public Class DatastoreJobsTests
    Implements IDisposable

    Private dir As String = Path.Combine(Path.GetTempPath(), "dsjobs_" & Guid.NewGuid.ToString("N"))
    Private ftpDir As String = Path.Combine(cartella("RTU_FTP", "/tmp/rtu-ftp"), "dsjobs")
    Private prj As New clsProgetto
    Private frm As frmDatastore
    Private uc As ucDSdownload
    Private cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture

    Private Shared Function cartella(ByVal env As String, ByVal predefinita As String) As String
        Dim s As String = Environment.GetEnvironmentVariable(env)
        Return If(String.IsNullOrEmpty(s), predefinita, s)
    End Function

    Private Shared Function modello(ByVal nome As String) As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, nome)
    End Function

    ' A project made with the program's own save code: one GP station 00A1 that dials any number, files 0
    ' and 1 records 0-1, power-on window now, FTP address on the local server; then the main window, the
    ' project selected in its application ini, and the datastore shown as the home menu does.
    Public Sub New()
        Directory.CreateDirectory(dir)
        Directory.CreateDirectory(ftpDir)
        Assert.True(prj.load(modello(nomeProgettoDefault)))
        prj.workingdir = dir
        prj.filename = Path.Combine(dir, "Impianto.prjds")
        prj.namedb = Path.Combine(dir, "Impianto.mdb")
        File.Copy(modello("Vuoto.mdb"), prj.namedb)
        prj.modemPortn = "/dev/ttyS92"
        prj.serialeLocalePortn = "/dev/ttyS90"
        prj.pop3server = "127.0.0.1" : prj.pop3tcpPort = "1100" : prj.pop3user = "datastore" : prj.pop3psw = "datastore"
        prj.backupEMAIL = True
        prj.backupFTP = True
        prj.soundSMS = Path.Combine(dir, "sms.wav")
        Dim staz As New clsRTUds
        Assert.True(staz.load(modello(nomeStazioneDefault)))
        staz.nome = "Pozzo"
        staz.abilitatoDownload = True
        staz.numTelefono = "3331234567"
        staz.addFile(New clsDSfile(clsDSfile.TipoFile.File0_GP, 0, 1))
        staz.addFile(New clsDSfile(clsDSfile.TipoFile.File1_GP, 0, 1))
        Dim gp As clsRTUcfgGP = staz.cfg.mCfg
        gp.codRTU = "00A1"
        gp.oraAcc = Now
        gp.ftp_address = "ftpput://datastore:datastore@127.0.0.1:2121/dsjobs/dati_"
        Dim fn As String = Path.Combine(dir, "Pozzo.urtu")
        Assert.True(staz.save(fn, "it") And staz.cfg.save(fn, "it") And gp.save(fn, "it"))
        prj.addStazionePath(fn)
        Assert.True(prj.save(prj.filename, "it"))
        Assert.True(prj.load(prj.filename))

        frm = Global.MICRO_RTU_GP_CONFIGURATOR.My.MyProject.Forms.frmDatastore    ' the main window the program starts
        frm.inifile = Path.Combine(dir, "MICRO-RTU_GP_CONFIGURATOR.ini")   ' the user's ini stays as it is
        Dim ini As New clsINI_Datastore(frm.inifile)
        ini.save_progetto_selezionato(prj.filename)
        uc = frm.UcDSdownload1
        frm.Show()
        chiama("UcDSprincipale1_datastore", frm)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            attendi()
        Finally
            Global.MICRO_RTU_GP_CONFIGURATOR.My.MyProject.Forms.frmDatastore = Nothing
            Threading.Thread.CurrentThread.CurrentCulture = cultura
            Threading.Thread.CurrentThread.CurrentUICulture = cultura
            Directory.Delete(dir, True)
            Directory.Delete(ftpDir, True)
        End Try
    End Sub

    Private Shared Sub chiama(ByVal nome As String, ByVal o As Object, ByVal ParamArray args() As Object)
        o.GetType().GetMethod(nome, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(o, args)
    End Sub

    Private Sub premi(ByVal nome As String)
        chiama(nome & "_Click", uc, Nothing, EventArgs.Empty)
    End Sub

    Private Function worker() As clsDSth
        Return GetType(ucDSdownload).GetField("thDS", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(uc)
    End Function

    ' Runs the message loop (the worker reports through Invoke) until the worker started last has ended.
    Private Sub attendi(Optional ByVal secondi As Integer = 60)
        Dim fine As Date = Now.AddSeconds(secondi)
        Do
            Application.DoEvents()
            If worker() Is Nothing OrElse worker.isFermo Then Exit Do
            Assert.True(Now < fine, "the datastore worker did not end")
            Threading.Thread.Sleep(20)
        Loop
        Application.DoEvents()
    End Sub

    ' Answers the next modal dialog of type T as the user would (the timer ticks inside its ShowDialog).
    Private Shared Sub rispondi(Of T As Form)(ByVal azione As Action(Of T))
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                For Each f As Form In Application.OpenForms
                                    If TypeOf f Is T AndAlso f.Visible Then
                                        tm.Dispose()
                                        azione(CType(f, T))
                                        Exit For
                                    End If
                                Next
                            End Sub
        tm.Start()
    End Sub

    Private Function traccia(ByVal variabile As Integer, ByVal sms As Boolean, ByVal dati As Boolean) As DataTable
        Dim dt As DataTable = Nothing
        Assert.True(New clsDBdatastore(prj, 0).select_Traccia(variabile, sms, dati, New Date(2000, 1, 1), New Date(2100, 1, 1), dt))
        Return dt
    End Function

    Private Shared Function righe(ByVal lv As ListView) As List(Of String)
        Dim l As New List(Of String)
        For Each i As ListViewItem In lv.Items
            l.Add(i.SubItems(1).Text)
        Next
        Return l
    End Function

    Private Sub mail(ByVal oggetto As String, ByVal ParamArray testo() As String)
        Dim d As String = Path.Combine(cartella("RTU_MAIL", "/tmp/rtu-mail"), "datastore", "Maildir", "new")
        File.WriteAllText(Path.Combine(d, Guid.NewGuid.ToString("N") & ".dsjobs"), "From: rtu@127.0.0.1" & vbCrLf & "To: datastore@127.0.0.1" & vbCrLf &
                          "Subject: " & oggetto & vbCrLf & vbCrLf & String.Join(vbCrLf, testo) & vbCrLf)
    End Sub

    ' Manual SMS/e-mail/FTP pass: the modem's SMS are read and removed, RP and EV land in the measurements
    ' and the processed list, an unknown text in the unhandled list; the SMS sound plays the project's file.
    <Fact>
    Public Sub PassaggioSMS_RPeEVElaborati_IgnotoNonGestito()
        Dim smsDir As String = cartella("RTU_SMS", "/tmp/rtu-sms")
        Dim testi() As String = {ConfiguratorCoreTests.testoRP, ConfiguratorCoreTests.testoEV, "CIAO"}
        For i As Integer = 0 To 2
            File.WriteAllLines(Path.Combine(smsDir, (91 + i) & ".txt"), {"+393331234567", "24/03/01,08:05:10+04", testi(i)})
        Next
        premi("btnAvviaManSMS")
        attendi()
        Assert.False(File.Exists(Path.Combine(smsDir, "91.txt")))
        Assert.Equal(prj.soundSMS, frm.AxWindowsMediaPlayer1.URL)
        Assert.Equal(Global.MICRO_RTU_GP_CONFIGURATOR.My.Resources.DS_Ok, uc.txtDsStatoSMS.Text)
        Dim ain1 As DataTable = traccia(0, True, False)
        Assert.Equal(2, ain1.Rows.Count)
        Assert.Equal(New Date(2024, 2, 29, 10, 32, 45), ain1.Rows(0)("DataOra"))
        Assert.Equal(New Date(2024, 3, 1, 8, 5, 0), ain1.Rows(1)("DataOra"))
        ' the two lists as their buttons show them (and the SMS report); OK and Esci give the windows back
        Dim elaborati As List(Of String) = Nothing, nonGestiti As List(Of String) = Nothing, stazione As String = ""
        Dim dopoReport As Boolean
        rispondi(Of frmSMSelaborati)(Sub(f)
                                         elaborati = righe(f.UcSMSelaborati1.lvSMS)
                                         rispondi(Of frmReportSMS)(Sub(r) r.btnOK.PerformClick())
                                         f.UcSMSelaborati1.btnReport.PerformClick()
                                         dopoReport = f.Enabled
                                         f.Enabled = True         ' else a failing run would wait here for ever
                                         f.UcSMSelaborati1.btnEsci.PerformClick()
                                     End Sub)
        premi("btnSMSelab")
        rispondi(Of frmSMSnonGestiti)(Sub(f)
                                          nonGestiti = righe(f.UcSMSnonGestiti1.lvSMS)
                                          stazione = f.UcSMSnonGestiti1.lvSMS.Items(0).SubItems(3).Text
                                          f.UcSMSnonGestiti1.btnEsci.PerformClick()
                                      End Sub)
        premi("btnSMSnonGestiti")
        Assert.Equal({testi(1), testi(0)}, elaborati)
        Assert.Equal({"CIAO"}, nonGestiti)
        Assert.Equal("Pozzo", stazione)
        Assert.True(dopoReport)
        Assert.True(frm.Enabled)
    End Sub

    ' E-mail in the same pass: a file-0 and a file-1 CSV body land in their tables, each mail is kept in
    ' the working folder (backupEMAIL) under its subject.
    <Fact>
    Public Sub PassaggioEMAIL_CsvFile0EFile1NelleTabelle()
        mail("00A1 file0", "DATE;TIME;AIN1;AIN2", "15/01/2024;10.00.00;1000;-250", "15/01/2024;10.01.00;2000;-500")
        mail("00A1 file1", "DATE;TIME;STATE;EVENT;AIN1;AIN2;T1;T2;T3;T4", "15/01/2024;11.00.00;10001;20001;3000;-3000;1;2;3;4")
        premi("btnAvviaManSMS")
        attendi()
        Assert.Equal(Global.MICRO_RTU_GP_CONFIGURATOR.My.Resources.DS_Ok, uc.txtDsStatoEMAIL.Text)
        Dim ain1 As DataTable = traccia(0, False, True)
        Assert.Equal(3, ain1.Rows.Count)
        Assert.Equal(New Date(2024, 1, 15, 10, 1, 0), ain1.Rows(1)("DataOra"))
        Dim tot4 As DataTable = traccia(5, False, True)
        Assert.Equal(New Date(2024, 1, 15, 11, 0, 0), Assert.Single(tot4.Rows)("DataOra"))
        Assert.Equal("4", tot4.Rows(0)("Valore"))
        Assert.True(File.Exists(Path.Combine(dir, "00A1 file0")))
    End Sub

    ' FTP in the same pass: the station's files (name = prefix + RTU code ...) are stored, removed from the
    ' server and kept in the working folder (backupFTP).
    <Fact>
    Public Sub PassaggioFTP_FileNelleTabelleETolto()
        File.WriteAllLines(Path.Combine(ftpDir, "dati_00A1_1.csv"), {"DATE;TIME;AIN1;AIN2", "16/01/2024;09.30.00;1500;-100"})
        premi("btnAvviaManSMS")
        attendi()
        Assert.Equal(Global.MICRO_RTU_GP_CONFIGURATOR.My.Resources.DS_Ok, uc.txtDsStatoFTP.Text)
        Assert.Equal(New Date(2024, 1, 16, 9, 30, 0), Assert.Single(traccia(0, False, True).Rows)("DataOra"))
        Assert.False(File.Exists(Path.Combine(ftpDir, "dati_00A1_1.csv")))
        Assert.True(File.Exists(Path.Combine(dir, "dati_00A1_1.csv")))

        ' Without backup, a file whose rows could not be stored (no database) stays in the working folder.
        prj.backupFTP = False
        prj.namedb = Path.Combine(dir, "manca", "Impianto.mdb")
        File.WriteAllLines(Path.Combine(ftpDir, "dati_00A1_2.csv"), {"DATE;TIME;AIN1;AIN2", "17/01/2024;09.30.00;1500;-100"})
        Dim ftp As New clsDatastoreFTP(prj)
        Assert.True(ftp.getFTPfiles())
        ftp.processFTPfiles()
        Assert.True(File.Exists(Path.Combine(dir, "dati_00A1_2.csv")))

        ' A file that can't be downloaded (a folder holds its name in the working folder) stays on the server.
        Directory.CreateDirectory(Path.Combine(dir, "dati_00A1_3.csv"))
        File.WriteAllLines(Path.Combine(ftpDir, "dati_00A1_3.csv"), {"DATE;TIME;AIN1;AIN2", "18/01/2024;09.30.00;1500;-100"})
        Assert.True(ftp.getFTPfiles())
        Assert.True(File.Exists(Path.Combine(ftpDir, "dati_00A1_3.csv")))
    End Sub

    ' Automatic start: the scheduler calls the station in its power-on window through the modem and stores
    ' the stand-in's records of files 0 and 1 with their device times; the row turns OK; Ferma stops.
    <Fact>
    Public Sub AvvioAutomatico_ScaricaFile0E1DallaStazione()
        premi("btnAvviaAut")
        Dim fine As Date = Now.AddSeconds(60)
        Do Until uc.lvStazioni.Items(0).SubItems(3).Text <> ""
            Application.DoEvents()
            Assert.True(Now < fine, "no download")
            Threading.Thread.Sleep(20)
        Loop
        attendi()
        Assert.Equal(Global.MICRO_RTU_GP_CONFIGURATOR.My.Resources.DS_Ok, uc.lvStazioni.Items(0).SubItems(1).Text)
        Dim ain1 As DataTable = traccia(0, False, True)
        Assert.Equal(6, ain1.Rows.Count)
        For s As Integer = 0 To 3
            Assert.Equal(New Date(2024, 1, 1, 0, s, 0), ain1.Rows(s)("DataOra"))
        Next
        Dim tot4 As DataTable = traccia(5, False, True)
        Assert.Equal(2, tot4.Rows.Count)
        Assert.Equal(New Date(2024, 1, 1, 2, 0, 0), tot4.Rows(1)("DataOra"))
        Assert.Equal("400001", tot4.Rows(1)("Valore"))
        premi("btnFerma")
        Assert.True(uc.btnAvviaAut.Enabled)
    End Sub

    ' Download manuale, collegamento locale: the dialog's local choice reads the selected station on the
    ' local line; when the worker ends the buttons come back.
    <Fact>
    Public Sub DownloadManualeLocale_ScaricaLaStazioneSelezionata()
        uc.lvStazioni.Items(0).Selected = True
        rispondi(Of frmDownloadManuale)(Sub(d) d.btnAvviaLocale.PerformClick())
        uc.btnAvviaMan.PerformClick()
        Assert.False(uc.btnAvviaMan.Enabled)
        attendi()
        Dim fine As Date = Now.AddSeconds(5)
        Do Until uc.btnAvviaMan.Enabled OrElse Now > fine       ' Timer1 sees the worker stopped
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.True(uc.btnAvviaMan.Enabled)
        Assert.Equal(Global.MICRO_RTU_GP_CONFIGURATOR.My.Resources.DS_Ok, uc.lvStazioni.Items(0).SubItems(1).Text)
        Assert.Equal(6, traccia(0, False, True).Rows.Count)
    End Sub

    ' Unhandled list, Modifica SMS: the text edited into a valid RP is processed and moves to the
    ' processed list.
    <Fact>
    Public Sub SMSNonGestitoCorrettoPassaTraGliElaborati()
        Dim s As New Controlli.clsSMS
        s.timeStamp = "24/02/29,10:32:50+04" : s.sender = "+393331234567" : s.message = ConfiguratorCoreTests.testoRP.Replace("COD:00A1", "COD:00A")
        Assert.True(New clsDBdatastore(prj, -1).creaTabelle)      ' as every datastore pass does first
        Assert.True(New clsDBdatastore(prj, -1).insert_SMSnonGestito(s))
        Using f As New frmSMSnonGestiti(prj.filename)
            Dim lista As ucSMSnonGestiti = f.UcSMSnonGestiti1
            f.Show()
            lista.lvSMS.Items(0).Selected = True
            rispondi(Of frmSMSedit)(Sub(e)
                                        e.txtSMS.Text = ConfiguratorCoreTests.testoRP
                                        e.btnOK.PerformClick()
                                    End Sub)
            lista.btnChangeSMS.PerformClick()
            Assert.Empty(righe(lista.lvSMS))
        End Using
        Using f As New frmSMSelaborati(prj.filename)
            Assert.Equal({ConfiguratorCoreTests.testoRP}, righe(f.UcSMSelaborati1.lvSMS))
        End Using
        Assert.Equal(1, traccia(0, True, False).Rows.Count)
    End Sub

    ' The report job from the home menu: an RP stored an hour ago is the row of trace 1 (AIN1) when Report
    ' is pressed and its table chosen; after the report form's OK the main window takes input again.
    <Fact>
    Public Sub Report_TabellaDellaTraccia_DalDatabase()
        Dim t As Date = Now.AddHours(-1)
        Dim gp As New clsGPsms(prj.stazioni(0))
        Assert.True(gp.decode("RP D> 10100001 1> 1234 2> -50 T: 10 20 30 40 0 0 0 0 0 0 @" & Format(t, "yy/MM/dd,HH.mm.ss") & " RTU/COD:00A1"))
        Assert.True(New clsDBdatastore(prj, -1).creaTabelle)          ' as every datastore run does first
        Assert.True(New clsDBdatastore(prj, 0).insert_GP_RP(gp))
        chiama("UcDSprincipale1_report", frm)
        Dim r As ucReport = frm.UcReport1
        Assert.True(r.Visible)
        r.UcReportTraccia1.cmbEnable.SelectedIndex = 1
        rispondi(Of frmSelezioneReport)(Sub(f) f.btnT1.PerformClick())
        rispondi(Of frmReportT)(Sub(f) f.btnOK.PerformClick())
        r.btnReport.PerformClick()
        Assert.Equal(1, r.ds.DataTable1.Rows.Count)
        Assert.Equal(traccia(0, True, False).Rows(0)("Valore"), r.ds.DataTable1(0).Valore)
        Application.DoEvents()
        Assert.True(frm.Enabled)
    End Sub

End Class
