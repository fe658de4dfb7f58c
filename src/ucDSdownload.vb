''' <summary>
''' Drives data downloads from the stations of a project file, either on a schedule or on demand for
''' one selected station, and shows download, SMS, email and FTP status. The chosen project path is
''' kept in the INI file and reread by init, and each method that needs project data loads its own
''' clsProgetto from that path. Work runs in a clsDSth instance, whose worker reports back through
''' the public *Thread methods; these use Invoke to switch to the UI thread before touching
''' controls. Timer1 watches a manual run until the worker stops. TimerSec, started in the
''' constructor, updates the clock and, in automatic mode, asks the scheduler for the next station
''' and starts an SMS read once per minute change. Any error report sets a pending-reports flag and
''' raises NuoveSegnalazioniPendenti, and the flag stays set until the user clears it.
''' </summary>
Public Class ucDSdownload

#Region "Control Events"
    Public Event Esci()
    Public Event CambioProgetto()
    Public Event AzzeraSegnalazioniPendenti()
    Public Event NuoveSegnalazioniPendenti()
    Public Event Avviato()
    Public Event Fermo()
    Public Event Suona()
#End Region

    ''' <summary>
    ''' Public because the worker passes these values to setStazioneStatoThread.
    ''' </summary>
    Public Enum statoDSstazione As Integer
        Abilitata
        NonAbilitata
        OkDownload
        ErroreDownload
    End Enum

    Private logAtt As New Controlli.clsLog(100)
    Private logSegnalazioniPendenti As New Controlli.clsLog(100)
    ''' <summary>
    ''' Set by any error report and cleared only by btnAzzeraSegnalazioniPendenti_Click; setAvviato
    ''' reads it so that a start or stop does not hide reports that are still pending.
    ''' </summary>
    Private newlogsSegnalazioniPendenti As Boolean

    ''' <summary>
    ''' Current worker, replaced on every start. It is Nothing until the first start, which is why
    ''' TimerSec_Tick and btnFerma_Click test it before use.
    ''' </summary>
    Private thDS As clsDSth
    Private progettoSelezionato As String
    Private prj As clsProgetto
    ''' <summary>
    ''' Holds a statoDSdwn value. TimerSec_Tick only consults the scheduler when this is
    ''' AvvioAutomatico.
    ''' </summary>
    Private stato As Integer
    Private sched As clsSchedulerDS
    ''' <summary>
    ''' Minute of the last automatic SMS read. It starts at 0, so the first automatic tick in any
    ''' other minute triggers a read.
    ''' </summary>
    Private lastMinuto As Integer

    Private Enum statoDSdwn As Integer
        NessunProgetto
        Fermo
        AvvioAutomatico
        AvvioManuale
    End Enum


    Private Sub ucDSdownload_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub

    Private Sub btnEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEsci.Click
        RaiseEvent Esci()
    End Sub

    ''' <summary>
    ''' Switches the buttons between running and stopped, stores the flag in the INI file and raises
    ''' Avviato or Fermo. When stopped, manual start is enabled only if a station is selected,
    ''' because btnAvviaMan_Click reads the first selected index. When b is False, Not b gives True
    ''' and b gives False.
    ''' </summary>
    Private Sub setAvviato(ByVal b As Boolean)
        btnAvviaAut.Enabled = Not b
        If newlogsSegnalazioniPendenti Then
            btnAzzeraSegnalazioniPendenti.Enabled = True
        Else
            btnAzzeraSegnalazioniPendenti.Enabled = False
        End If

        If b Then 'ho fatto un avvia automatico o manuale
            btnAvviaMan.Enabled = False
        Else
            If lvStazioni.SelectedIndices.Count > 0 Then
                btnAvviaMan.Enabled = Not b
            Else
                btnAvviaMan.Enabled = b
            End If
        End If

        btnFerma.Enabled = b
        btnSelPrj.Enabled = Not b
        If b Then
            Dim ini As New clsINI_Datastore(mFrmMain.inifile)
            ini.save_Avviato(True)
            RaiseEvent Avviato()
        Else
            Dim ini As New clsINI_Datastore(mFrmMain.inifile)
            ini.save_Avviato(False)
            RaiseEvent Fermo()
        End If
    End Sub

    ''' <summary>
    ''' No-project state: project selection is the only button left enabled.
    ''' </summary>
    Private Sub setNOprogetto()
        btnAvviaAut.Enabled = False
        btnAvviaMan.Enabled = False
        btnFerma.Enabled = False
        btnSelPrj.Enabled = True
        btnSMSnonGestiti.Enabled = False
        btnSMSelab.Enabled = False

        RaiseEvent CambioProgetto()
    End Sub

#Region "Buttons"
    ''' <summary>
    ''' After a project is picked, its path is saved first and then the control is reset to stopped.
    ''' The reset writes Avviato False and raises Fermo before the station list is rebuilt.
    ''' </summary>
    Private Sub btnSelPrj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelPrj.Click
        Dim dlg As New OpenFileDialog

        dlg.CheckFileExists = True
        dlg.Filter = "MICRO_RTU_GP_CONFIGURATOR (*.prjds)|*.prjds"
        dlg.Multiselect = False
        dlg.Title = My.Resources.CFG_caricaProgetto

        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            progettoSelezionato = dlg.FileName
            Dim ini As New clsINI_Datastore(mFrmMain.inifile)
            ini.save_progetto_selezionato(progettoSelezionato)
            stato = statoDSdwn.Fermo
            setAvviato(False)
            inserireStazioni()
            btnSMSnonGestiti.Enabled = True
            btnSMSelab.Enabled = True
            RaiseEvent CambioProgetto()

        End If
    End Sub

    ''' <summary>
    ''' Builds the file name without extension plus the project description. For example,
    ''' C:\x\Impianto.prjds with description Nord gives "Impianto - Nord". If the project does not
    ''' load, the result is an empty string.
    ''' </summary>
    Public Function getProgettoSelezionato() As String
        getProgettoSelezionato = IO.Path.GetFileNameWithoutExtension(progettoSelezionato)
        Dim p As New clsProgetto()
        If p.load(progettoSelezionato) Then
            getProgettoSelezionato = getProgettoSelezionato & " - " & p.descrizione
        Else
            getProgettoSelezionato = ""
        End If

    End Function

    ''' <summary>
    ''' Clears only the flag and the button; the coloured indicators keep their last state.
    ''' </summary>
    Private Sub btnAzzeraSegnalazioniPendenti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAzzeraSegnalazioniPendenti.Click
        newlogsSegnalazioniPendenti = False
        btnAzzeraSegnalazioniPendenti.Enabled = False
        RaiseEvent AzzeraSegnalazioniPendenti()

    End Sub

#Region "Procedure di disegno"

    ''' <summary>
    ''' Centres pnlBack in its parent and clamps each coordinate at 0 so the panel never moves off
    ''' the top-left. With a parent 800 wide and a panel 600 wide, posX is 100; with a parent 500
    ''' wide, -50 becomes 0. The halved value is a Double rounded to the nearest even integer on
    ''' assignment, so 100.5 becomes 100 and 101.5 becomes 102.
    ''' </summary>
    Private Sub disegna()

        ' No parent yet (before the control is placed), so there is nothing to centre against.
        If pnlBack.Parent Is Nothing Then

        Else

            Dim posX As Integer, posY As Integer

            posX = (pnlBack.Parent.Size.Width - pnlBack.Size.Width) / 2
            If posX < 0 Then posX = 0
            posY = (pnlBack.Parent.Size.Height - pnlBack.Size.Height) / 2
            If posY < 0 Then posY = 0
            pnlBack.Location = New Point(posX, posY)
        End If
    End Sub

    Private Sub ucDSdownload_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        disegna()
    End Sub

    Private Sub ucDSdownload_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        disegna()
    End Sub

#End Region

    ''' <summary>
    ''' Reloads the project for the dialog, then starts a remote or local run for the first selected
    ''' station, as the dialog chose. It relies on the button being enabled only when a selection
    ''' exists. A cancel or a failed load does nothing.
    ''' </summary>
    Private Sub btnAvviaMan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvviaMan.Click
        Dim prj As New clsProgetto()
        If prj.load(progettoSelezionato) Then

            Dim dlg As New frmDownloadManuale(prj, frmDatastore.Location, frmDatastore.Size)
            If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                'devo capire se remoto o locale
                If dlg.downloadRemoto Then
                    avviaManualeRemoto(lvStazioni.SelectedIndices.Item(0), dlg.letturaSMS)
                Else
                    avviaManualeLocale(lvStazioni.SelectedIndices.Item(0), dlg.letturaSMS)
                End If
            Else
                Exit Sub
            End If


        Else
            Exit Sub
        End If
    End Sub

    Private Sub btnAvviaAut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvviaAut.Click
        avviaAutomatico()
    End Sub
#End Region

    ''' <summary>
    ''' Keeps prj and sched in fields because TimerSec_Tick calls sched on every tick. Automatic
    ''' mode is entered only when both the load and sched.init succeed; otherwise the state is left
    ''' unchanged. No worker is started here; TimerSec starts one per station.
    ''' </summary>
    Private Sub avviaAutomatico()
        prj = New clsProgetto
        If prj.load(progettoSelezionato) Then
            sched = New clsSchedulerDS(prj)
            If sched.init Then
                stato = statoDSdwn.AvvioAutomatico
                setAvviato(True)
                'parto col timer che interass
            Else
                'msg errore
                Exit Sub
            End If
        Else
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Starts a worker with startManuale; unlike the local and remote variants it leaves stato
    ''' unchanged.
    ''' </summary>
    Private Sub avviaManuale(ByVal ind As Integer, ByVal lettSMS As Boolean)
        setAvviato(True)
        thDS = New clsDSth(Me, ind, lettSMS)
        thDS.startManuale()
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Setting AvvioManuale keeps TimerSec_Tick away from the scheduler. Timer1 then polls until
    ''' the worker stops and resets the buttons.
    ''' </summary>
    Private Sub avviaManualeLocale(ByVal ind As Integer, ByVal lettSMS As Boolean)
        stato = statoDSdwn.AvvioManuale
        setAvviato(True)
        thDS = New clsDSth(Me, ind, lettSMS)
        thDS.startLocale()
        Timer1.Start()
    End Sub

    Private Sub avviaManualeRemoto(ByVal ind As Integer, ByVal lettSMS As Boolean)
        stato = statoDSdwn.AvvioManuale
        setAvviato(True)
        thDS = New clsDSth(Me, ind, lettSMS)
        thDS.startRemoto()
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Used inside automatic mode, so it neither touches the buttons nor starts Timer1.
    ''' TimerSec_Tick waits for isFermo before it picks the next station.
    ''' </summary>
    Private Sub avviaAutomaticoRemoto(ByVal ind As Integer)


        thDS = New clsDSth(Me, ind, False)
        thDS.startRemoto()
    End Sub

    ''' <summary>
    ''' The worker is built without a station index because it only handles incoming SMS.
    ''' </summary>
    Private Sub avviaAutomaticoLetturaSMS()
        thDS = New clsDSth(Me)
        thDS.startGestioneSMS()
    End Sub

    ''' <summary>
    ''' TimerSec runs from construction, so the clock updates even when no project is loaded.
    ''' </summary>
    Public Sub New()

        ' La chiamata è richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        TimerSec.Start()

    End Sub

#Region "Inizializzazione"
    ''' <summary>
    ''' Restores the saved project. An empty path gives the no-project state; otherwise the control
    ''' starts stopped with every indicator at Ok. The two events are raised last so that listeners
    ''' see the final state.
    ''' </summary>
    Public Sub init()
        Dim ini As New clsINI_Datastore(mFrmMain.inifile)
        progettoSelezionato = ini.load_progetto_selezionato()
        If progettoSelezionato = "" Then
            stato = statoDSdwn.NessunProgetto
            setNOprogetto()
            lvStazioni.Items.Clear()
            setStatoDs(False, "")
        Else
            btnSMSnonGestiti.Enabled = True
            btnSMSelab.Enabled = True
            stato = statoDSdwn.Fermo
            setAvviato(False)
            inserireStazioni()
            setStatoSMS(False)
            setStatoEMAIL(False)
            setStatoFTP(False)
            setStatoDs(False, "")
        End If
        RaiseEvent AzzeraSegnalazioniPendenti()
        RaiseEvent CambioProgetto()
    End Sub
#End Region

#Region "Stato Modem"

    ''' <summary>
    ''' One delegate serves the SMS, email and FTP setters because they share this signature.
    ''' </summary>
    Private Delegate Sub setStatoSMSDelegate(ByVal b As Boolean)

    ''' <summary>
    ''' Callable from the worker. Invoke blocks the caller until the UI thread has run the setter.
    ''' </summary>
    Public Sub setStatoSMSThread(ByVal b As Boolean)
        Dim d As New setStatoSMSDelegate(AddressOf setStatoSMS)

        If Me.InvokeRequired Then
            Me.Invoke(d, New Object() {b})
        Else
            setStatoSMS(b)
        End If
    End Sub

    Public Sub setStatoEMAILThread(ByVal b As Boolean)
        Dim d As New setStatoSMSDelegate(AddressOf setStatoEMAIL)
        If Me.InvokeRequired Then
            Me.Invoke(d, New Object() {b})
        Else
            setStatoEMAIL(b)
        End If
    End Sub

    Public Sub setStatoFTPThread(ByVal b As Boolean)
        Dim d As New setStatoSMSDelegate(AddressOf setStatoFTP)
        If Me.InvokeRequired Then
            Me.Invoke(d, New Object() {b})
        Else
            setStatoFTP(b)
        End If
    End Sub

    ''' <summary>
    ''' True means error: it paints the indicator red, sets the pending flag and raises the event.
    ''' False only repaints the indicator and leaves the flag as it was.
    ''' </summary>
    Private Sub setStatoSMS(ByVal b As Boolean)
        If b Then
            txtDsStatoSMS.Text = My.Resources.Errore
            txtDsStatoSMS.BackColor = Color.Red
            newlogsSegnalazioniPendenti = True
            btnAzzeraSegnalazioniPendenti.Enabled = True
            RaiseEvent NuoveSegnalazioniPendenti()
        Else
            txtDsStatoSMS.Text = My.Resources.DS_Ok
            txtDsStatoSMS.BackColor = Color.LightGreen
        End If
    End Sub
    Private Sub setStatoEMAIL(ByVal b As Boolean)
        If b Then
            txtDsStatoEMAIL.Text = My.Resources.Errore
            txtDsStatoEMAIL.BackColor = Color.Red
            newlogsSegnalazioniPendenti = True
            btnAzzeraSegnalazioniPendenti.Enabled = True
            RaiseEvent NuoveSegnalazioniPendenti()
        Else
            txtDsStatoEMAIL.Text = My.Resources.DS_Ok
            txtDsStatoEMAIL.BackColor = Color.LightGreen
        End If
    End Sub
    Private Sub setStatoFTP(ByVal b As Boolean)
        If b Then
            txtDsStatoFTP.Text = My.Resources.Errore
            txtDsStatoFTP.BackColor = Color.Red
            newlogsSegnalazioniPendenti = True
            btnAzzeraSegnalazioniPendenti.Enabled = True
            RaiseEvent NuoveSegnalazioniPendenti()
        Else
            txtDsStatoFTP.Text = My.Resources.DS_Ok
            txtDsStatoFTP.BackColor = Color.LightGreen
        End If
    End Sub
#End Region

#Region "Stato Download"

    Private Delegate Sub setStatoDsDelegate(ByVal b As Boolean, ByVal msg As String)

    ''' <summary>
    ''' Same marshalling pattern as the modem setters, carrying the message as well.
    ''' </summary>
    Public Sub setStatoDsThread(ByVal b As Boolean, ByVal msg As String)
        Dim d As New setStatoDsDelegate(AddressOf setStatoDs)

        If Me.InvokeRequired Then
            Me.Invoke(d, New Object() {b, msg})
        Else
            setStatoDs(b, msg)
        End If
    End Sub
    ''' <summary>
    ''' msg is shown only on error, after the localized error text.
    ''' </summary>
    Private Sub setStatoDs(ByVal b As Boolean, ByVal msg As String)
        If b Then
            txtDsStato.Text = My.Resources.Errore & " : " & msg
            txtDsStato.BackColor = Color.Red
            newlogsSegnalazioniPendenti = True
            btnAzzeraSegnalazioniPendenti.Enabled = True
            RaiseEvent NuoveSegnalazioniPendenti()
        Else
            txtDsStato.Text = My.Resources.DS_Ok
            txtDsStato.BackColor = Color.LightGreen
        End If
    End Sub
#End Region


#Region "Stato Stazioni"

    ''' <summary>
    ''' Rebuilds the list with one row per project station, in project order. The columns are 0
    ''' name, 1 enable state, 2 access time, 3 last message, and setStazioneStato and TimerSec_Tick
    ''' address cells by these column numbers. UseItemStyleForSubItems is False so that each cell
    ''' keeps its own colour. A failed load leaves the list empty.
    ''' </summary>
    Private Sub inserireStazioni()
        lvStazioni.Items.Clear()
        Dim p As New clsProgetto
        If p.load(progettoSelezionato) Then
            Dim i As Integer
            Dim item As ListViewItem
            Dim itm As ListViewItem.ListViewSubItem
            Dim itms1 As ListViewItem.ListViewSubItem
            Dim itms2 As ListViewItem.ListViewSubItem
            Dim r As clsRTUds
            Dim rcfgGP As clsRTUcfgGP
            Dim stzOraAcc As String
            For i = 0 To p.stazioni.Count - 1
                r = p.stazioni.Item(i)
                stzOraAcc = ""
                If r.tipo = clsRTUds.TipoStazione.GeneralPurpose Then
                    rcfgGP = r.cfg.mCfg
                    ' Only general-purpose stations show an access time, formatted for example as
                    ' 14:05; other station types leave the cell blank.
                    stzOraAcc = Format(rcfgGP.oraAcc, "HH:mm")
                End If
                item = New ListViewItem
                item.Text = r.nome
                item.UseItemStyleForSubItems = False
                ' The initial text is overwritten just below by the enable state.
                itm = New ListViewItem.ListViewSubItem(item, My.Resources.DS_Ok)

                If r.abilitatoDownload Then
                    itm.Text = My.Resources.DS_Abilitato
                    itm.BackColor = Color.LightGreen
                Else
                    itm.Text = My.Resources.DS_Disabilitato
                    itm.BackColor = Color.LightGray
                End If

                itms1 = New ListViewItem.ListViewSubItem(item, stzOraAcc)
                itms2 = New ListViewItem.ListViewSubItem(item, "")
                itms2.BackColor = Color.LightGreen
                item.SubItems.Add(itm)
                item.SubItems.Add(itms1)
                item.SubItems.Add(itms2)
                lvStazioni.Items.Add(item)
            Next
        End If
    End Sub

    Private Delegate Sub setStazioneStatoDelegate(ByVal ind As Integer, ByVal st As statoDSstazione, ByVal msg As String)
    ''' <summary>
    ''' ind is a list row, which matches the project station index because inserireStazioni adds
    ''' rows in project order.
    ''' </summary>
    Public Sub setStazioneStatoThread(ByVal ind As Integer, ByVal st As statoDSstazione, ByVal msg As String)
        Dim d As New setStazioneStatoDelegate(AddressOf setStazioneStato)

        If Me.InvokeRequired Then
            Me.Invoke(d, New Object() {ind, st, msg})
        Else
            setStazioneStato(ind, st, msg)
        End If
    End Sub

    ''' <summary>
    ''' Updates columns 1 and 3. Only ErroreDownload raises the pending flag, and any other value
    ''' changes nothing.
    ''' </summary>
    Private Sub setStazioneStato(ByVal ind As Integer, ByVal st As statoDSstazione, ByVal msg As String)
        If st = statoDSstazione.Abilitata Then
            lvStazioni.Items(ind).SubItems(1).Text = My.Resources.DS_Abilitato
            lvStazioni.Items(ind).SubItems(1).BackColor = Color.LightGray
            lvStazioni.Items(ind).SubItems(3).Text = ""
            lvStazioni.Items(ind).SubItems(3).BackColor = Color.White
        Else
            If st = statoDSstazione.ErroreDownload Then
                lvStazioni.Items(ind).SubItems(1).Text = My.Resources.DS_Errore
                lvStazioni.Items(ind).SubItems(1).BackColor = Color.Red
                lvStazioni.Items(ind).SubItems(3).Text = msg
                lvStazioni.Items(ind).SubItems(3).BackColor = Color.Red
                newlogsSegnalazioniPendenti = True
                btnAzzeraSegnalazioniPendenti.Enabled = True
                RaiseEvent NuoveSegnalazioniPendenti()
            Else
                If st = statoDSstazione.NonAbilitata Then
                    lvStazioni.Items(ind).SubItems(1).Text = My.Resources.DS_Disabilitato
                    lvStazioni.Items(ind).SubItems(1).BackColor = Color.DarkGray
                    lvStazioni.Items(ind).SubItems(3).Text = ""
                    lvStazioni.Items(ind).SubItems(3).BackColor = Color.DarkGray
                Else
                    If st = statoDSstazione.OkDownload Then
                        lvStazioni.Items(ind).SubItems(1).Text = My.Resources.DS_Ok
                        lvStazioni.Items(ind).SubItems(1).BackColor = Color.LightGreen
                        lvStazioni.Items(ind).SubItems(3).Text = msg
                        lvStazioni.Items(ind).SubItems(3).BackColor = Color.LightGreen
                    Else

                    End If
                End If
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Timer1 is started only after a manual start assigns thDS, so thDS is set here. The tick ends
    ''' the run once the worker reports that it is stopped.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If thDS.isFermo Then
            Timer1.Stop()
            setAvviato(False)
        Else
        End If
    End Sub

    ''' <summary>
    ''' Runs every tick, updating the clock and then, in automatic mode, driving the schedule.
    ''' </summary>
    Private Sub TimerSec_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerSec.Tick
        Dim ora As Date = Now
        txtDsDataOra.Text = Format(ora, "dd/MM/yyyy HH:mm:ss")

        'vado avanti solo se avviato automaticamente e sono fermo
        If Not thDS Is Nothing Then
            If Not thDS.isFermo Then
                Exit Sub
            End If
        End If
        If stato = statoDSdwn.AvvioAutomatico Then

            'ho gestito tutti i minuti prima - se gestisco minuto avanti, devo vedere se un sms è arrivato ieri, secondo me non lo rilevo piu
            Dim ind As Integer
            ' prossimaStazione returns the index through ind. True starts a remote download for
            ' that station. False with an index of 0 or more toggles column 2 between LightBlue
            ' and White on each tick, making that station blink; -1 leaves the list alone.
            If sched.prossimaStazione(ind) Then
                avviaAutomaticoRemoto(ind)
            Else
                If ind = -1 Then

                Else
                    If lvStazioni.Items(ind).SubItems(2).BackColor = Color.LightBlue Then
                        lvStazioni.Items(ind).SubItems(2).BackColor = Color.White
                    Else
                        lvStazioni.Items(ind).SubItems(2).BackColor = Color.LightBlue
                    End If
                End If
            End If

            ' Checked again because a download may have started just above; in that case the SMS
            ' read waits for a later tick.
            If thDS Is Nothing Then

            Else
                If Not thDS.isFermo Then
                    Exit Sub
                End If
            End If

            ' Reads SMS once per change of minute. For example, with lastMinuto 14 at 15:00:03,
            ' the read starts and 15 is stored. If the worker stays busy for a whole minute, the
            ' read happens at the first idle tick after that.
            If lastMinuto <> ora.Minute Then
                'adesso controllo se ho ricevuto sms non gestiti

                lastMinuto = ora.Minute
                avviaAutomaticoLetturaSMS()

            End If


        Else
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' The manual start handler needs a selected row, so the button follows the selection.
    ''' </summary>
    Private Sub lvStazioni_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvStazioni.SelectedIndexChanged
        If lvStazioni.SelectedIndices.Count > 0 Then
            btnAvviaMan.Enabled = True
        Else
            btnAvviaMan.Enabled = False
        End If
    End Sub


    Private Delegate Sub suonoSMSDelegate()

    ''' <summary>
    ''' Lets the worker ask for the SMS sound; the Suona event is always raised on the UI thread.
    ''' </summary>
    Public Sub suonoSMSThread()
        If Me.InvokeRequired Then
            Me.Invoke(New suonoSMSDelegate(AddressOf suonoSMS))
        Else
            suonoSMS()
        End If
    End Sub

    Private Sub suonoSMS()
        RaiseEvent Suona()
    End Sub

    ''' <summary>
    ''' Sound file path from the project, or an empty string when the project does not load.
    ''' </summary>
    Public Function getFileSuonoSMS() As String
        Dim p As New clsProgetto
        If p.load(progettoSelezionato) Then
            getFileSuonoSMS = p.soundSMS
        Else
            getFileSuonoSMS = ""
        End If

    End Function
    ''' <summary>
    ''' Stops any worker, returns to the stopped state and clears the blink colour left in column 2
    ''' by the automatic schedule.
    ''' </summary>
    Private Sub btnFerma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFerma.Click
        If thDS IsNot Nothing Then
            thDS.ferma()
        End If
        stato = statoDSdwn.Fermo
        setAvviato(False)
        Dim i As Integer
        For i = 0 To lvStazioni.Items.Count - 1
            lvStazioni.Items(i).SubItems(2).BackColor = Color.White
        Next

    End Sub

   
    ''' <summary>
    ''' The dialog receives the project path and loads the data itself.
    ''' </summary>
    Private Sub btnSMSnonGestiti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSMSnonGestiti.Click
        Dim f As New frmSMSnonGestiti(progettoSelezionato)
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' The project is loaded only to check that it opens; the SMS read worker is then started
    ''' directly, outside the schedule.
    ''' </summary>
    Private Sub btnAvviaManSMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvviaManSMS.Click
        Dim prj As New clsProgetto()
        If prj.load(progettoSelezionato) Then
            avviaAutomaticoLetturaSMS()
        Else

        End If
    End Sub

    ''' <summary>
    ''' The dialog receives the project path and loads the data itself.
    ''' </summary>
    Private Sub btnSMSelab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSMSelab.Click
        Dim f As New frmSMSelaborati(progettoSelezionato)
        f.ShowDialog()

    End Sub
End Class
