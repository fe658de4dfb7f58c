' Station jobs of the configurator against the stand-ins of stubs/start (station on /dev/ttyS90,
' modem on /dev/ttyS92, Modbus address 1): without them running these tests fail.
Public Class StationJobsTests

    Private Const locale As String = "/dev/ttyS90"
    Private Const modem As String = "/dev/ttyS92"

    Private Shared Function campo(ByVal uc As ucProgetto, ByVal nome As String) As Object
        Return GetType(ucProgetto).GetField(nome, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(uc)
    End Function

    Private Shared Sub chiama(ByVal uc As ucProgetto, ByVal nome As String, ByVal ParamArray args() As Object)
        GetType(ucProgetto).GetMethod(nome, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(uc, args)
    End Sub

    ' Runs a button's handler, answering OK to every message it shows; gives back the messages.
    Private Shared Function premi(ByVal uc As ucProgetto, ByVal nome As String) As List(Of String)
        Dim visti As New List(Of String), risposti As New HashSet(Of Form)
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
                                       Dim m As frmVisualizzaMessaggio = TryCast(f, frmVisualizzaMessaggio)
                                       If m IsNot Nothing AndAlso m.Visible AndAlso risposti.Add(m) Then
                                           visti.Add(m.lblMsg.Text)
                                           m.btnOK.PerformClick()
                                       End If
                                   Next
                               End Sub
            t.Start()
            chiama(uc, nome & "_Click", Nothing, EventArgs.Empty)
        End Using
        Return visti
    End Function

    ' A project in a new folder: local line and modem on the stand-ins, one station from the
    ' template with a phone number, the given Modbus address and what cambia sets.
    Private Shared Function progetto(Optional ByVal indirizzo As Integer = 1, Optional ByVal cambia As Action(Of clsRTUcfgGP) = Nothing) As String
        Dim dir As String = cartella()
        Dim prj As New clsProgetto
        Assert.True(prj.load(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, nomeProgettoDefault)))
        prj.workingdir = dir
        prj.filename = Path.Combine(dir, "Impianto.prjds")
        prj.serialeLocalePortn = locale
        prj.modemPortn = modem
        Dim staz As New clsRTUds
        Assert.True(staz.load(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, nomeStazioneDefault)))
        staz.nome = "Pozzo"
        staz.numTelefono = "3331234567"
        Dim gp As clsRTUcfgGP = CType(staz.cfg.mCfg, clsRTUcfgGP)
        gp.addrModbus = indirizzo
        If cambia IsNot Nothing Then cambia(gp)
        Dim fn As String = Path.Combine(dir, "Pozzo.urtu")
        Assert.True(staz.save(fn, "it") And staz.cfg.save(fn, "it") And staz.cfg.mCfg.save(fn, "it"))
        prj.addStazionePath(fn)
        Assert.True(prj.save(prj.filename, "it"))
        Return prj.filename
    End Function

    ' The project loaded as btnLoadPrj_Click does after its file dialog, the station selected.
    Private Shared Function apri(ByVal file As String) As ucProgetto
        ' the main window, as at start: the log, the ini file and the messages' owner
        If mFrmMain Is Nothing Then mFrmMain = Global.MICRO_RTU_GP_CONFIGURATOR.My.MyProject.Forms.frmDatastore
        Dim uc As New ucProgetto
        uc.CreateControl()
        Dim prj As clsProgetto = CType(campo(uc, "prj"), clsProgetto)
        Assert.True(prj.load(file))
        chiama(uc, "copyFromPrj")
        chiama(uc, "setStato", 6)
        uc.lvStazioni.Items(0).Selected = True
        Return uc
    End Function

    ' Every value on the station pages, by control name.
    Private Shared Function valori(ByVal uc As ucProgetto) As Dictionary(Of String, String)
        Dim d As New Dictionary(Of String, String)
        Dim tabs() As Object = CType(campo(uc, "tabs"), Object())
        For p As Integer = 10 To 38
            If p <> 33 AndAlso p <> 34 Then raccogli(CType(tabs(p), Control), "", d)
        Next
        Return d
    End Function

    Private Shared Sub raccogli(ByVal c As Control, ByVal dove As String, ByVal d As Dictionary(Of String, String))
        For Each x As Control In c.Controls
            Dim k As String = dove & x.Name
            If TypeOf x Is TextBox Then
                d(k) = x.Text
            ElseIf TypeOf x Is NumericUpDown Then
                d(k) = CType(x, NumericUpDown).Value.ToString
            ElseIf TypeOf x Is ComboBox Then
                d(k) = CType(x, ComboBox).SelectedIndex.ToString
            ElseIf TypeOf x Is CheckBox Then
                d(k) = CType(x, CheckBox).Checked.ToString
            ElseIf TypeOf x Is DateTimePicker Then
                d(k) = CType(x, DateTimePicker).Value.ToString("HH:mm")
            Else
                raccogli(x, k & "/", d)
            End If
        Next
    End Sub

    Private Shared Function differenze(ByVal a As Dictionary(Of String, String), ByVal b As Dictionary(Of String, String)) As String
        Return String.Join("; ", a.Keys.Where(Function(k) a(k) <> b(k)).Select(Function(k) k & ": " & a(k) & " <> " & b(k)))
    End Function

    ' A station far from the template on the pages that "parziale" sends.
    Private Shared Sub configurazione(ByVal gp As clsRTUcfgGP)
        gp.codRTU = "00a1" : gp.codLoc = "0b02" : gp.pinEn = True : gp.pin = "1234" : gp.csEn = True : gp.cs = "3359609600"
        gp.telefono = "3471234567" : gp.telefono2on = True : gp.telefonoPrefisso2 = "+41" : gp.telefono2 = "791234567"
        gp.oraAcc = New Date(2000, 1, 1, 6, 30, 0) : gp.durataAcc = 300 : gp.freqAcc = 2 : gp.freqInvio = 1
        gp.TMR1 = New Date(2000, 1, 1, 7, 2, 0) : gp.TMR1mode = 2 : gp.TMR2 = New Date(2000, 1, 1, 4, 15, 0) : gp.TMR2mode = 7
        gp.CIAch1fs = 5 : gp.CIAfreqCamp = 3 : gp.CIAfreqSave = 4 : gp.TMRsecondi = 30 : gp.CODdurataImpulso = 5
        gp.gprs_apn = "ibox.tim.it" : gp.gprs_dns1 = "10.0.0.1" : gp.smtp_server = "127.0.0.1" : gp.smtp_to = "a@b.it"
        gp.ftp_address = "ftpput://datastore:datastore@127.0.0.1:2121/rtu" : gp.pop3_server = "127.0.0.1" : gp.pop3_tcpPort = "1100"
        gp.send_mode = &H305 : gp.file_send_delay = 15 : gp.sogliaBat = 11.4
    End Sub

    ' Send (parziale) and read it back into another project's station, locally: the station pages
    ' show what was sent (the codes as hex numbers).
    <Fact>
    Public Sub InviaELeggiConfigurazioneParzialeLocale()
        Dim inviati As Dictionary(Of String, String)
        Using uc As ucProgetto = apri(progetto(cambia:=AddressOf configurazione))
            premi(uc, "btnStazioneInvia")
            inviati = valori(uc)
            Assert.Empty(premi(uc, "btnStazioneInviaLocaleCFGparziale"))
        End Using
        Using uc As ucProgetto = apri(progetto())
            premi(uc, "btnStazioneLeggi")
            Assert.Empty(premi(uc, "btnStazioneLeggiLocaleCFGparziale"))
            Assert.Equal(10, CInt(campo(uc, "stato")))
            Dim letti As Dictionary(Of String, String) = valori(uc)
            Assert.Equal("a1 b02", letti("txtStazioneCodRTU") & " " & letti("txtStazioneCodLoc"))
            letti("txtStazioneCodRTU") = "00a1"
            letti("txtStazioneCodLoc") = "0b02"
            Assert.Equal("", differenze(inviati, letti))
        End Using
    End Sub

    ' The same jobs through the modem: a data call to the station, hung up after the job.
    <Fact>
    Public Sub InviaELeggiConfigurazioneParzialeRemoto()
        Using uc As ucProgetto = apri(progetto(cambia:=Sub(gp) gp.gprs_apn = "web.omnitel.it"))
            premi(uc, "btnStazioneInvia")
            Assert.Empty(premi(uc, "btnStazioneInviaRemotoCFGparziale"))
        End Using
        Using uc As ucProgetto = apri(progetto())
            premi(uc, "btnStazioneLeggi")
            Assert.Empty(premi(uc, "btnStazioneLeggiRemotoCFGparziale"))
            Assert.Equal("web.omnitel.it", uc.txtGPRS_APN.Text)
        End Using
    End Sub

    ' Labels, event enables and the state machine (completa) sent and read back, locally.
    <Fact>
    Public Sub InviaELeggiConfigurazioneCompletaLocale()
        Dim inviati As Dictionary(Of String, String)
        Using uc As ucProgetto = apri(progetto(cambia:=Sub(gp)
                                                           For i As Integer = 0 To 31
                                                               gp.label(i) = "Evento " & i
                                                               gp.record_Evento(i) = i Mod 2 = 1
                                                               gp.send_SMS_Evento(i) = i Mod 4 = 0
                                                               For j As Integer = 0 To 3
                                                                   gp.fsmEventi(j, i) = (i + j) Mod 3 = 0
                                                                   If (i + j) Mod 5 = 0 Then gp.fsm(j, i) = &HA000 Or &H100 Or 4 Or 8
                                                               Next
                                                           Next
                                                       End Sub))
            premi(uc, "btnStazioneInvia")
            inviati = valori(uc)
            Assert.Empty(premi(uc, "btnStazioneInviaLocaleCFGcompleta"))
        End Using
        Using uc As ucProgetto = apri(progetto())
            premi(uc, "btnStazioneLeggi")
            Assert.Empty(premi(uc, "btnStazioneLeggiLocaleCFGcompleta"))
            Assert.Equal("", differenze(inviati, valori(uc)))
        End Using
    End Sub

    ' Date and time: sent from the pickers and read back, then the PC time (sync), locally; read
    ' through the modem.
    <Fact>
    Public Sub DataOraInviataLettaESincronizzata()
        Using uc As ucProgetto = apri(progetto())
            premi(uc, "btnStazioneImpostaDataOra")
            uc.dataStazioneModifica.Value = New Date(2031, 5, 6)
            uc.oraStazioneModifica.Value = New Date(2000, 1, 1, 7, 8, 9)
            Assert.Empty(premi(uc, "btnStazioneInviaLocaleDataOra"))
            premi(uc, "btnStazioneLeggiDataOraPC")
            Assert.Empty(premi(uc, "btnStazioneLeggiLocaleDataOra"))
            Dim letta As Date = uc.dataStazioneModifica.Value.Date + uc.oraStazioneModifica.Value.TimeOfDay
            Assert.InRange(letta, New Date(2031, 5, 6, 7, 8, 9), New Date(2031, 5, 6, 7, 8, 19))

            Assert.Empty(premi(uc, "btnStazioneSyncLocaleDataOra"))
            Assert.Empty(premi(uc, "btnStazioneLeggiRemotoDataOra"))
            letta = uc.dataStazioneModifica.Value.Date + uc.oraStazioneModifica.Value.TimeOfDay
            Assert.InRange(letta, Now.AddSeconds(-30), Now.AddSeconds(1))
        End Using
    End Sub

    ' Test readings: Avvia shows the stand-in's values, Ferma closes the line.
    <Fact>
    Public Sub TestMostraLeLettureEFermaChiude()
        Using uc As ucProgetto = apri(progetto())
            premi(uc, "btnStazioneTest")
            premi(uc, "btnStazioneTestLocale")
            Assert.Equal(33, CInt(campo(uc, "stato")))
            Assert.Empty(premi(uc, "btnStazioneTestGPavvia"))
            Assert.True(uc.tmrTest.Enabled)
            Assert.Equal("3d01 2.7 15", uc.txtStazioneTestGPcodFornitore.Text & " " & uc.txtStazioneTestGPversFirmware.Text & " " & uc.txtStazioneTestGPgiorniFunz.Text)
            Assert.Equal("12.6 21.5", uc.txtStazioneTestGPtensBatteria.Text & " " & uc.txtStazioneTestGPtemp.Text)
            Assert.Equal("15 18 21", uc.txtStazioneTestCSQmin.Text & " " & uc.txtStazioneTestCSQmed.Text & " " & uc.txtStazioneTestCSQmax.Text)
            Assert.Empty(premi(uc, "btnStazioneTestGPferma"))
            Assert.False(uc.tmrTest.Enabled)
            Assert.True(uc.btnStazioneTestGPavvia.Enabled)
            apribile()
        End Using
    End Sub

    ' The line is free again: the port opens.
    Private Shared Sub apribile()
        Using p As New IO.Ports.SerialPort(locale)
            p.Open()
        End Using
    End Sub

    ' One register of the station stand-in, read over the local line.
    Private Shared Function registro(ByVal r As Integer) As Integer
        Dim com As New Controlli.clsSeriale
        com.Serial_Open(locale, 19200, IO.Ports.Parity.None, 8, IO.Ports.StopBits.One, 300, IO.Ports.Handshake.None)
        Try
            Dim mb As New Controlli.clsModbus
            mb.Modbus_setSerial(com)
            Return mb.Read_Holding_Registers(r, 1)(0)
        Finally
            com.Serial_Close()
        End Try
    End Function

    ' Reset data, reset configuration and stop the periodic download: each writes its command to
    ' the station and says so.
    <Fact>
    Public Sub AzzeramentiEDisattivaDownloadScrivonoIlComando()
        Using uc As ucProgetto = apri(progetto(cambia:=Sub(gp) gp.file_send_delay = 15))
            premi(uc, "btnStazioneInvia")
            Assert.Empty(premi(uc, "btnStazioneInviaLocaleCFGparziale"))
            Assert.Equal(15, registro(113))

            Assert.Equal({Global.MICRO_RTU_GP_CONFIGURATOR.My.Resources.CFG_okAzzera}, premi(uc, "btnStazioneAzzera").ToArray)
            Assert.Equal(&HD000, registro(1042))
            Assert.Equal({Global.MICRO_RTU_GP_CONFIGURATOR.My.Resources.CFG_okAzzeraCfg}, premi(uc, "btnStazioneAzzeraCfg").ToArray)
            Assert.Equal(1, registro(105))
            Assert.Equal({Global.MICRO_RTU_GP_CONFIGURATOR.My.Resources.CFG_okDisabilitaDwnPeriodico}, premi(uc, "btnStazioneDisattivaDownloadPeriodico").ToArray)
            Assert.Equal(0, registro(113))
        End Using
    End Sub

    ' A station that doesn't answer (another Modbus address): the job says the connection failed,
    ' leaves the pages usable and the line free.
    <Fact>
    Public Sub StazioneCheNonRispondeLasciaLaLineaLibera()
        Using uc As ucProgetto = apri(progetto(7))
            premi(uc, "btnStazioneInvia")
            Assert.Equal({Global.MICRO_RTU_GP_CONFIGURATOR.My.Resources.CFG_erroreConnessione}, premi(uc, "btnStazioneInviaLocaleCFGparziale").ToArray)
            Assert.True(uc.gbStazioneInviaLocale.Enabled)
            Assert.True(uc.btnIndietro.Enabled)
            apribile()
        End Using
    End Sub

    ' read_DataOra, read_Timer1_2, read_Modem_GSM, read_Flags and the 32-bit thresholds give back what their
    ' write_ twins sent.
    <Fact>
    Public Sub LettureRestituisconoLeScritture()
        Dim com As New Controlli.clsSeriale
        com.Serial_Open(locale, 19200, IO.Ports.Parity.None, 8, IO.Ports.StopBits.One, 300, IO.Ports.Handshake.None)
        Try
            Dim mb As New clsModbusGP
            mb.mModbus = New Controlli.clsModbus
            mb.mModbus.Modbus_setSerial(com)
            mb.mGP = New clsRTUcfgGP
            Dim d As Date = New Date(2030, 12, 31, 23, 59, 58)
            Assert.True(mb.write_DataOra(d))
            Dim letta As Date
            Assert.True(mb.read_DataOra(letta))
            Assert.InRange(letta, d, d.AddSeconds(3))

            For Each modo As Integer In {0, 1, 2, 3, 4, 5, 6, 7, 8}
                Dim ora As Integer = If(modo > 4, 1 << (modo - 5), 13)
                Dim minuto As Integer = If(modo >= 1 AndAlso modo <= 4, 1 << (modo - 1), 45)
                mb.mGP.TMR1 = New Date(2000, 1, 1, ora, minuto, 0) : mb.mGP.TMR1mode = modo
                mb.mGP.TMR2 = New Date(2000, 1, 1, 22, 10, 0) : mb.mGP.TMR2mode = 0
                Assert.True(mb.write_Timer1_2())
                mb.mGP.TMR1mode = -1 : mb.mGP.TMR2mode = -1
                Assert.True(mb.read_Timer1_2())
                Assert.Equal(New Date(2000, 1, 1, ora, minuto, 0), mb.mGP.TMR1)
                Assert.Equal(modo, mb.mGP.TMR1mode)
                Assert.Equal(New Date(2000, 1, 1, 22, 10, 0), mb.mGP.TMR2)
                Assert.Equal(0, mb.mGP.TMR2mode)
            Next

            mb.mGP.oraAcc = New Date(2000, 1, 1, 23, 59, 0) : mb.mGP.durataAcc = 600 : mb.mGP.freqAcc = 3 : mb.mGP.freqInvio = 2
            Assert.True(mb.write_Modem_GSM())
            mb.mGP = New clsRTUcfgGP
            Assert.True(mb.read_Modem_GSM())
            Assert.Equal(New Date(2000, 1, 1, 23, 59, 0), mb.mGP.oraAcc)
            Assert.Equal("600 3 2", mb.mGP.durataAcc & " " & mb.mGP.freqAcc & " " & mb.mGP.freqInvio)

            Assert.True(mb.read_Flags())
            Dim bat As Boolean = mb.mGP.tipoBat
            mb.mGP.tipoBat = Not bat
            Assert.True(mb.write_Flags())
            mb.mGP.tipoBat = bat
            Assert.True(mb.read_Flags())
            Assert.Equal(Not bat, mb.mGP.tipoBat)
            mb.mGP.tipoBat = bat
            Assert.True(mb.write_Flags())

            mb.mGP.TOT4soglia2 = 3000000000L : mb.mGP.INTSogliaAIN2 = 3000000000L
            Assert.True(mb.write_Soglie_Totalizzatori())
            Assert.True(mb.write_Integratori_Analogici())
            mb.mGP = New clsRTUcfgGP
            Assert.True(mb.read_Soglie_Totalizzatori())
            Assert.True(mb.read_Integratori_Analogici())
            Assert.Equal(3000000000L, mb.mGP.TOT4soglia2)
            Assert.Equal(3000000000.0, mb.mGP.INTSogliaAIN2)
        Finally
            com.Serial_Close()
        End Try
    End Sub

    ' The modem and local port pages list the serial ports, the stand-ins' among them.
    <Fact>
    Public Sub PagineModemELocaleElencanoLePorte()
        Using uc As ucProgetto = apri(progetto())
            chiama(uc, "setStato", 4)
            chiama(uc, "tmrModemSeriali_Tick", Nothing, EventArgs.Empty)
            chiama(uc, "setStato", 5)
            chiama(uc, "tmrLocaleSeriali_Tick", Nothing, EventArgs.Empty)
            For Each cmb As ComboBox In {uc.cmbModemComs, uc.cmbLocalePortaSeriale}
                Dim porte As String() = cmb.Items.Cast(Of String).ToArray
                Assert.Contains(locale, porte)
                Assert.Contains(modem, porte)
            Next
            Assert.Equal(modem, uc.cmbModemComs.SelectedItem)
            Assert.Equal(locale, uc.cmbLocalePortaSeriale.SelectedItem)
        End Using
    End Sub

    Private Shared Function cartella() As String
        Dim d As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(d)
        Return d
    End Function

    ' Project pages: an operator from the ini list fills the service centre, the POP3 mailbox, a
    ' new working folder and name; Salva writes the project there, moves its station and closes.
    <Fact>
    Public Sub ProgettoSalvatoInAltraCartellaConOperatoreECasella()
        Dim fn As String = progetto()
        Dim dir As String = cartella()
        Using uc As ucProgetto = apri(fn)
            Dim ini As String = mFrmMain.inifile
            mFrmMain.inifile = Path.Combine(dir, "operatori.ini")
            File.WriteAllLines(mFrmMain.inifile, {"[CENTRO SERVIZI OPERATORI TELEFONICI]", "TIM=+39,3359609600", "Vodafone=+39,3492000200"})
            Try
                chiama(uc, "setStato", 4)
                Assert.Equal(3, uc.cmbModemOperatori.Items.Count)
                uc.chkModemCS.Checked = True
                uc.cmbModemOperatori.SelectedIndex = 2
            Finally
                mFrmMain.inifile = ini
            End Try
            chiama(uc, "setStato", 39)
            uc.txtPOP3server.Text = "127.0.0.1" : uc.txtPOP3tcpPort.Text = "1100" : uc.txtPOP3user.Text = "datastore"
            chiama(uc, "setStato", 1)
            uc.txtWorkingDir.Text = dir
            uc.txtNomeProgetto.Text = "Acquedotto"
            Assert.Empty(premi(uc, "btnSalva"))
            Assert.Equal(0, CInt(campo(uc, "stato")))
        End Using
        Assert.False(File.Exists(fn))
        Dim prj As New clsProgetto
        Assert.True(prj.load(Path.Combine(dir, "Acquedotto.prjds")))
        Assert.Equal(dir, prj.workingdir)
        Assert.Equal("True +39 3492000200", prj.modemCentroServiziOn & " " & prj.modemCentroServiziPrefisso & " " & prj.modemCentroServiziTelefono)
        Assert.Equal("127.0.0.1:1100 datastore", prj.pop3server & ":" & prj.pop3tcpPort & " " & prj.pop3user)
        Assert.Equal(Path.Combine(dir, "Pozzo.urtu"), prj.stazioniPath(0))
        Assert.Equal("Pozzo", CType(prj.stazioni(0), clsRTUds).nome)
    End Sub

    ' Station pages: edit (description, a label, an event enable, a state-machine action) and
    ' Salva; add one from the template (a name already there is refused); remove one and save.
    <Fact>
    Public Sub StazioniModificateAggiunteERimosseSiSalvano()
        Dim fn As String = progetto()
        Using uc As ucProgetto = apri(fn)
            premi(uc, "btnStazioneEdit")
            Assert.Equal(10, CInt(campo(uc, "stato")))
            uc.txtStazioneDescr.Text = "Pozzo est"
            uc.StazioneEventiLabel.txt1.Text = "Allarme"
            uc.StazioneEventiAbilitazione1.EventiAbilitazioneItem1.evS2.Checked = True
            uc.StazioneEventiStato1.EventiStatoItem1.cmbStEv.SelectedIndex = 2
            Assert.Empty(premi(uc, "btnSalva"))
            Assert.Equal(6, CInt(campo(uc, "stato")))

            ' btnStazioneAggiungi_Click, with the template from beside the program (not the test host's folder)
            Dim nuova As New clsRTUds
            Assert.True(nuova.load(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, nomeStazioneDefault)))
            chiama(uc, "copyFromStaz", nuova)
            GetType(ucProgetto).GetField("modificaStazione", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(uc, False)
            chiama(uc, "setStato", 10)
            uc.txtStazioneNome.Text = "Pozzo"
            Assert.Equal({Global.MICRO_RTU_GP_CONFIGURATOR.My.Resources.CFG_nomeStazioneDuplicato}, premi(uc, "btnSalva").ToArray)
            uc.txtStazioneNome.Text = "Serbatoio"
            Assert.Empty(premi(uc, "btnSalva"))
            Assert.Equal(2, uc.lvStazioni.Items.Count)
        End Using
        Dim prj As New clsProgetto
        Assert.True(prj.load(fn))
        Dim gp As clsRTUcfgGP = CType(CType(prj.stazioni(0), clsRTUds).cfg.mCfg, clsRTUcfgGP)
        Assert.Equal("Pozzo est", CType(prj.stazioni(0), clsRTUds).descrizione)
        Assert.Equal("Allarme", gp.label(0))
        Assert.True(gp.fsmEventi(1, 0))
        Assert.Equal(&H9000, gp.fsm(0, 0) And &HF000)
        Assert.Equal("Serbatoio", CType(prj.stazioni(1), clsRTUds).nome)

        Using uc As ucProgetto = apri(fn)
            Assert.Equal({Global.MICRO_RTU_GP_CONFIGURATOR.My.Resources.CFG_rimuoviStazioneQ}, premi(uc, "btnStazioneRimuovi").ToArray)
            Assert.Equal(1, uc.lvStazioni.Items.Count)
            Assert.Empty(premi(uc, "btnSalva"))
        End Using
        Assert.True(prj.load(fn))
        Assert.Equal(1, prj.stazioni.Count)
        Assert.Equal("Serbatoio", CType(prj.stazioni(0), clsRTUds).nome)
    End Sub

End Class
