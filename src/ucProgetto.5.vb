' Handles the project and station pages of a page-by-page configuration control. Button handlers
' load a project, pick folders and files, and add, import, edit or remove stations. Most of them
' change state only through setStato, which moves between StatiUI pages. The setPagina methods
' prepare each page: they refresh lists, start or stop the serial port polling timers and align
' enabled controls with loaded values. The value-changed handlers keep numeric pairs ordered. The
' handlers share prj, stato, changePrj and modificaStazione, and a maintainer must keep changePrj
' set whenever a project field is edited.
Partial Public Class ucProgetto
    Inherits System.Windows.Forms.UserControl

#Region " ******** Eventi dai bottoni ********* "

    ''' <summary>
    ''' Opens a project file and, if it loads, copies it into the project page and moves to the
    ''' stations page.
    ''' </summary>
    Private Sub btnLoadPrj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLoadPrj.Click

        Dim ofd As New OpenFileDialog
        ofd.CheckFileExists = True
        ofd.Filter = "MICRO_RTU_GP_CONFIGURATOR (*.prjds)|*.prjds"
        ofd.Multiselect = False
        ofd.Title = My.Resources.CFG_caricaProgetto
        ofd.InitialDirectory = prj.workingdir

        If ofd.ShowDialog() = DialogResult.OK Then
            ' The file name is recorded before loading. On failure the previous name is put back, and
            ' the handler exits and leaves the page state unchanged.
            Dim filenamePrecedente As String = prj.filename
            prj.filename = ofd.FileName
            If Not prj.load(ofd.FileName) Then
                prj.filename = filenamePrecedente
                frmDatastore.mostraMsg(My.Resources.CFG_erroreCaricaProgetto, frmVisualizzaMessaggio.ModoErrore)
                Exit Sub
            End If

            'ricopio il progetto nella PAGINA progetto, 
            'la configurazione della repeater stazioni nella
            '  propria PAGINA e lascio lo stato su "progetto caricato"
            copyFromPrj()
            ' A project that has just loaded has no unsaved edits, so the change flag is reset
            ' after copyFromPrj has filled the controls.
            changePrj = False
            setStato(StatiUI.PaginaStazioni)

        End If

    End Sub

    Private Sub btnHome_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHome.Click

        ' inProgetto splits the states into project and station sections, so Home jumps to the
        ' first page of whichever section is showing.
        If inProgetto() Then
            setInizioProgetto()
        Else
            setInizioStazione()
        End If

    End Sub

    Private Sub btnIndietro_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnIndietro.Click

        ' Back navigation takes the page found for the current state in column 2 of MappaPagine.
        ' Forward navigation uses column 1.
        setStato(MappaPagine(stato, 2))

    End Sub

    Private Sub btnAvanti_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAvanti.Click

        setStato(MappaPagine(stato, 1))

    End Sub

#End Region

#Region " *********** metodi per settare lo stato ************** "

    ''' <summary>
    ''' Picks a new working directory and moves the project file into it while keeping the file's
    ''' own name.
    ''' </summary>
    Private Sub btnSetWorkingDir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSetWorkingDir.Click

        Dim fb As New FolderBrowserDialog
        fb.SelectedPath = txtWorkingDir.Text

        If fb.ShowDialog() = DialogResult.OK Then
            txtWorkingDir.Text = fb.SelectedPath

            ' Only the directory part of the project path changes. For example, a project at
            ' C:\old\impianto.prjds with D:\nuova chosen becomes D:\nuova\impianto.prjds.
            prj.filename = System.IO.Path.Combine(txtWorkingDir.Text, System.IO.Path.GetFileName(prj.filename))

            changePrj = True
        End If

    End Sub

    ''' <summary>
    ''' Chooses the SMS sound file. When the box is empty the dialog opens in the working directory;
    ''' otherwise it starts on the current file.
    ''' </summary>
    Private Sub btnSetSuonoSMS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSetSuonoSMS.Click

        Dim ofd As New OpenFileDialog
        ofd.Multiselect = False
        ofd.CheckFileExists = True
        ofd.Filter = "WAVE|*.wav|MP3|*.mp3"

        If txtSuonoSMS.Text = "" Then
            ofd.InitialDirectory = txtWorkingDir.Text
        Else
            ofd.FileName = txtSuonoSMS.Text
        End If
        If ofd.ShowDialog() = DialogResult.OK Then
            txtSuonoSMS.Text = ofd.FileName
            changePrj = True
        End If

    End Sub

    Private Sub btnPlaySuonoSMS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPlaySuonoSMS.Click

        ' The path is stored in fileDaSuonare before the event is raised, so a handler of Suona
        ' can read which file to play.
        fileDaSuonare = txtSuonoSMS.Text
        RaiseEvent Suona()

    End Sub

    ''' <summary>
    ''' Points the project at an existing database file. An empty box makes the dialog start in the
    ''' working directory.
    ''' </summary>
    Private Sub btnDBmodifica_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDBmodifica.Click

        Dim ofd As New OpenFileDialog
        ofd.Multiselect = False
        ofd.CheckFileExists = True
        ofd.Filter = "DATABASE (*.mdb)|*.mdb"

        If txtDB.Text = "" Then
            ofd.InitialDirectory = txtWorkingDir.Text
        Else
            ofd.FileName = txtDB.Text
        End If
        If ofd.ShowDialog() = DialogResult.OK Then
            txtDB.Text = ofd.FileName
            changePrj = True
        End If

    End Sub

    ''' <summary>
    ''' Creates a new database by copying the empty template dbVuoto to the chosen path.
    ''' </summary>
    Private Sub btnDBnuovo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDBnuovo.Click

        Dim sfd As New SaveFileDialog
        sfd.CheckFileExists = False
        sfd.Filter = "DATABASE (*.mdb)|*.mdb"

        If txtDB.Text = "" Then
            sfd.InitialDirectory = txtWorkingDir.Text
        Else
            sfd.FileName = txtDB.Text
        End If
        If sfd.ShowDialog() = DialogResult.OK Then
            txtDB.Text = sfd.FileName
            changePrj = True
            ' The overwrite argument is True, so choosing an existing file replaces it with the
            ' empty template.
            IO.File.Copy(dbVuoto, sfd.FileName, True)
        End If

    End Sub

#Region " Eventi sui comboMODEM  "


    ''' <summary>
    ''' Polls for serial ports while the modem page is shown and rebuilds the combo's list on each
    ''' tick.
    ''' </summary>
    Private Sub tmrModemSeriali_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrModemSeriali.Tick

        ' The timer is stopped while the list is rebuilt and restarted at the end, so ticks do not
        ' pile up during the port scan.
        tmrModemSeriali.Stop()
        Dim appSerial As New Controlli.clsSeriale
        ' The selection is saved before Items.Clear, which drops it, and is put back by value
        ' afterwards. The user's choice survives each refresh.
        Dim i As String = CStr(cmbModemComs.SelectedItem)
        cmbModemComs.Items.Clear()
        cmbModemComs.Items.AddRange(appSerial.Get_Serial)
        cmbModemComs.SelectedItem = i
        tmrModemSeriali.Start()

    End Sub

    ''' <summary>
    ''' Polls for serial ports for the local connection combo, in the same way as the modem poll:
    ''' stop, save the selection, rebuild, restore, restart.
    ''' </summary>
    Private Sub tmrLocaleSeriali_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrLocaleSeriali.Tick

        tmrLocaleSeriali.Stop()
        Dim appSerial As New Controlli.clsSeriale
        Dim i As String = CStr(cmbLocalePortaSeriale.SelectedItem)
        cmbLocalePortaSeriale.Items.Clear()
        cmbLocalePortaSeriale.Items.AddRange(appSerial.Get_Serial)
        cmbLocalePortaSeriale.SelectedItem = i
        tmrLocaleSeriali.Start()

    End Sub

#End Region


#End Region

#Region " *********** metodi per singola pagina ************** "

    ''' <summary>
    ''' Fills the stations list from prj.stazioni and resets the page to its no-selection state.
    ''' </summary>
    Private Sub setPaginaStazioni()

        'reset dell'eventuale timer
        tmrLocaleSeriali.Stop()

        'ricopio l'elenco delle stazioni presenti nel progetto
        ' (path_directory + file_progetto.vrtuds)
        ' nella command list del ucProgetto
        lvStazioni.Items.Clear()
        ' Each station gives one row with three columns: name, description, and an active or
        ' disabled text taken from abilitatoDownload.
        For i As Integer = 0 To prj.stazioni.Count - 1

            Dim cli(2) As String
            Dim ilv As ListViewItem
            Dim st As clsRTUds

            st = prj.stazioni(i)
            cli(0) = st.nome
            cli(1) = st.descrizione
            If st.abilitatoDownload Then
                cli(2) = My.Resources.CFG_attivo
            Else
                cli(2) = My.Resources.CFG_disattivato
            End If
            ilv = New ListViewItem(cli)
            lvStazioni.Items.Add(ilv)

        Next

        ' Add and import need no selection and stay enabled. The per-station buttons are disabled
        ' and the selection is cleared, which matches the empty branch of
        ' lvStazioni_SelectedIndexChanged.
        btnStazioneAggiungi.Enabled = True
        btnStazioneImporta.Enabled = True
        btnStazioneRimuovi.Enabled = False
        btnStazioneEdit.Enabled = False
        btnStazioneInvia.Enabled = False
        btnStazioneLeggi.Enabled = False
        btnStazioneTest.Enabled = False
        btnStazioneAzzera.Enabled = False
        btnStazioneDisattivaDownloadPeriodico.Enabled = False
        btnStazioneImpostaDataOra.Enabled = False
        lvStazioni.SelectedIndices.Clear()

    End Sub

#Region " Paginate Modem Centro e Locale "

    ''' <summary>
    ''' Starts the modem port poll and fills the operator combo from the project's service-centre
    ''' prefix and number. It then sets the dependent controls for the service-centre and PIN
    ''' options.
    ''' </summary>
    Private Sub setPaginaModem()

        'configura il modem
        tmrModemSeriali.Start()
        'su centroServizi
        getOperatore(prj.modemCentroServiziPrefisso, prj.modemCentroServiziTelefono, cmbModemOperatori)
        attivaProgettoModemCS()
        attivaProgettoModemPin()

    End Sub


    ''' <summary>
    ''' Switching to the local page stops the modem port poll and starts the local one. The local
    ''' timer stops again when setPaginaStazioni runs.
    ''' </summary>
    Private Sub setPaginaLocale()

        tmrModemSeriali.Stop()
        tmrLocaleSeriali.Start()

    End Sub


#End Region

#Region " Paginate frmStazione "

#Region " pagina frmDataOra e pagina frmInvia "

    ''' <summary>
    ''' Both pickers take a single reading of Now, so the date and time shown belong to the same
    ''' moment. The progress bar stays hidden until an operation runs.
    ''' </summary>
    Private Sub setPaginaDataOra()
        pbStazioneModificaDataOra.Visible = False
        Dim adesso As DateTime = Now
        dataStazioneModifica.Value = adesso
        oraStazioneModifica.Value = adesso
    End Sub

    ''' <summary>
    ''' Entering the send page hides its progress bar left over from an earlier send or reset.
    ''' </summary>
    Private Sub setPaginaInvia()

        'stoppo il progress bar dell'azzera (o dell'invia)
        pbStazioneInvia.Visible = False

    End Sub

    ''' <summary>
    ''' Entering the read page hides its progress bar.
    ''' </summary>
    Private Sub setPaginaLettura()

        pbStazioneLettura.Visible = False

    End Sub

#End Region

#Region " pagine frmNomi/frmAzzera/frmSMS/frmGPRS/frmModem  "

    ''' <summary>
    ''' The checkbox handler is called directly with Nothing arguments, because it reads only the
    ''' checkbox. The integrator fields then match the loaded value even when no check event fired.
    ''' </summary>
    Private Sub setPaginaStazioneTot1()
        chkStazioneTOT1integratoreAttivo_CheckedChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Picks the battery preset whose threshold matches the loaded discharge threshold for the
    ''' selected battery type. Any other value leaves preset 0.
    ''' </summary>
    Private Sub setPaginaStazioneGen()

        cmbStazioneBatteria.SelectedIndex = 0

        ' Battery type index 1 is checked against 7.8 and 11.4; all other types against 10.5 and
        ' 10.6. For example, type 1 with a threshold of 11.4 selects preset 2, and type 0 with
        ' 10.5 selects preset 3.
        If cmbStazioneTipoBatteria.SelectedIndex = 1 Then
            ' * caso batteria 12V (per microRTU)
            ' * num seriale	 mV	 SOC%	 V soglia 	 scenario 
            ' * 1	2086	30	7.8	MICROrtu_LoRa4mA 
            ' * 2	2418	75	11.4	MICROrtu_LoRa4mA 
            If numStazioneSogliaBatteriaScarica.Value = 7.8 Then
                cmbStazioneBatteria.SelectedIndex = 1
            ElseIf numStazioneSogliaBatteriaScarica.Value = 11.4 Then
                cmbStazioneBatteria.SelectedIndex = 2
            End If

        Else
            ' * caso batteria 6V
            ' * num seriale	 mV	 SOC%	 V soglia  
            ' * 3	1690	20	10.5
            ' * 4	1830	95->75	10.6
            If numStazioneSogliaBatteriaScarica.Value = 10.5 Then
                cmbStazioneBatteria.SelectedIndex = 3
            ElseIf numStazioneSogliaBatteriaScarica.Value = 10.6 Then
                cmbStazioneBatteria.SelectedIndex = 4
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same as the first totalizer page: it syncs the third totalizer's integrator fields with the
    ''' loaded checkbox.
    ''' </summary>
    Private Sub setPaginaStazioneTot3()
        chkStazioneTOT3integratoreAttivo_CheckedChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Calls the service-centre and PIN checkbox handlers to set their dependent controls. It then
    ''' fills the operator combo from the station's own prefix and number.
    ''' </summary>
    Private Sub setPaginaStazioneModemGSM()

        chkStazioneModemCentroServizi_CheckedChanged(Nothing, Nothing)
        chkStazioneModemPIN_CheckedChanged(Nothing, Nothing)

        getOperatore(txtStazioneModemCentroServiziPrefisso.Text, txtStazioneModemCentroServiziNumTel.Text, cmbOperatoreTelefonico)

    End Sub

    ''' <summary>
    ''' Enables or disables the second phone number fields to match its checkbox.
    ''' </summary>
    Private Sub setPaginaStazioneInvioSMS()

        chkStazioneNumTel2_CheckedChanged(Nothing, Nothing)

    End Sub

#End Region

#Region " pagina frmTestGP "

    ''' <summary>
    ''' Labels the test readouts with the units of the station chosen by
    ''' mOperazioniProgetto.getStazione, then shows the test page in its stopped state.
    ''' </summary>
    Private Sub setPaginaTestGP()

        Dim staz As clsRTUds = mOperazioniProgetto.getStazione()

        lblStazioneTestAin1.Text = staz.cfg.sensore1_unitaMisura
        lblStazioneTestAin2.Text = staz.cfg.sensore2_unitaMisura
        lblStazioneTestGPtot1unit.Text = staz.cfg.totalizzatore1_unitaMisura
        lblStazioneTestGPtot2unit.Text = staz.cfg.totalizzatore2_unitaMisura
        lblStazioneTestGPtot3unit.Text = staz.cfg.totalizzatore3_unitaMisura
        lblStazioneTestGPtot4unit.Text = staz.cfg.totalizzatore4_unitaMisura
        setPaginaTestGPavvia(False)

    End Sub

    ''' <summary>
    ''' b = True means a test is running: the connection indicator and progress bar show, Stop is
    ''' enabled, Start is disabled and every readout group is enabled. False reverses each of these.
    ''' </summary>
    Private Sub setPaginaTestGPavvia(ByVal b As Boolean)

        indStazioneTestGPconnessione.Visible = b
        pbStazioneTestGP.Visible = b
        btnStazioneTestGPferma.Enabled = b
        btnStazioneTestGPavvia.Enabled = Not b
        gbStazioneTestAIN.Enabled = b
        gbStazioneTestDIN.Enabled = b
        gbStazioneTestINFO.Enabled = b
        gbStazioneTestSTATO.Enabled = b
        gbStazioneTestTOT.Enabled = b
        gbStazioneTestCSQ.Enabled = b

    End Sub


#End Region

#End Region

#End Region

#Region " *********************** pagina frmStazioni ************************ "

#Region " Listview degli eventi e bottoni della pagina "

    ''' <summary>
    ''' Every button that acts on one station is enabled when at least one row is selected and
    ''' disabled otherwise.
    ''' </summary>
    Private Sub lvStazioni_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvStazioni.SelectedIndexChanged

        If lvStazioni.SelectedIndices.Count > 0 Then
            btnStazioneRimuovi.Enabled = True
            btnStazioneEdit.Enabled = True
            btnStazioneInvia.Enabled = True
            btnStazioneLeggi.Enabled = True
            btnStazioneTest.Enabled = True
            btnStazioneAzzera.Enabled = True
            btnStazioneDisattivaDownloadPeriodico.Enabled = True
            btnStazioneImpostaDataOra.Enabled = True
        Else
            btnStazioneRimuovi.Enabled = False
            btnStazioneEdit.Enabled = False
            btnStazioneInvia.Enabled = False
            btnStazioneLeggi.Enabled = False
            btnStazioneTest.Enabled = False
            btnStazioneAzzera.Enabled = False
            btnStazioneDisattivaDownloadPeriodico.Enabled = False
            btnStazioneImpostaDataOra.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Starts a new station from the default station file in the application folder and opens its
    ''' first page in add mode.
    ''' </summary>
    Private Sub btnStazioneAggiungi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStazioneAggiungi.Click

        txtStazioneNome.Text = My.Resources.CFG_nuovaStazione
        Dim stazione As New clsRTUds

        If stazione.load(IO.Path.Combine(Application.StartupPath, CStr(nomeStazioneDefault))) Then

            copyFromStaz(stazione)
            ' modificaStazione = False marks the station as new rather than an edit of a listed
            ' one.
            modificaStazione = False

            setStato(StatiUI.PaginaStazioneGenerale)
        Else
            'messagio errore
            Call frmDatastore.mostraMsg(My.Resources.CFG_erroreStazioneDefault, frmVisualizzaMessaggio.ModoErrore)

        End If

    End Sub

#End Region

#Region " pagina frmNome "

    ''' <summary>
    ''' Each change to the name text runs setProgettoStazione.
    ''' </summary>
    Private Sub txtStazioneNome_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStazioneNome.TextChanged

        setProgettoStazione()

    End Sub

#End Region

#Region " pagina frmAzzera "

    ''' <summary>
    ''' Maps an input range index to its unit: 0 gives none, 1 to 3 give volts, 4 and above give
    ''' milliamps.
    ''' </summary>
    Private Function getUnit(ByVal ind As Integer) As String

        If ind = 0 Then
            Return ""
        ElseIf ind >= 1 And ind <= 3 Then
            Return "V"
        Else
            Return "mA"
        End If

    End Function

    Private Sub txtStazioneAIN1unit_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStazioneAIN1unit.TextChanged

        ' A new unit text reruns the range handler, so the offset, span and threshold labels show
        ' the new unit.
        cmbStazioneAIN1fs_SelectedIndexChanged(sender, e)

    End Sub

    Private Sub txtStazioneAIN2unit_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStazioneAIN2unit.TextChanged

        cmbStazioneAIN2fs_SelectedIndexChanged(sender, e)

    End Sub

    ''' <summary>
    ''' Keeps the first file's start record at or below its stop record. For example, start 50 with
    ''' stop 30 moves start down to 30.
    ''' </summary>
    Private Sub checkLimitiGPfile0()
        If numStazioneGPFile0RecStart.Value > numStazioneGPFile0RecStop.Value Then
            numStazioneGPFile0RecStart.Value = numStazioneGPFile0RecStop.Value
        End If
    End Sub

    Private Sub numStazioneGPFile0RecStart_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numStazioneGPFile0RecStart.ValueChanged

        checkLimitiGPfile0()

    End Sub

    Private Sub numStazioneGPFile0RecStop_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numStazioneGPFile0RecStop.ValueChanged

        checkLimitiGPfile0()

    End Sub

    Private Sub checkLimitiGPfile1()
        If numStazioneGPFile1RecStart.Value > numStazioneGPFile1RecStop.Value Then
            numStazioneGPFile1RecStart.Value = numStazioneGPFile1RecStop.Value
        End If
    End Sub

    Private Sub numStazioneGPFile1RecStart_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numStazioneGPFile1RecStart.ValueChanged

        checkLimitiGPfile1()

    End Sub

    Private Sub numStazioneGPFile1RecStop_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numStazioneGPFile1RecStop.ValueChanged

        checkLimitiGPfile1()

    End Sub

    ''' <summary>
    ''' Returns the same unit mapping as getUnit for a range index.
    ''' </summary>
    Private Function getLabelStazioneAINfs(ByVal i As Integer) As String

        If i = 0 Then
            Return ""
        ElseIf i >= 1 And i <= 3 Then
            Return "V"
        Else
            Return "mA"
        End If

    End Function

    ''' <summary>
    ''' Suffix for the scale-start label: none for index 0, 0V for 1 to 3, 0mA for 4 and 4mA for 5
    ''' and above.
    ''' </summary>
    Private Function getLabelStazioneAINinizioScala(ByVal i As Integer) As String

        If i = 0 Then
            Return ""
        ElseIf i >= 1 And i <= 3 Then
            Return " @ 0V"
        ElseIf i = 4 Then
            Return " @ 0mA"
        Else
            Return " @ 4mA"
        End If

    End Function

    ''' <summary>
    ''' Suffix for the scale-end label: 50V, 20V and 2V for indices 1 to 3, and 20mA for 4 and
    ''' above, so both current ranges end at 20mA.
    ''' </summary>
    Private Function getLabelStazioneAINfineScala(ByVal i As Integer) As String

        If i = 0 Then
            Return ""
        ElseIf i = 1 Then
            Return " @ 50V"
        ElseIf i = 2 Then
            Return " @ 20V"
        ElseIf i = 3 Then
            Return " @ 2V"
        ElseIf i = 4 Then
            Return " @ 20mA"
        Else
            Return " @ 20mA"
        End If

    End Function

    ''' <summary>
    ''' Rebuilds the first input's labels from its unit text and range. With unit bar and range 5,
    ''' the offset label reads "bar @ 4mA" and the span label reads "bar @ 20mA".
    ''' </summary>
    Private Sub cmbStazioneAIN1fs_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbStazioneAIN1fs.SelectedIndexChanged

        lblStazioneAIN1offset.Text = txtStazioneAIN1unit.Text & getLabelStazioneAINinizioScala(cmbStazioneAIN1fs.SelectedIndex)
        lblStazioneAIN1span.Text = txtStazioneAIN1unit.Text & getLabelStazioneAINfineScala(cmbStazioneAIN1fs.SelectedIndex)
        lblStazioneAIN1sogliaMax.Text = txtStazioneAIN1unit.Text
        lblStazioneAIN1sogliaMin.Text = txtStazioneAIN1unit.Text

        Dim ena As Boolean = True

        ' Range index 0 turns the input off, so its offset, span and threshold fields are
        ' disabled.
        If cmbStazioneAIN1fs.SelectedIndex = 0 Then
            ena = False
        End If
        numStazioneAIN1offset.Enabled = ena
        numStazioneAIN1span.Enabled = ena
        numStazioneAIN1sogliaMax.Enabled = ena
        numStazioneAIN1sogliaMin.Enabled = ena

    End Sub

    ''' <summary>
    ''' Does the same as the first input's handler, for the second input.
    ''' </summary>
    Private Sub cmbStazioneAIN2fs_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbStazioneAIN2fs.SelectedIndexChanged

        lblStazioneAIN2offset.Text = txtStazioneAIN2unit.Text & getLabelStazioneAINinizioScala(cmbStazioneAIN2fs.SelectedIndex)
        lblStazioneAIN2span.Text = txtStazioneAIN2unit.Text & getLabelStazioneAINfineScala(cmbStazioneAIN2fs.SelectedIndex)
        lblStazioneAIN2sogliaMax.Text = txtStazioneAIN2unit.Text
        lblStazioneAIN2sogliaMin.Text = txtStazioneAIN2unit.Text

        Dim ena As Boolean = True

        If cmbStazioneAIN2fs.SelectedIndex = 0 Then
            ena = False
        End If
        numStazioneAIN2offset.Enabled = ena
        numStazioneAIN2span.Enabled = ena
        numStazioneAIN2sogliaMax.Enabled = ena
        numStazioneAIN2sogliaMin.Enabled = ena

    End Sub

    ''' <summary>
    ''' Keeps the first input's thresholds ordered and inside the offset-to-span band.
    ''' </summary>
    Private Sub checkAIN1soglie()

        ' Crossed thresholds are reset to the full band. For example, with offset 0, span 20, min
        ' 15 and max 10, max becomes 20 and min becomes 0.
        If numStazioneAIN1sogliaMin.Value > numStazioneAIN1sogliaMax.Value Then
            'min e max scambiati di posizione => smazzamento elettrico a destra
            numStazioneAIN1sogliaMax.Value = numStazioneAIN1span.Value
            numStazioneAIN1sogliaMin.Value = numStazioneAIN1offset.Value
        End If
        ' A max outside the band is set to the span, and a min outside it is set to the offset.
        If numStazioneAIN1sogliaMax.Value > numStazioneAIN1span.Value _
           Or numStazioneAIN1sogliaMax.Value < numStazioneAIN1offset.Value Then
            numStazioneAIN1sogliaMax.Value = numStazioneAIN1span.Value
        End If
        If numStazioneAIN1sogliaMin.Value > numStazioneAIN1span.Value _
            Or numStazioneAIN1sogliaMin.Value < numStazioneAIN1offset.Value Then
            numStazioneAIN1sogliaMin.Value = numStazioneAIN1offset.Value
        End If

    End Sub

    Private Sub numStazioneAIN1sogliaMax_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numStazioneAIN1sogliaMax.ValueChanged

        checkAIN1soglie()

    End Sub

    Private Sub numStazioneAIN1sogliaMin_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numStazioneAIN1sogliaMin.ValueChanged

        checkAIN1soglie()

    End Sub

    ''' <summary>
    ''' Does the same as the first input's threshold check, for the second input.
    ''' </summary>
    Private Sub checkAIN2soglie()

        If numStazioneAIN2sogliaMin.Value > numStazioneAIN2sogliaMax.Value Then
            'min e max scambiati di posizione => smazzamento elettrico a destra
            numStazioneAIN2sogliaMax.Value = numStazioneAIN2span.Value
            numStazioneAIN2sogliaMin.Value = numStazioneAIN2offset.Value
        End If
        If numStazioneAIN2sogliaMax.Value > numStazioneAIN2span.Value _
           Or numStazioneAIN2sogliaMax.Value < numStazioneAIN2offset.Value Then
            numStazioneAIN2sogliaMax.Value = numStazioneAIN2span.Value
        End If
        If numStazioneAIN2sogliaMin.Value > numStazioneAIN2span.Value _
            Or numStazioneAIN2sogliaMin.Value < numStazioneAIN2offset.Value Then
            numStazioneAIN2sogliaMin.Value = numStazioneAIN2offset.Value
        End If

    End Sub

    Private Sub numStazioneAIN2sogliaMax_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numStazioneAIN2sogliaMax.ValueChanged

        checkAIN2soglie()

    End Sub

    Private Sub numStazioneAIN2sogliaMin_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numStazioneAIN2sogliaMin.ValueChanged

        checkAIN2soglie()

    End Sub

#End Region

#Region " pagine frmTOT1 "

    ''' <summary>
    ''' Keeps the first totalizer's threshold 1 at or below threshold 2. Lowering threshold 2 under
    ''' threshold 1 pulls threshold 1 down with it.
    ''' </summary>
    Private Sub checkTOT1soglie()
        If numStazioneTOT1soglia1.Value > numStazioneTOT1soglia2.Value Then
            numStazioneTOT1soglia1.Value = numStazioneTOT1soglia2.Value
        End If
    End Sub

    Private Sub numStazioneTOT1soglia1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numStazioneTOT1soglia1.ValueChanged

        checkTOT1soglie()

    End Sub

    Private Sub numStazioneTOT1soglia2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numStazioneTOT1soglia2.ValueChanged

        checkTOT1soglie()

    End Sub

    ''' <summary>
    ''' The integrator's time unit and full-scale fields can be edited only while the integrator is
    ''' active.
    ''' </summary>
    Private Sub chkStazioneTOT1integratoreAttivo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkStazioneTOT1integratoreAttivo.CheckedChanged

        Dim b As Boolean = chkStazioneTOT1integratoreAttivo.Checked
        numStazioneTOT1intUnitaTemporale.Enabled = b
        numStazioneTOT1intFS.Enabled = b

    End Sub

#End Region

#Region " pagine frmSMS "

    Private Sub chkStazioneNumTel2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkStazioneNumTel2.CheckedChanged

        Dim b As Boolean = chkStazioneNumTel2.Checked
        txtStazioneNumTel2Prefisso.Enabled = b
        txtStazioneNumTel2.Enabled = b

    End Sub

    ''' <summary>
    ''' Keeps the second totalizer's threshold 1 at or below threshold 2.
    ''' </summary>
    Private Sub checkTOT2soglie()
        If numStazioneTOT2soglia1.Value > numStazioneTOT2soglia2.Value Then
            numStazioneTOT2soglia1.Value = numStazioneTOT2soglia2.Value
        End If
    End Sub

    Private Sub numStazioneTOT2soglia1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numStazioneTOT2soglia1.ValueChanged

        checkTOT2soglie()

    End Sub

    Private Sub numStazioneTOT2soglia2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numStazioneTOT2soglia2.ValueChanged

        checkTOT2soglie()

    End Sub

#End Region

#Region " pagine frmTOT3 "

    Private Sub chkStazioneTOT3integratoreAttivo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkStazioneTOT3integratoreAttivo.CheckedChanged

        Dim b As Boolean = chkStazioneTOT3integratoreAttivo.Checked
        numStazioneTOT3intUnitaTemporale.Enabled = b
        numStazioneTOT3intFS.Enabled = b

    End Sub

    ''' <summary>
    ''' Keeps the third totalizer's threshold 1 at or below threshold 2.
    ''' </summary>
    Private Sub checkTOT3soglie()
        If numStazioneTOT3soglia1.Value > numStazioneTOT3soglia2.Value Then
            numStazioneTOT3soglia1.Value = numStazioneTOT3soglia2.Value
        End If
    End Sub

    Private Sub numStazioneTOT3soglia1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numStazioneTOT3soglia1.ValueChanged

        checkTOT3soglie()

    End Sub

    Private Sub numStazioneTOT3soglia2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numStazioneTOT3soglia2.ValueChanged

        checkTOT3soglie()

    End Sub

#End Region

#Region " pagine frmTOT4 "

    ''' <summary>
    ''' Keeps the fourth totalizer's threshold 1 at or below threshold 2.
    ''' </summary>
    Private Sub checkTOT4soglie()
        If numStazioneTOT4soglia1.Value > numStazioneTOT4soglia2.Value Then
            numStazioneTOT4soglia1.Value = numStazioneTOT4soglia2.Value
        End If
    End Sub

    Private Sub numStazioneTOT4soglia2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numStazioneTOT4soglia2.ValueChanged

        checkTOT4soglie()

    End Sub

    Private Sub numStazioneTOT4soglia1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numStazioneTOT4soglia1.ValueChanged

        checkTOT4soglie()

    End Sub

#End Region

#End Region

#Region " Funzioni private di interfaccia "


#Region " metodi privati per invio/ricezione stazioni "

    ''' <summary>
    ''' Imports a station file into the station pages as a new station. If the file fails to load,
    ''' the handler exits with no message and the page does not change.
    ''' </summary>
    Private Sub btnStazioneImporta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStazioneImporta.Click

        Dim ofd As New OpenFileDialog
        ofd.CheckFileExists = True
        ofd.Filter = "uRTU (*.urtu)|*.urtu"
        ofd.Multiselect = False
        ofd.Title = My.Resources.CFG_importaStazione
        ofd.InitialDirectory = prj.workingdir

        If ofd.ShowDialog() = DialogResult.OK Then
            Dim stazione As New clsRTUds()
            If Not stazione.load(ofd.FileName) Then
                Exit Sub
            End If
            copyFromStaz(stazione)

            changePrj = True
            setStato(StatiUI.PaginaStazioneGenerale)
            modificaStazione = False
        End If

    End Sub

    ''' <summary>
    ''' Turns a list row into an index in prj.stazioni by matching the row's first column against
    ''' station names. The result does not depend on the rows being in the same order as the
    ''' collection. With duplicate names the first match wins.
    ''' </summary>
    Private Function mappaListaStazioni(ByVal ind As Integer) As Integer

        Dim it As ListViewItem = lvStazioni.Items(ind)
        Dim nome As String = it.SubItems(0).Text

        For i As Integer = 0 To prj.stazioni.Count - 1
            Dim st As clsRTUds = prj.stazioni(i)
            If st.nome = nome Then
                Return i
            End If
        Next

    End Function


    ''' <summary>
    ''' Reloads the selected station from its file in prj.stazioniPath, not from the object in
    ''' memory, and opens its pages in edit mode.
    ''' </summary>
    Private Sub btnStazioneEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStazioneEdit.Click

        Dim stazione As New clsRTUds()

        If Not stazione.load(prj.stazioniPath(mappaListaStazioni(lvStazioni.SelectedIndices(0)))) Then
            Exit Sub
        End If
        copyFromStaz(stazione)

        changePrj = True
        ' modificaStazione = True marks the station as an edit of an existing one, unlike add and
        ' import.
        modificaStazione = True
        setStato(StatiUI.PaginaStazioneGenerale)

    End Sub

    Private Sub btnStazioneRimuovi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStazioneRimuovi.Click

        ' The station is removed only if the user confirms. The list is then rebuilt, which also
        ' clears the selection and disables the per-station buttons.
        If frmDatastore.mostraMsg(My.Resources.CFG_rimuoviStazioneQ, frmVisualizzaMessaggio.ModoRichiesta) Then
            prj.removeStazione(mappaListaStazioni(lvStazioni.SelectedIndices(0)))
            setPaginaStazioni()
        End If


    End Sub


#End Region

    Private Function inProgetto() As Boolean
        ' States up to PaginaStazioni, and PaginaPOP3ds, belong to the project section. The others
        ' are station pages, so Home returns to the start of the section the user is in.
        If (stato <= StatiUI.PaginaStazioni) Or (stato = StatiUI.PaginaPOP3ds) Then

            inProgetto = True
        Else
            inProgetto = False
        End If

    End Function


#End Region

End Class
