' A user control for editing a project: it keeps a clsProgetto in prj, and a set of tab pages that
' it takes out of its TabControl at construction and holds in tabs. The tables MappaPagine,
' PaginaSetup, tabAvanti and tabIndietro tie each StatiUI page to its next and previous pages,
' four flags and an optional page routine. copyFromPrj fills the controls from prj and copyToPrj
' writes them back, field by field in the same pairs, so a value survives a load-edit-save round
' trip only if both methods handle it. setProgettoStazione shows the project name on the tool
' strip, and shows the station name only when inProgetto() returns False.
Imports System.Data.Odbc
Imports System.Data.Common
Imports System.Data.OleDb
Imports System.IO.Ports
Imports System.IO
Partial Public Class ucProgetto
    Inherits System.Windows.Forms.UserControl

#Region "Windows Form Designer generated code "

#End Region

    'variabile privata che rappresenta lo stato della rappresentazione in memoria del progetto, (la sua definizione)
    Private prj As New clsProgetto
    'variabile che rappresenta una copia semplice di un file db vuoto, da utilizzare 
    'per creare un nuovo DB vuoto quando creo un progetto
    Public dbVuoto As String = System.IO.Path.Combine(Application.StartupPath, "Vuoto.mdb")

    'variabile privata per mandere le modifiche dell'interfaccia utente dopo i comandi in funzione degli stati
    Private statoPulsantiUI(3) As Boolean

    'operazioni specializzate sui progetti
    Private mOperazioniProgetto As New clsOperazioniProgetto
    'pagina (StatiUI) mostrata, impostata da setStato
    Private stato As Integer = 0
    '
    '
    'descritto se sono possibili salti tra pagine di setup per una stessa
    'stazione
    'pagina--> pagina successia (-1 se non possibile)
    'pagina--> pagina precedente (-1 se non possibile)
    'è il minimo richiesto per avere una navigazione in una direzione in un grafo quindi così va bene
    Private MappaPagine(,) As Integer = {
        {StatiUI.PaginaProgetto, -1, -1},
        {StatiUI.PaginaWorkDir, StatiUI.PaginaSuonoSMS, -1},
        {StatiUI.PaginaSuonoSMS, StatiUI.PaginaDB, StatiUI.PaginaWorkDir},
        {StatiUI.PaginaDB, StatiUI.PaginaModem, StatiUI.PaginaSuonoSMS},
        {StatiUI.PaginaModem, StatiUI.PaginaPOP3ds, StatiUI.PaginaDB},
        {StatiUI.PaginaLocale, StatiUI.PaginaStazioni, StatiUI.PaginaPOP3ds},
        {StatiUI.PaginaStazioni, -1, StatiUI.PaginaLocale},
        {StatiUI.PaginaStazioneDataOra, -1, StatiUI.PaginaStazioni},
        {StatiUI.PaginaStazioneInvia, -1, StatiUI.PaginaStazioni},
        {StatiUI.PaginaStazioneLeggi, -1, StatiUI.PaginaStazioni},
        {StatiUI.PaginaStazioneGenerale, StatiUI.PaginaStazioneDownload, -1},
        {StatiUI.PaginaStazioneDownload, StatiUI.PaginaStazioneAIN1, StatiUI.PaginaStazioneGenerale},
        {StatiUI.PaginaStazioneAIN1, StatiUI.PaginaStazioneAIN2, StatiUI.PaginaStazioneDownload},
        {StatiUI.PaginaStazioneAIN2, StatiUI.PaginaStazioneINPDIG, StatiUI.PaginaStazioneAIN1},
        {StatiUI.PaginaStazioneINPDIG, StatiUI.PaginaStazioneOUTDIG, StatiUI.PaginaStazioneAIN2},
        {StatiUI.PaginaStazioneOUTDIG, StatiUI.PaginaStazioneTOT1, StatiUI.PaginaStazioneINPDIG},
        {StatiUI.PaginaStazioneTOT1, StatiUI.PaginaStazioneTOT2, StatiUI.PaginaStazioneOUTDIG},
        {StatiUI.PaginaStazioneParametriGenerici, -1, StatiUI.PaginaStazioneModbus},
        {StatiUI.PaginaStazioneModemGSM, StatiUI.PaginaStazioneModemGPRS, StatiUI.PaginaStazioneTOT4},
        {StatiUI.PaginaStazioneInvioSMS, StatiUI.PaginaStazioneTimer, StatiUI.PaginaStazioneModemPOP3},
        {StatiUI.PaginaStazioneModbus, StatiUI.PaginaStazioneParametriGenerici, StatiUI.PaginaStazioneDigitaliAvanzate},
        {StatiUI.PaginaStazioneAnalogicaAvanzate, StatiUI.PaginaStazioneDigitaliAvanzate, StatiUI.PaginaStazioneEventiStato4},
        {StatiUI.PaginaStazioneDigitaliAvanzate, StatiUI.PaginaStazioneModbus, StatiUI.PaginaStazioneAnalogicaAvanzate},
        {StatiUI.PaginaStazioneTOT2, StatiUI.PaginaStazioneTOT3, StatiUI.PaginaStazioneTOT1},
        {StatiUI.PaginaStazioneTOT3, StatiUI.PaginaStazioneTOT4, StatiUI.PaginaStazioneTOT2},
        {StatiUI.PaginaStazioneTOT4, StatiUI.PaginaStazioneModemGSM, StatiUI.PaginaStazioneTOT3},
        {StatiUI.PaginaStazioneTimer, StatiUI.PaginaStazioneEventiLabel, StatiUI.PaginaStazioneInvioSMS},
        {StatiUI.PaginaStazioneEventiLabel, StatiUI.PaginaStazioneEventiFSM, StatiUI.PaginaStazioneTimer},
        {StatiUI.PaginaStazioneEventiFSM, StatiUI.PaginaStazioneEventiStato1, StatiUI.PaginaStazioneEventiLabel},
        {StatiUI.PaginaStazioneEventiStato1, StatiUI.PaginaStazioneEventiStato2, StatiUI.PaginaStazioneEventiFSM},
        {StatiUI.PaginaStazioneEventiStato2, StatiUI.PaginaStazioneEventiStato3, StatiUI.PaginaStazioneEventiStato1},
        {StatiUI.PaginaStazioneEventiStato3, StatiUI.PaginaStazioneEventiStato4, StatiUI.PaginaStazioneEventiStato2},
        {StatiUI.PaginaStazioneEventiStato4, StatiUI.PaginaStazioneAnalogicaAvanzate, StatiUI.PaginaStazioneEventiStato3},
        {StatiUI.PaginaStazioneTestGP, -1, StatiUI.PaginaStazioneTest},
        {StatiUI.PaginaStazioneTest, -1, StatiUI.PaginaStazioni},
        {StatiUI.PaginaStazioneModemGPRS, StatiUI.PaginaStazioneModemSMTP, StatiUI.PaginaStazioneModemGSM},
        {StatiUI.PaginaStazioneModemSMTP, StatiUI.PaginaStazioneModemFTP, StatiUI.PaginaStazioneModemGPRS},
        {StatiUI.PaginaStazioneModemFTP, StatiUI.PaginaStazioneModemPOP3, StatiUI.PaginaStazioneModemSMTP},
        {StatiUI.PaginaStazioneModemPOP3, StatiUI.PaginaStazioneInvioSMS, StatiUI.PaginaStazioneModemFTP},
        {StatiUI.PaginaPOP3ds, StatiUI.PaginaLocale, StatiUI.PaginaModem}
        }

    ''' <summary>
    ''' Each row pairs a StatiUI page with four Boolean flags and either a funzionePagina delegate
    ''' or Nothing for pages that have no routine of their own. There are four flag columns, the
    ''' same count that statoPulsantiUI(3) holds. The AddressOf delegates bind to this instance's
    ''' methods, which is allowed here because instance field initializers run while the object is
    ''' being constructed.
    ''' </summary>
    Private PaginaSetup(,) As Object = {
    {StatiUI.PaginaProgetto, False, False, False, False, Nothing},
    {StatiUI.PaginaWorkDir, True, False, True, True, New funzionePagina(AddressOf setPaginaWorkDir)},
    {StatiUI.PaginaSuonoSMS, True, True, True, True, Nothing},
    {StatiUI.PaginaDB, True, True, True, True, Nothing},
    {StatiUI.PaginaModem, True, True, True, True, New funzionePagina(AddressOf setPaginaModem)},
    {StatiUI.PaginaLocale, True, True, True, True, New funzionePagina(AddressOf setPaginaLocale)},
    {StatiUI.PaginaStazioni, False, True, True, True, New funzionePagina(AddressOf setPaginaStazioni)},
    {StatiUI.PaginaStazioneDataOra, False, True, False, False, New funzionePagina(AddressOf setPaginaDataOra)},
    {StatiUI.PaginaStazioneInvia, False, True, False, False, New funzionePagina(AddressOf setPaginaInvia)},
    {StatiUI.PaginaStazioneLeggi, False, True, False, False, New funzionePagina(AddressOf setPaginaLettura)},
    {StatiUI.PaginaStazioneGenerale, True, False, True, True, Nothing},
    {StatiUI.PaginaStazioneDownload, True, True, True, True, Nothing},
    {StatiUI.PaginaStazioneAIN1, True, True, True, True, Nothing},
    {StatiUI.PaginaStazioneAIN2, True, True, True, True, Nothing},
    {StatiUI.PaginaStazioneINPDIG, True, True, True, True, Nothing},
    {StatiUI.PaginaStazioneOUTDIG, True, True, True, True, Nothing},
    {StatiUI.PaginaStazioneTOT1, True, True, True, True, New funzionePagina(AddressOf setPaginaStazioneTot1)},
    {StatiUI.PaginaStazioneParametriGenerici, False, True, True, True, New funzionePagina(AddressOf setPaginaStazioneGen)},
    {StatiUI.PaginaStazioneModemGSM, True, True, True, True, New funzionePagina(AddressOf setPaginaStazioneModemGSM)},
    {StatiUI.PaginaStazioneInvioSMS, True, True, True, True, New funzionePagina(AddressOf setPaginaStazioneInvioSMS)},
    {StatiUI.PaginaStazioneModbus, True, True, True, True, Nothing},
    {StatiUI.PaginaStazioneAnalogicaAvanzate, True, True, True, True, Nothing},
    {StatiUI.PaginaStazioneDigitaliAvanzate, True, True, True, True, Nothing},
    {StatiUI.PaginaStazioneTOT2, True, True, True, True, New funzionePagina(AddressOf setPaginaStazioneTot3)},
    {StatiUI.PaginaStazioneTOT3, True, True, True, True, Nothing},
    {StatiUI.PaginaStazioneTOT4, True, True, True, True, Nothing},
    {StatiUI.PaginaStazioneTimer, True, True, True, True, Nothing},
    {StatiUI.PaginaStazioneEventiLabel, True, True, True, True, Nothing},
    {StatiUI.PaginaStazioneEventiFSM, True, True, True, True, Nothing},
    {StatiUI.PaginaStazioneEventiStato1, True, True, True, True, Nothing},
    {StatiUI.PaginaStazioneEventiStato2, True, True, True, True, Nothing},
    {StatiUI.PaginaStazioneEventiStato3, True, True, True, True, Nothing},
    {StatiUI.PaginaStazioneEventiStato4, True, True, True, True, Nothing},
    {StatiUI.PaginaStazioneTestGP, False, True, False, False, New funzionePagina(AddressOf setPaginaTestGP)},
    {StatiUI.PaginaStazioneTest, False, True, False, False, Nothing},
    {StatiUI.PaginaStazioneModemGPRS, True, True, True, True, New funzionePagina(AddressOf setPaginaStazioneModemGPRS)},
    {StatiUI.PaginaStazioneModemSMTP, True, True, True, True, Nothing},
    {StatiUI.PaginaStazioneModemFTP, True, True, True, True, Nothing},
    {StatiUI.PaginaStazioneModemPOP3, True, True, True, True, Nothing},
    {StatiUI.PaginaPOP3ds, True, True, True, True, Nothing}
        }
    'pile per memozizzare i salvataggi delle pagine da visualizzare nell'interfaccia utente
    'la dimensione delle pile deve essere ridefinita in funzione della lunghezza della 
    'tab del modello dei comandi
    Private Pagina() As Integer = {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29}
    'due stack per la navigazione in avanti e in dietro delle pagine dell'interfaccia utente
    Private tabAvanti() As Integer = {-1, 2, 3, 4, 5, 6, -1, -1, -1, -1, 11, 12, 13, 14, 15, 16, 23, 27, 19, 20, 26, 22, -1, 24, 25, 18, 27, 28, 29, -1}
    ''' <summary>
    ''' tabIndietro is laid out like tabAvanti, indexed by page position, and -1 marks a position
    ''' with no backward step. For example, entry 13 holds 10 and entry 12 holds -1.
    ''' </summary>
    Private tabIndietro() As Integer = {-1, 0, 1, 2, 3, 4, 5, 6, 6, 6, 6, 6, -1, 10, 11, 12, 13, 14, 15, 16, 23, 24, 25, 18, 19, 20, 26, 17, 27, 28, 29, 21, 22, -1}
    ''' <summary>
    ''' A bound of -1 declares an empty array, so tabs holds no pages until New resizes it to the
    ''' designer's page count.
    ''' </summary>
    Private tabs(-1) As Object

    ''' <summary>
    ''' The order of steps matters here: the designer controls must exist before the TabControl's
    ''' pages can be counted and copied.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Dim a As Integer
        InitializeComponent()
        ' prj is handed to mOperazioniProgetto once, before any page is shown.
        mOperazioniProgetto.setProgetto(prj)
        'memorizza le pagine del TabControl e le toglie dalla visualizzazione
        ReDim tabs(TabControl1.TabPages.Count - 1)
        ' Each TabPage reference is copied in designer order, so tabs(a) is the page that sat at
        ' position a in TabControl1.
        For a = 0 To TabControl1.TabPages.Count - 1
            tabs(a) = TabControl1.TabPages(a)
        Next
        ' After Clear the control shows no pages, but the TabPage objects stay reachable through
        ' tabs, so they can be added back one at a time. Without the copy above, the pages would
        ' no longer be reachable from this class.
        TabControl1.TabPages.Clear()
    End Sub

    ''' <summary>
    ''' The station name is fixed in the text box itself, so "Stazione Nord" becomes "Stazione_Nord"
    ''' both on screen and in any later read of txtStazioneNome.
    ''' </summary>
    Private Sub setProgettoStazione()
        'pulisce il nome della stazione da eventuali spazi, sostituendoli con dei _
        txtStazioneNome.Text = txtStazioneNome.Text.Replace(" ", "_")

        '
        ToolStripProgetto.Text = System.IO.Path.GetFileNameWithoutExtension(prj.filename)
        ' Both station items are hidden first, so they become visible only on the path where
        ' inProgetto() returns False.
        ToolStripStazione.Visible = False
        ToolStripLabelStazione.Visible = False
        If Not inProgetto() Then
            ToolStripLabelStazione.Visible = True
            ToolStripStazione.Visible = True
            ' The text is read after the space replacement above, so the tool strip shows the
            ' underscored form.
            ToolStripStazione.Text = txtStazioneNome.Text
        End If


    End Sub
    ''' <summary>
    ''' This is the inverse of copyFromPrj: every control is read back into the matching prj field.
    ''' </summary>
    Private Sub copyToPrj()


        prj.descrizione = txtDescrizioneProgetto.Text
        prj.workingdir = txtWorkingDir.Text
        prj.soundSMS = txtSuonoSMS.Text
        prj.namedb = txtDB.Text
        ' The port is taken from the selected item rather than the combo's text.
        prj.modemPortn = CStr(cmbModemComs.SelectedItem)
        ' The index is stored, not the baud text, so prj.modemBaud is a position in cmbModemBaud's
        ' list (-1 when nothing is selected). copyFromPrj restores it as an index, so the list
        ' order must stay the same between saving and loading.
        prj.modemBaud = cmbModemBaud.SelectedIndex
        prj.modemParity = cmbModemParity.SelectedIndex
        prj.modemCentroServiziOn = chkModemCS.Checked
        prj.modemCentroServiziPrefisso = txtModemPrefissoCS.Text
        prj.modemCentroServiziTelefono = txtModemCentroServizi.Text
        prj.modemPinOn = chkModemPin.Checked
        prj.modemPin = txtModemPin.Text
        prj.serialeLocalePortn = CStr(cmbLocalePortaSeriale.SelectedItem)
        prj.pop3addr = txtPOP3emailAddr.Text
        prj.pop3server = txtPOP3server.Text
        ' The TCP port is kept as plain text and is not parsed or range-checked here.
        prj.pop3tcpPort = txtPOP3tcpPort.Text
        prj.pop3user = txtPOP3user.Text
        prj.pop3psw = txtPOP3psw.Text
        prj.backupSMS = chkBackupSMS.Checked
        prj.backupEMAIL = chkBackupEMAIL.Checked
        prj.backupFTP = chkBackupFTP.Checked

    End Sub
    ''' <summary>
    ''' This sets progettoNomeEdit to prj.filename first, then fills every control copyToPrj reads.
    ''' </summary>
    Private Sub copyFromPrj()
        progettoNomeEdit = prj.filename
        'dati del progetto
        txtDescrizioneProgetto.Text = prj.descrizione
        txtWorkingDir.Text = prj.workingdir
        txtSuonoSMS.Text = prj.soundSMS
        txtDB.Text = prj.namedb

        ' The combo is reduced to a single entry, the saved port name. SelectedIndex 0 makes that
        ' entry current, so copyToPrj reads back the same value unless the list is refilled.
        cmbModemComs.Items.Clear()
        cmbModemComs.Items.Add(prj.modemPortn)
        cmbModemComs.SelectedIndex = 0

        ' The saved value is applied as an index. Anything outside -1 to Items.Count-1 makes the
        ' assignment throw ArgumentOutOfRangeException.
        cmbModemBaud.SelectedIndex = prj.modemBaud
        ' The same index rule applies to the parity list.
        cmbModemParity.SelectedIndex = prj.modemParity
        chkModemCS.Checked = prj.modemCentroServiziOn
        txtModemPrefissoCS.Text = prj.modemCentroServiziPrefisso
        txtModemCentroServizi.Text = prj.modemCentroServiziTelefono
        chkModemPin.Checked = prj.modemPinOn
        txtModemPin.Text = prj.modemPin


        ' The local serial port combo is rebuilt exactly like cmbModemComs, with a single saved
        ' item selected at index 0.
        cmbLocalePortaSeriale.Items.Clear()
        cmbLocalePortaSeriale.Items.Add(prj.serialeLocalePortn)
        cmbLocalePortaSeriale.SelectedIndex = 0

        txtPOP3emailAddr.Text = prj.pop3addr
        txtPOP3server.Text = prj.pop3server
        txtPOP3tcpPort.Text = prj.pop3tcpPort
        txtPOP3user.Text = prj.pop3user
        ' The POP3 password is copied into a text box as stored in prj.
        txtPOP3psw.Text = prj.pop3psw
        ' The three backup options come back as independent check boxes, so any combination of
        ' SMS, e-mail and FTP can be restored.
        chkBackupSMS.Checked = prj.backupSMS
        chkBackupEMAIL.Checked = prj.backupEMAIL
        chkBackupFTP.Checked = prj.backupFTP

    End Sub
End Class
