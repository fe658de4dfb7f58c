Partial Class ucProgetto
    Inherits System.Windows.Forms.UserControl

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucProgetto))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripProgetto = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabelStazione = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripStazione = New System.Windows.Forms.ToolStripLabel
        Me.pnlBack = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label237 = New System.Windows.Forms.Label
        Me.Label236 = New System.Windows.Forms.Label
        Me.Label235 = New System.Windows.Forms.Label
        Me.Label234 = New System.Windows.Forms.Label
        Me.Label233 = New System.Windows.Forms.Label
        Me.btnSalva = New System.Windows.Forms.Button
        Me.btnHome = New System.Windows.Forms.Button
        Me.btnEsci = New System.Windows.Forms.Button
        Me.btnIndietro = New System.Windows.Forms.Button
        Me.btnAvanti = New System.Windows.Forms.Button
        Me.Label287 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label262 = New System.Windows.Forms.Label
        Me.Label231 = New System.Windows.Forms.Label
        Me.Label229 = New System.Windows.Forms.Label
        Me.Label230 = New System.Windows.Forms.Label
        Me.btnLoadPrj = New System.Windows.Forms.Button
        Me.btnNuovoPrj = New System.Windows.Forms.Button
        Me.TabPage2 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.Label232 = New System.Windows.Forms.Label
        Me.txtDescrizioneProgetto = New System.Windows.Forms.TextBox
        Me.Label85 = New System.Windows.Forms.Label
        Me.txtNomeProgetto = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label172 = New System.Windows.Forms.Label
        Me.btnSetWorkingDir = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtWorkingDir = New System.Windows.Forms.TextBox
        Me.TabPage3 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.Label239 = New System.Windows.Forms.Label
        Me.Label238 = New System.Windows.Forms.Label
        Me.btnPlaySuonoSMS = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.btnSetSuonoSMS = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtSuonoSMS = New System.Windows.Forms.TextBox
        Me.TabPage4 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.Label241 = New System.Windows.Forms.Label
        Me.Label240 = New System.Windows.Forms.Label
        Me.GroupBox52 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.chkBackupFTP = New System.Windows.Forms.CheckBox
        Me.Label219 = New System.Windows.Forms.Label
        Me.chkBackupEMAIL = New System.Windows.Forms.CheckBox
        Me.Label105 = New System.Windows.Forms.Label
        Me.chkBackupSMS = New System.Windows.Forms.CheckBox
        Me.Label218 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.btnDBnuovo = New System.Windows.Forms.Button
        Me.btnDBmodifica = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtDB = New System.Windows.Forms.TextBox
        Me.TabPage5 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.GroupBox3 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.chkModemCS = New System.Windows.Forms.CheckBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtModemCentroServizi = New System.Windows.Forms.TextBox
        Me.cmbModemOperatori = New System.Windows.Forms.ComboBox
        Me.txtModemPrefissoCS = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.txtModemPin = New System.Windows.Forms.TextBox
        Me.chkModemPin = New System.Windows.Forms.CheckBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.GroupBox1 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.cmbModemComs = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.cmbModemParity = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cmbModemBaud = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.TabPage6 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.GroupBox4 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.cmbLocalePortaSeriale = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.TabPage7 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.Label261 = New System.Windows.Forms.Label
        Me.Label260 = New System.Windows.Forms.Label
        Me.Label259 = New System.Windows.Forms.Label
        Me.Label254 = New System.Windows.Forms.Label
        Me.Label253 = New System.Windows.Forms.Label
        Me.Label252 = New System.Windows.Forms.Label
        Me.Label251 = New System.Windows.Forms.Label
        Me.Label250 = New System.Windows.Forms.Label
        Me.Label249 = New System.Windows.Forms.Label
        Me.Label248 = New System.Windows.Forms.Label
        Me.Label247 = New System.Windows.Forms.Label
        Me.Label246 = New System.Windows.Forms.Label
        Me.Label245 = New System.Windows.Forms.Label
        Me.Label244 = New System.Windows.Forms.Label
        Me.Label243 = New System.Windows.Forms.Label
        Me.Label242 = New System.Windows.Forms.Label
        Me.GroupBox51 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.Label289 = New System.Windows.Forms.Label
        Me.btnStazioneAzzeraCfg = New System.Windows.Forms.Button
        Me.Label257 = New System.Windows.Forms.Label
        Me.Label258 = New System.Windows.Forms.Label
        Me.Label255 = New System.Windows.Forms.Label
        Me.Label256 = New System.Windows.Forms.Label
        Me.btnStazioneDisattivaDownloadPeriodico = New System.Windows.Forms.Button
        Me.btnStazioneAzzera = New System.Windows.Forms.Button
        Me.btnStazioneImporta = New System.Windows.Forms.Button
        Me.btnStazioneRimuovi = New System.Windows.Forms.Button
        Me.btnStazioneAggiungi = New System.Windows.Forms.Button
        Me.btnStazioneImpostaDataOra = New System.Windows.Forms.Button
        Me.btnStazioneTest = New System.Windows.Forms.Button
        Me.btnStazioneLeggi = New System.Windows.Forms.Button
        Me.btnStazioneInvia = New System.Windows.Forms.Button
        Me.btnStazioneEdit = New System.Windows.Forms.Button
        Me.lvStazioni = New System.Windows.Forms.ListView
        Me.Nome = New System.Windows.Forms.ColumnHeader
        Me.Descrizione = New System.Windows.Forms.ColumnHeader
        Me.Abilitata = New System.Windows.Forms.ColumnHeader
        Me.Label19 = New System.Windows.Forms.Label
        Me.TabPage8 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.Label263 = New System.Windows.Forms.Label
        Me.btnStazioneLeggiDataOraPC = New System.Windows.Forms.Button
        Me.gbStazioneRemotoDataOra = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.Label270 = New System.Windows.Forms.Label
        Me.Label271 = New System.Windows.Forms.Label
        Me.Label267 = New System.Windows.Forms.Label
        Me.Label265 = New System.Windows.Forms.Label
        Me.btnStazioneSyncRemotoDataOra = New System.Windows.Forms.Button
        Me.btnStazioneInviaRemotoDataOra = New System.Windows.Forms.Button
        Me.btnStazioneLeggiRemotoDataOra = New System.Windows.Forms.Button
        Me.gbStazioneLocaleDataOra = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.Label269 = New System.Windows.Forms.Label
        Me.Label268 = New System.Windows.Forms.Label
        Me.Label266 = New System.Windows.Forms.Label
        Me.Label264 = New System.Windows.Forms.Label
        Me.btnStazioneInviaLocaleDataOra = New System.Windows.Forms.Button
        Me.btnStazioneLeggiLocaleDataOra = New System.Windows.Forms.Button
        Me.btnStazioneSyncLocaleDataOra = New System.Windows.Forms.Button
        Me.pbStazioneModificaDataOra = New System.Windows.Forms.ProgressBar
        Me.dataStazioneModifica = New System.Windows.Forms.DateTimePicker
        Me.oraStazioneModifica = New System.Windows.Forms.DateTimePicker
        Me.Label162 = New System.Windows.Forms.Label
        Me.Label163 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.TabPage9 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.gbStazioneInviaRemoto = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.Label276 = New System.Windows.Forms.Label
        Me.Label277 = New System.Windows.Forms.Label
        Me.Label274 = New System.Windows.Forms.Label
        Me.btnStazioneInviaRemotoCFGparziale = New System.Windows.Forms.Button
        Me.btnStazioneInviaRemotoCFGcompleta = New System.Windows.Forms.Button
        Me.pbStazioneInvia = New System.Windows.Forms.ProgressBar
        Me.gbStazioneInviaLocale = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.Label275 = New System.Windows.Forms.Label
        Me.Label273 = New System.Windows.Forms.Label
        Me.Label272 = New System.Windows.Forms.Label
        Me.btnStazioneInviaLocaleCFGparziale = New System.Windows.Forms.Button
        Me.btnStazioneInviaLocaleCFGcompleta = New System.Windows.Forms.Button
        Me.Label23 = New System.Windows.Forms.Label
        Me.TabPage10 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.gbStazioneRemotoLettura = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.Label281 = New System.Windows.Forms.Label
        Me.Label282 = New System.Windows.Forms.Label
        Me.Label283 = New System.Windows.Forms.Label
        Me.btnStazioneLeggiRemotoCFGparziale = New System.Windows.Forms.Button
        Me.btnStazioneLeggiRemotoCFGcompleta = New System.Windows.Forms.Button
        Me.pbStazioneLettura = New System.Windows.Forms.ProgressBar
        Me.gbStazioneLocaleLettura = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.Label278 = New System.Windows.Forms.Label
        Me.Label279 = New System.Windows.Forms.Label
        Me.Label280 = New System.Windows.Forms.Label
        Me.btnStazioneLeggiLocaleCFGparziale = New System.Windows.Forms.Button
        Me.btnStazioneLeggiLocaleCFGcompleta = New System.Windows.Forms.Button
        Me.Label24 = New System.Windows.Forms.Label
        Me.TabPage11 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.Label208 = New System.Windows.Forms.Label
        Me.Label207 = New System.Windows.Forms.Label
        Me.txtStazioneCodRTU = New System.Windows.Forms.TextBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.txtStazioneCodLoc = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.chkStazioneSyncDate = New System.Windows.Forms.CheckBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.chkStazioneAbilitaDownload = New System.Windows.Forms.CheckBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.cmbStazioneTipo = New System.Windows.Forms.ComboBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtStazioneDescr = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtStazioneNome = New System.Windows.Forms.TextBox
        Me.TabPage12 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.GroupBox47 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.Label203 = New System.Windows.Forms.Label
        Me.numStazSendFileDelay = New System.Windows.Forms.NumericUpDown
        Me.Label202 = New System.Windows.Forms.Label
        Me.chkStazSendFileDelay = New System.Windows.Forms.CheckBox
        Me.GroupBox7 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.Label285 = New System.Windows.Forms.Label
        Me.btnStazioneFile1Completo = New System.Windows.Forms.Button
        Me.numStazioneGPFile1RecStop = New System.Windows.Forms.NumericUpDown
        Me.numStazioneGPFile1RecStart = New System.Windows.Forms.NumericUpDown
        Me.Label37 = New System.Windows.Forms.Label
        Me.chkStazioneGPFile1Attiva = New System.Windows.Forms.CheckBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.GroupBox6 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.Label284 = New System.Windows.Forms.Label
        Me.btnStazioneFile0Completo = New System.Windows.Forms.Button
        Me.numStazioneGPFile0RecStop = New System.Windows.Forms.NumericUpDown
        Me.numStazioneGPFile0RecStart = New System.Windows.Forms.NumericUpDown
        Me.Label36 = New System.Windows.Forms.Label
        Me.chkStazioneGPFile0Attiva = New System.Windows.Forms.CheckBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.GroupBox5 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.txtStazioneNumTel = New System.Windows.Forms.TextBox
        Me.txtStazionePrefissoNumTel = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.TabPage13 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.cmbStazioneCIAfreqCamp = New System.Windows.Forms.ComboBox
        Me.Label79 = New System.Windows.Forms.Label
        Me.GroupBox8 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.lblStazioneAIN1span = New System.Windows.Forms.Label
        Me.lblStazioneAIN1offset = New System.Windows.Forms.Label
        Me.numStazioneAIN1span = New System.Windows.Forms.NumericUpDown
        Me.numStazioneAIN1offset = New System.Windows.Forms.NumericUpDown
        Me.txtStazioneAIN1unit = New System.Windows.Forms.TextBox
        Me.cmbStazioneAIN1fs = New System.Windows.Forms.ComboBox
        Me.txtStazioneAIN1descrizione = New System.Windows.Forms.TextBox
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.lblStazioneAIN1sogliaMin = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.lblStazioneAIN1sogliaMax = New System.Windows.Forms.Label
        Me.numStazioneAIN1sogliaMax = New System.Windows.Forms.NumericUpDown
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.numStazioneAIN1sogliaMin = New System.Windows.Forms.NumericUpDown
        Me.Label42 = New System.Windows.Forms.Label
        Me.TabPage14 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.GroupBox9 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.lblStazioneAIN2span = New System.Windows.Forms.Label
        Me.lblStazioneAIN2offset = New System.Windows.Forms.Label
        Me.numStazioneAIN2span = New System.Windows.Forms.NumericUpDown
        Me.numStazioneAIN2offset = New System.Windows.Forms.NumericUpDown
        Me.txtStazioneAIN2unit = New System.Windows.Forms.TextBox
        Me.cmbStazioneAIN2fs = New System.Windows.Forms.ComboBox
        Me.txtStazioneAIN2descrizione = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.lblStazioneAIN2sogliaMin = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.lblStazioneAIN2sogliaMax = New System.Windows.Forms.Label
        Me.numStazioneAIN2sogliaMax = New System.Windows.Forms.NumericUpDown
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.numStazioneAIN2sogliaMin = New System.Windows.Forms.NumericUpDown
        Me.Label49 = New System.Windows.Forms.Label
        Me.TabPage15 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.GroupBox13 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.txtStazioneDIN4descr = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.GroupBox12 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.txtStazioneDIN3descr = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.GroupBox11 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.txtStazioneDIN2descr = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.GroupBox10 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.txtStazioneDIN1descr = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.TabPage16 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.GroupBox14 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.txtStazioneDOUT2descr = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.GroupBox15 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.txtStazioneDOUT1descr = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.TabPage17 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.GroupBox17 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.Label288 = New System.Windows.Forms.Label
        Me.numStazioneTOT1div = New System.Windows.Forms.NumericUpDown
        Me.lblStazioneTot1Soglia2 = New System.Windows.Forms.Label
        Me.lblStazioneTot1Soglia1 = New System.Windows.Forms.Label
        Me.GroupBox16 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.lblStazioneTOT1IntFSunit = New System.Windows.Forms.Label
        Me.Label126 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.numStazioneTOT1intFS = New System.Windows.Forms.NumericUpDown
        Me.Label66 = New System.Windows.Forms.Label
        Me.numStazioneTOT1intUnitaTemporale = New System.Windows.Forms.NumericUpDown
        Me.chkStazioneTOT1integratoreAttivo = New System.Windows.Forms.CheckBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.numStazioneTOT1soglia2 = New System.Windows.Forms.NumericUpDown
        Me.Label62 = New System.Windows.Forms.Label
        Me.numStazioneTOT1soglia1 = New System.Windows.Forms.NumericUpDown
        Me.txtStazioneTOT1unit = New System.Windows.Forms.TextBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.txtStazioneTOT1descr = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.TabPage18 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.GroupBox38 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.gbStazioneBatteriaAdv = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.Label216 = New System.Windows.Forms.Label
        Me.cmbStazioneTipoBatteria = New System.Windows.Forms.ComboBox
        Me.numStazioneSogliaBatteriaScarica = New System.Windows.Forms.NumericUpDown
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label228 = New System.Windows.Forms.Label
        Me.cmbStazioneBatteria = New System.Windows.Forms.ComboBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.TabPage19 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.GroupBox21 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.chkStazioneModemCentroServizi = New System.Windows.Forms.CheckBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.txtStazioneModemCentroServiziNumTel = New System.Windows.Forms.TextBox
        Me.cmbOperatoreTelefonico = New System.Windows.Forms.ComboBox
        Me.txtStazioneModemCentroServiziPrefisso = New System.Windows.Forms.TextBox
        Me.GroupBox22 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.txtStazioneModemPIN = New System.Windows.Forms.TextBox
        Me.chkStazioneModemPIN = New System.Windows.Forms.CheckBox
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.GroupBox20 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.chkStazioneGSMon = New System.Windows.Forms.CheckBox
        Me.timeStazioneModemOraAccensione = New System.Windows.Forms.DateTimePicker
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.numStazioneModemDurataAccensione = New System.Windows.Forms.NumericUpDown
        Me.Label75 = New System.Windows.Forms.Label
        Me.cmbStazioneModemFreqInvio = New System.Windows.Forms.ComboBox
        Me.cmbStazioneModemFreqAcc = New System.Windows.Forms.ComboBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.TabPage20 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.Label185 = New System.Windows.Forms.Label
        Me.chkSMSinvio = New System.Windows.Forms.CheckBox
        Me.Label98 = New System.Windows.Forms.Label
        Me.GroupBox24 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.Label99 = New System.Windows.Forms.Label
        Me.chkStazioneNumTel2 = New System.Windows.Forms.CheckBox
        Me.txtStazioneNumTel2 = New System.Windows.Forms.TextBox
        Me.txtStazioneNumTel2Prefisso = New System.Windows.Forms.TextBox
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.GroupBox23 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.txtStazioneNumTel1 = New System.Windows.Forms.TextBox
        Me.txtStazioneNumTel1Prefisso = New System.Windows.Forms.TextBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.TabPage21 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.GroupBox27 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.cmbStazioneModbusParity = New System.Windows.Forms.ComboBox
        Me.numStazioneModbusAddr = New System.Windows.Forms.NumericUpDown
        Me.cmbStazioneModbusBaud = New System.Windows.Forms.ComboBox
        Me.Label104 = New System.Windows.Forms.Label
        Me.TabPage22 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.GroupBox30 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.numStazioneCIAfreqSave = New System.Windows.Forms.NumericUpDown
        Me.Label119 = New System.Windows.Forms.Label
        Me.Label120 = New System.Windows.Forms.Label
        Me.GroupBox29 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.Label88 = New System.Windows.Forms.Label
        Me.chkStazioneCIAtempoIsteresi = New System.Windows.Forms.CheckBox
        Me.numStazioneCIAtempoIsteresi = New System.Windows.Forms.NumericUpDown
        Me.Label115 = New System.Windows.Forms.Label
        Me.Label118 = New System.Windows.Forms.Label
        Me.GroupBox28 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown
        Me.Label113 = New System.Windows.Forms.Label
        Me.Label112 = New System.Windows.Forms.Label
        Me.GroupBox26 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown
        Me.Label116 = New System.Windows.Forms.Label
        Me.Label117 = New System.Windows.Forms.Label
        Me.Label114 = New System.Windows.Forms.Label
        Me.GroupBox25 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.cmbStazioneCIAuscita2alta = New System.Windows.Forms.ComboBox
        Me.cmbStazioneCIAuscita1alta = New System.Windows.Forms.ComboBox
        Me.Label111 = New System.Windows.Forms.Label
        Me.chkStazioneCIAuscita2 = New System.Windows.Forms.CheckBox
        Me.numStazioneCIAtempoPreacc = New System.Windows.Forms.NumericUpDown
        Me.Label108 = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.chkStazioneCIAuscita1 = New System.Windows.Forms.CheckBox
        Me.Label107 = New System.Windows.Forms.Label
        Me.TabPage23 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.GroupBox32 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.numStazioneCODdurataImpulso = New System.Windows.Forms.NumericUpDown
        Me.Label124 = New System.Windows.Forms.Label
        Me.Label125 = New System.Windows.Forms.Label
        Me.GroupBox31 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.numStazioneCIDtempoIsteresiCommutazione = New System.Windows.Forms.NumericUpDown
        Me.Label121 = New System.Windows.Forms.Label
        Me.Label122 = New System.Windows.Forms.Label
        Me.Label123 = New System.Windows.Forms.Label
        Me.TabPage24 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.GroupBox18 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.Label290 = New System.Windows.Forms.Label
        Me.numStazioneTOT2div = New System.Windows.Forms.NumericUpDown
        Me.lblStazioneTot2Soglia2 = New System.Windows.Forms.Label
        Me.lblStazioneTot2Soglia1 = New System.Windows.Forms.Label
        Me.GroupBox33 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.lblStazioneTOT3IntFSunit = New System.Windows.Forms.Label
        Me.Label129 = New System.Windows.Forms.Label
        Me.Label130 = New System.Windows.Forms.Label
        Me.numStazioneTOT3intFS = New System.Windows.Forms.NumericUpDown
        Me.Label131 = New System.Windows.Forms.Label
        Me.numStazioneTOT3intUnitaTemporale = New System.Windows.Forms.NumericUpDown
        Me.chkStazioneTOT3integratoreAttivo = New System.Windows.Forms.CheckBox
        Me.Label132 = New System.Windows.Forms.Label
        Me.Label133 = New System.Windows.Forms.Label
        Me.numStazioneTOT2soglia2 = New System.Windows.Forms.NumericUpDown
        Me.Label134 = New System.Windows.Forms.Label
        Me.numStazioneTOT2soglia1 = New System.Windows.Forms.NumericUpDown
        Me.txtStazioneTOT2unit = New System.Windows.Forms.TextBox
        Me.Label135 = New System.Windows.Forms.Label
        Me.txtStazioneTOT2descr = New System.Windows.Forms.TextBox
        Me.Label136 = New System.Windows.Forms.Label
        Me.Label137 = New System.Windows.Forms.Label
        Me.TabPage25 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.GroupBox19 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.Label291 = New System.Windows.Forms.Label
        Me.numStazioneTOT3div = New System.Windows.Forms.NumericUpDown
        Me.lblStazioneTot3Soglia2 = New System.Windows.Forms.Label
        Me.lblStazioneTot3Soglia1 = New System.Windows.Forms.Label
        Me.Label138 = New System.Windows.Forms.Label
        Me.numStazioneTOT3soglia2 = New System.Windows.Forms.NumericUpDown
        Me.Label139 = New System.Windows.Forms.Label
        Me.numStazioneTOT3soglia1 = New System.Windows.Forms.NumericUpDown
        Me.txtStazioneTOT3unit = New System.Windows.Forms.TextBox
        Me.Label140 = New System.Windows.Forms.Label
        Me.txtStazioneTOT3descr = New System.Windows.Forms.TextBox
        Me.Label141 = New System.Windows.Forms.Label
        Me.Label142 = New System.Windows.Forms.Label
        Me.TabPage26 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.GroupBox34 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.Label292 = New System.Windows.Forms.Label
        Me.numStazioneTOT4div = New System.Windows.Forms.NumericUpDown
        Me.lblStazioneTot4Soglia2 = New System.Windows.Forms.Label
        Me.lblStazioneTot4Soglia1 = New System.Windows.Forms.Label
        Me.Label148 = New System.Windows.Forms.Label
        Me.numStazioneTOT4soglia2 = New System.Windows.Forms.NumericUpDown
        Me.Label149 = New System.Windows.Forms.Label
        Me.numStazioneTOT4soglia1 = New System.Windows.Forms.NumericUpDown
        Me.txtStazioneTOT4unit = New System.Windows.Forms.TextBox
        Me.Label150 = New System.Windows.Forms.Label
        Me.txtStazioneTOT4descr = New System.Windows.Forms.TextBox
        Me.Label151 = New System.Windows.Forms.Label
        Me.Label152 = New System.Windows.Forms.Label
        Me.TabPage27 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.GroupBox37 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.Label153 = New System.Windows.Forms.Label
        Me.cmbStazioneTMR2 = New System.Windows.Forms.ComboBox
        Me.timeStazioneTMR2 = New System.Windows.Forms.DateTimePicker
        Me.Label154 = New System.Windows.Forms.Label
        Me.GroupBox36 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.Label147 = New System.Windows.Forms.Label
        Me.cmbStazioneTMR1 = New System.Windows.Forms.ComboBox
        Me.timeStazioneTMR1 = New System.Windows.Forms.DateTimePicker
        Me.Label146 = New System.Windows.Forms.Label
        Me.GroupBox35 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.numStazioneTMRsecondi = New System.Windows.Forms.NumericUpDown
        Me.Label143 = New System.Windows.Forms.Label
        Me.Label144 = New System.Windows.Forms.Label
        Me.Label145 = New System.Windows.Forms.Label
        Me.TabPage28 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.StazioneEventiLabel = New MICRO_RTU_GP_CONFIGURATOR.EventiLabel
        Me.Label155 = New System.Windows.Forms.Label
        Me.TabPage29 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.StazioneEventiAbilitazione1 = New MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazione
        Me.Label170 = New System.Windows.Forms.Label
        Me.TabPage30 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.Label197 = New System.Windows.Forms.Label
        Me.GroupBox40 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.StazioneEventiStato1 = New MICRO_RTU_GP_CONFIGURATOR.EventiStato
        Me.TabPage31 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox39 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.StazioneEventiStato2 = New MICRO_RTU_GP_CONFIGURATOR.EventiStato
        Me.TabPage32 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.Label21 = New System.Windows.Forms.Label
        Me.GroupBox41 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.StazioneEventiStato3 = New MICRO_RTU_GP_CONFIGURATOR.EventiStato
        Me.TabPage33 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.Label22 = New System.Windows.Forms.Label
        Me.GroupBox42 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.StazioneEventiStato4 = New MICRO_RTU_GP_CONFIGURATOR.EventiStato
        Me.TabPage34 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.gbStazioneTestCSQ = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.txtStazioneTestCSQmax = New System.Windows.Forms.TextBox
        Me.Label227 = New System.Windows.Forms.Label
        Me.txtStazioneTestCSQmed = New System.Windows.Forms.TextBox
        Me.Label226 = New System.Windows.Forms.Label
        Me.txtStazioneTestCSQmin = New System.Windows.Forms.TextBox
        Me.Label225 = New System.Windows.Forms.Label
        Me.pbStazioneTestGP = New System.Windows.Forms.ProgressBar
        Me.btnStazioneTestGPferma = New System.Windows.Forms.Button
        Me.btnStazioneTestGPavvia = New System.Windows.Forms.Button
        Me.gbStazioneTestSTATO = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.txtStazioneTestGPstatoRTU = New System.Windows.Forms.TextBox
        Me.Label161 = New System.Windows.Forms.Label
        Me.txtStazioneTestGPtemp = New System.Windows.Forms.TextBox
        Me.Label196 = New System.Windows.Forms.Label
        Me.Label198 = New System.Windows.Forms.Label
        Me.txtStazioneTestGPtensBatteria = New System.Windows.Forms.TextBox
        Me.Label194 = New System.Windows.Forms.Label
        Me.Label195 = New System.Windows.Forms.Label
        Me.gbStazioneTestINFO = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.txtStazioneTestGPversFirmware = New System.Windows.Forms.TextBox
        Me.Label201 = New System.Windows.Forms.Label
        Me.txtStazioneTestGPcodFornitore = New System.Windows.Forms.TextBox
        Me.Label199 = New System.Windows.Forms.Label
        Me.txtStazioneTestGPgiorniFunz = New System.Windows.Forms.TextBox
        Me.Label200 = New System.Windows.Forms.Label
        Me.gbStazioneTestDIN = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.indStazioneTestGPout2 = New MICRO_RTU_GP_CONFIGURATOR.ucIndicatoreDigitale
        Me.indStazioneTestGPout1 = New MICRO_RTU_GP_CONFIGURATOR.ucIndicatoreDigitale
        Me.indStazioneTestGPinp4 = New MICRO_RTU_GP_CONFIGURATOR.ucIndicatoreDigitale
        Me.indStazioneTestGPinp3 = New MICRO_RTU_GP_CONFIGURATOR.ucIndicatoreDigitale
        Me.indStazioneTestGPinp2 = New MICRO_RTU_GP_CONFIGURATOR.ucIndicatoreDigitale
        Me.Label193 = New System.Windows.Forms.Label
        Me.Label191 = New System.Windows.Forms.Label
        Me.indStazioneTestGPinp1 = New MICRO_RTU_GP_CONFIGURATOR.ucIndicatoreDigitale
        Me.Label192 = New System.Windows.Forms.Label
        Me.Label190 = New System.Windows.Forms.Label
        Me.Label189 = New System.Windows.Forms.Label
        Me.Label187 = New System.Windows.Forms.Label
        Me.Label186 = New System.Windows.Forms.Label
        Me.Label188 = New System.Windows.Forms.Label
        Me.gbStazioneTestTOT = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.lblStazioneTestGPtot4unit = New System.Windows.Forms.Label
        Me.lblStazioneTestGPtot2unit = New System.Windows.Forms.Label
        Me.indStazioneTestGPtot4Soglia2 = New MICRO_RTU_GP_CONFIGURATOR.ucIndicatoreDigitale
        Me.indStazioneTestGPtot4Soglia1 = New MICRO_RTU_GP_CONFIGURATOR.ucIndicatoreDigitale
        Me.indStazioneTestGPtot3Soglia2 = New MICRO_RTU_GP_CONFIGURATOR.ucIndicatoreDigitale
        Me.indStazioneTestGPtot3Soglia1 = New MICRO_RTU_GP_CONFIGURATOR.ucIndicatoreDigitale
        Me.indStazioneTestGPtot2Soglia2 = New MICRO_RTU_GP_CONFIGURATOR.ucIndicatoreDigitale
        Me.indStazioneTestGPtot2Soglia1 = New MICRO_RTU_GP_CONFIGURATOR.ucIndicatoreDigitale
        Me.indStazioneTestGPtot1Soglia2 = New MICRO_RTU_GP_CONFIGURATOR.ucIndicatoreDigitale
        Me.txtStazioneTestGPtot4 = New System.Windows.Forms.TextBox
        Me.indStazioneTestGPtot1Soglia1 = New MICRO_RTU_GP_CONFIGURATOR.ucIndicatoreDigitale
        Me.txtStazioneTestGPtot3 = New System.Windows.Forms.TextBox
        Me.txtStazioneTestGPtot2 = New System.Windows.Forms.TextBox
        Me.Label179 = New System.Windows.Forms.Label
        Me.lblStazioneTestGPtot3unit = New System.Windows.Forms.Label
        Me.txtStazioneTestGPtot1 = New System.Windows.Forms.TextBox
        Me.Label175 = New System.Windows.Forms.Label
        Me.Label164 = New System.Windows.Forms.Label
        Me.Label167 = New System.Windows.Forms.Label
        Me.lblStazioneTestGPtot1unit = New System.Windows.Forms.Label
        Me.Label169 = New System.Windows.Forms.Label
        Me.gbStazioneTestAIN = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.indStazioneTestGPain2SogliaMin = New MICRO_RTU_GP_CONFIGURATOR.ucIndicatoreDigitale
        Me.indStazioneTestGPain2SogliaMax = New MICRO_RTU_GP_CONFIGURATOR.ucIndicatoreDigitale
        Me.indStazioneTestGPain1SogliaMin = New MICRO_RTU_GP_CONFIGURATOR.ucIndicatoreDigitale
        Me.indStazioneTestGPain1SogliaMax = New MICRO_RTU_GP_CONFIGURATOR.ucIndicatoreDigitale
        Me.txtStazioneTestGPain2 = New System.Windows.Forms.TextBox
        Me.txtStazioneTestGPain1 = New System.Windows.Forms.TextBox
        Me.lblStazioneTestAin2 = New System.Windows.Forms.Label
        Me.Label158 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.lblStazioneTestAin1 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.indStazioneTestGPconnessione = New MICRO_RTU_GP_CONFIGURATOR.ucIndicatoreDigitale
        Me.TabPage35 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.GroupBox48 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.btnStazioneTestRemoto = New System.Windows.Forms.Button
        Me.GroupBox49 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.btnStazioneTestLocale = New System.Windows.Forms.Button
        Me.Label46 = New System.Windows.Forms.Label
        Me.TabPage36 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.GroupBox43 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.Label176 = New System.Windows.Forms.Label
        Me.cmbOperatoreGPRS = New System.Windows.Forms.ComboBox
        Me.txtGPRS_dns2 = New System.Windows.Forms.TextBox
        Me.Label127 = New System.Windows.Forms.Label
        Me.txtGPRS_dns1 = New System.Windows.Forms.TextBox
        Me.Label110 = New System.Windows.Forms.Label
        Me.txtGPRS_psw = New System.Windows.Forms.TextBox
        Me.Label157 = New System.Windows.Forms.Label
        Me.txtGPRS_user = New System.Windows.Forms.TextBox
        Me.Label156 = New System.Windows.Forms.Label
        Me.txtGPRS_APN = New System.Windows.Forms.TextBox
        Me.Label128 = New System.Windows.Forms.Label
        Me.Label109 = New System.Windows.Forms.Label
        Me.TabPage37 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.Label174 = New System.Windows.Forms.Label
        Me.GroupBox44 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.Label286 = New System.Windows.Forms.Label
        Me.btnStazioneAddEmailDS = New System.Windows.Forms.Button
        Me.Label177 = New System.Windows.Forms.Label
        Me.chkSMTPinvio = New System.Windows.Forms.CheckBox
        Me.txtSMTP_tcpPort = New System.Windows.Forms.TextBox
        Me.Label173 = New System.Windows.Forms.Label
        Me.txtSMTP_cc = New System.Windows.Forms.TextBox
        Me.Label171 = New System.Windows.Forms.Label
        Me.txtSMTP_to = New System.Windows.Forms.TextBox
        Me.Label159 = New System.Windows.Forms.Label
        Me.txtSMTP_sender = New System.Windows.Forms.TextBox
        Me.Label160 = New System.Windows.Forms.Label
        Me.txtSMTP_psw = New System.Windows.Forms.TextBox
        Me.Label165 = New System.Windows.Forms.Label
        Me.txtSMTP_user = New System.Windows.Forms.TextBox
        Me.Label166 = New System.Windows.Forms.Label
        Me.txtSMTP_server = New System.Windows.Forms.TextBox
        Me.Label168 = New System.Windows.Forms.Label
        Me.TabPage38 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.Label178 = New System.Windows.Forms.Label
        Me.GroupBox45 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.txtFTP_tcpPort = New System.Windows.Forms.TextBox
        Me.Label210 = New System.Windows.Forms.Label
        Me.txtFTP_path = New System.Windows.Forms.TextBox
        Me.Label211 = New System.Windows.Forms.Label
        Me.txtFTP_psw = New System.Windows.Forms.TextBox
        Me.Label212 = New System.Windows.Forms.Label
        Me.txtFTP_user = New System.Windows.Forms.TextBox
        Me.Label213 = New System.Windows.Forms.Label
        Me.txtFTP_server = New System.Windows.Forms.TextBox
        Me.Label214 = New System.Windows.Forms.Label
        Me.Label181 = New System.Windows.Forms.Label
        Me.chkFTPinvio = New System.Windows.Forms.CheckBox
        Me.txtFTP_address = New System.Windows.Forms.TextBox
        Me.Label180 = New System.Windows.Forms.Label
        Me.TabPage39 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.Label182 = New System.Windows.Forms.Label
        Me.GroupBox46 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.numPOP3delayLettura = New System.Windows.Forms.NumericUpDown
        Me.Label215 = New System.Windows.Forms.Label
        Me.Label209 = New System.Windows.Forms.Label
        Me.chkStazionePop3Enable = New System.Windows.Forms.CheckBox
        Me.Label183 = New System.Windows.Forms.Label
        Me.chkPOP3_del = New System.Windows.Forms.CheckBox
        Me.txtPOP3_tcpPort = New System.Windows.Forms.TextBox
        Me.Label184 = New System.Windows.Forms.Label
        Me.txtPOP3_psw = New System.Windows.Forms.TextBox
        Me.Label204 = New System.Windows.Forms.Label
        Me.txtPOP3_user = New System.Windows.Forms.TextBox
        Me.Label205 = New System.Windows.Forms.Label
        Me.txtPOP3_server = New System.Windows.Forms.TextBox
        Me.Label206 = New System.Windows.Forms.Label
        Me.TabPage40 = New MICRO_RTU_GP_CONFIGURATOR.DratefenTabPage
        Me.Label224 = New System.Windows.Forms.Label
        Me.GroupBox50 = New MICRO_RTU_GP_CONFIGURATOR.DratefenGroupBox
        Me.txtPOP3emailAddr = New System.Windows.Forms.TextBox
        Me.Label217 = New System.Windows.Forms.Label
        Me.txtPOP3tcpPort = New System.Windows.Forms.TextBox
        Me.Label220 = New System.Windows.Forms.Label
        Me.txtPOP3psw = New System.Windows.Forms.TextBox
        Me.Label221 = New System.Windows.Forms.Label
        Me.txtPOP3user = New System.Windows.Forms.TextBox
        Me.Label222 = New System.Windows.Forms.Label
        Me.txtPOP3server = New System.Windows.Forms.TextBox
        Me.Label223 = New System.Windows.Forms.Label
        Me.tmrModemSeriali = New System.Windows.Forms.Timer(Me.components)
        Me.tmrLocaleSeriali = New System.Windows.Forms.Timer(Me.components)
        Me.tmrTest = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStrip1.SuspendLayout()
        Me.pnlBack.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox52.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox51.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.gbStazioneRemotoDataOra.SuspendLayout()
        Me.gbStazioneLocaleDataOra.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.gbStazioneInviaRemoto.SuspendLayout()
        Me.gbStazioneInviaLocale.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.gbStazioneRemotoLettura.SuspendLayout()
        Me.gbStazioneLocaleLettura.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.GroupBox47.SuspendLayout()
        CType(Me.numStazSendFileDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        CType(Me.numStazioneGPFile1RecStop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numStazioneGPFile1RecStart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.numStazioneGPFile0RecStop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numStazioneGPFile0RecStart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.numStazioneAIN1span, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numStazioneAIN1offset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numStazioneAIN1sogliaMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numStazioneAIN1sogliaMin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage14.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.numStazioneAIN2span, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numStazioneAIN2offset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numStazioneAIN2sogliaMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numStazioneAIN2sogliaMin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage15.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.TabPage16.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.TabPage17.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        CType(Me.numStazioneTOT1div, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox16.SuspendLayout()
        CType(Me.numStazioneTOT1intFS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numStazioneTOT1intUnitaTemporale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numStazioneTOT1soglia2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numStazioneTOT1soglia1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage18.SuspendLayout()
        Me.GroupBox38.SuspendLayout()
        Me.gbStazioneBatteriaAdv.SuspendLayout()
        CType(Me.numStazioneSogliaBatteriaScarica, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage19.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        CType(Me.numStazioneModemDurataAccensione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage20.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.TabPage21.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        CType(Me.numStazioneModbusAddr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage22.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        CType(Me.numStazioneCIAfreqSave, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox29.SuspendLayout()
        CType(Me.numStazioneCIAtempoIsteresi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox28.SuspendLayout()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox26.SuspendLayout()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox25.SuspendLayout()
        CType(Me.numStazioneCIAtempoPreacc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage23.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        CType(Me.numStazioneCODdurataImpulso, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox31.SuspendLayout()
        CType(Me.numStazioneCIDtempoIsteresiCommutazione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage24.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        CType(Me.numStazioneTOT2div, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox33.SuspendLayout()
        CType(Me.numStazioneTOT3intFS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numStazioneTOT3intUnitaTemporale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numStazioneTOT2soglia2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numStazioneTOT2soglia1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage25.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        CType(Me.numStazioneTOT3div, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numStazioneTOT3soglia2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numStazioneTOT3soglia1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage26.SuspendLayout()
        Me.GroupBox34.SuspendLayout()
        CType(Me.numStazioneTOT4div, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numStazioneTOT4soglia2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numStazioneTOT4soglia1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage27.SuspendLayout()
        Me.GroupBox37.SuspendLayout()
        Me.GroupBox36.SuspendLayout()
        Me.GroupBox35.SuspendLayout()
        CType(Me.numStazioneTMRsecondi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage28.SuspendLayout()
        Me.TabPage29.SuspendLayout()
        Me.TabPage30.SuspendLayout()
        Me.GroupBox40.SuspendLayout()
        Me.TabPage31.SuspendLayout()
        Me.GroupBox39.SuspendLayout()
        Me.TabPage32.SuspendLayout()
        Me.GroupBox41.SuspendLayout()
        Me.TabPage33.SuspendLayout()
        Me.GroupBox42.SuspendLayout()
        Me.TabPage34.SuspendLayout()
        Me.gbStazioneTestCSQ.SuspendLayout()
        Me.gbStazioneTestSTATO.SuspendLayout()
        Me.gbStazioneTestINFO.SuspendLayout()
        Me.gbStazioneTestDIN.SuspendLayout()
        Me.gbStazioneTestTOT.SuspendLayout()
        Me.gbStazioneTestAIN.SuspendLayout()
        Me.TabPage35.SuspendLayout()
        Me.GroupBox48.SuspendLayout()
        Me.GroupBox49.SuspendLayout()
        Me.TabPage36.SuspendLayout()
        Me.GroupBox43.SuspendLayout()
        Me.TabPage37.SuspendLayout()
        Me.GroupBox44.SuspendLayout()
        Me.TabPage38.SuspendLayout()
        Me.GroupBox45.SuspendLayout()
        Me.TabPage39.SuspendLayout()
        Me.GroupBox46.SuspendLayout()
        CType(Me.numPOP3delayLettura, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage40.SuspendLayout()
        Me.GroupBox50.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.ToolStripProgetto, Me.ToolStripSeparator1, Me.ToolStripLabelStazione, Me.ToolStripStazione})
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        resources.ApplyResources(Me.ToolStripLabel1, "ToolStripLabel1")
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        '
        'ToolStripProgetto
        '
        resources.ApplyResources(Me.ToolStripProgetto, "ToolStripProgetto")
        Me.ToolStripProgetto.Name = "ToolStripProgetto"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'ToolStripLabelStazione
        '
        resources.ApplyResources(Me.ToolStripLabelStazione, "ToolStripLabelStazione")
        Me.ToolStripLabelStazione.Name = "ToolStripLabelStazione"
        '
        'ToolStripStazione
        '
        resources.ApplyResources(Me.ToolStripStazione, "ToolStripStazione")
        Me.ToolStripStazione.Name = "ToolStripStazione"
        '
        'pnlBack
        '
        Me.pnlBack.Controls.Add(Me.Panel1)
        resources.ApplyResources(Me.pnlBack, "pnlBack")
        Me.pnlBack.Name = "pnlBack"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Blue
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label237)
        Me.Panel1.Controls.Add(Me.Label236)
        Me.Panel1.Controls.Add(Me.Label235)
        Me.Panel1.Controls.Add(Me.Label234)
        Me.Panel1.Controls.Add(Me.Label233)
        Me.Panel1.Controls.Add(Me.btnSalva)
        Me.Panel1.Controls.Add(Me.btnHome)
        Me.Panel1.Controls.Add(Me.btnEsci)
        Me.Panel1.Controls.Add(Me.btnIndietro)
        Me.Panel1.Controls.Add(Me.btnAvanti)
        Me.Panel1.Controls.Add(Me.Label287)
        Me.Panel1.Controls.Add(Me.TabControl1)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'Label237
        '
        resources.ApplyResources(Me.Label237, "Label237")
        Me.Label237.BackColor = System.Drawing.Color.Transparent
        Me.Label237.ForeColor = System.Drawing.Color.White
        Me.Label237.Name = "Label237"
        '
        'Label236
        '
        resources.ApplyResources(Me.Label236, "Label236")
        Me.Label236.BackColor = System.Drawing.Color.Transparent
        Me.Label236.ForeColor = System.Drawing.Color.White
        Me.Label236.Name = "Label236"
        '
        'Label235
        '
        resources.ApplyResources(Me.Label235, "Label235")
        Me.Label235.BackColor = System.Drawing.Color.Transparent
        Me.Label235.ForeColor = System.Drawing.Color.White
        Me.Label235.Name = "Label235"
        '
        'Label234
        '
        resources.ApplyResources(Me.Label234, "Label234")
        Me.Label234.BackColor = System.Drawing.Color.Transparent
        Me.Label234.ForeColor = System.Drawing.Color.White
        Me.Label234.Name = "Label234"
        '
        'Label233
        '
        resources.ApplyResources(Me.Label233, "Label233")
        Me.Label233.BackColor = System.Drawing.Color.Transparent
        Me.Label233.ForeColor = System.Drawing.Color.White
        Me.Label233.Name = "Label233"
        '
        'btnSalva
        '
        Me.btnSalva.BackgroundImage = My.Resources.Resources.salva_46
        resources.ApplyResources(Me.btnSalva, "btnSalva")
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.UseVisualStyleBackColor = True
        '
        'btnHome
        '
        Me.btnHome.BackgroundImage = My.Resources.Resources.torna_inizio_46
        resources.ApplyResources(Me.btnHome, "btnHome")
        Me.btnHome.Name = "btnHome"
        Me.btnHome.UseVisualStyleBackColor = True
        '
        'btnEsci
        '
        Me.btnEsci.BackgroundImage = My.Resources.Resources.Esci_46
        resources.ApplyResources(Me.btnEsci, "btnEsci")
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.UseVisualStyleBackColor = True
        '
        'btnIndietro
        '
        Me.btnIndietro.BackgroundImage = My.Resources.Resources.freccia_indietro_46
        resources.ApplyResources(Me.btnIndietro, "btnIndietro")
        Me.btnIndietro.Name = "btnIndietro"
        Me.btnIndietro.UseVisualStyleBackColor = True
        '
        'btnAvanti
        '
        Me.btnAvanti.BackgroundImage = My.Resources.Resources.freccia_avanti_46
        resources.ApplyResources(Me.btnAvanti, "btnAvanti")
        Me.btnAvanti.Name = "btnAvanti"
        Me.btnAvanti.UseVisualStyleBackColor = True
        '
        'Label287
        '
        resources.ApplyResources(Me.Label287, "Label287")
        Me.Label287.Name = "Label287"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Controls.Add(Me.TabPage11)
        Me.TabControl1.Controls.Add(Me.TabPage12)
        Me.TabControl1.Controls.Add(Me.TabPage13)
        Me.TabControl1.Controls.Add(Me.TabPage14)
        Me.TabControl1.Controls.Add(Me.TabPage15)
        Me.TabControl1.Controls.Add(Me.TabPage16)
        Me.TabControl1.Controls.Add(Me.TabPage17)
        Me.TabControl1.Controls.Add(Me.TabPage18)
        Me.TabControl1.Controls.Add(Me.TabPage19)
        Me.TabControl1.Controls.Add(Me.TabPage20)
        Me.TabControl1.Controls.Add(Me.TabPage21)
        Me.TabControl1.Controls.Add(Me.TabPage22)
        Me.TabControl1.Controls.Add(Me.TabPage23)
        Me.TabControl1.Controls.Add(Me.TabPage24)
        Me.TabControl1.Controls.Add(Me.TabPage25)
        Me.TabControl1.Controls.Add(Me.TabPage26)
        Me.TabControl1.Controls.Add(Me.TabPage27)
        Me.TabControl1.Controls.Add(Me.TabPage28)
        Me.TabControl1.Controls.Add(Me.TabPage29)
        Me.TabControl1.Controls.Add(Me.TabPage30)
        Me.TabControl1.Controls.Add(Me.TabPage31)
        Me.TabControl1.Controls.Add(Me.TabPage32)
        Me.TabControl1.Controls.Add(Me.TabPage33)
        Me.TabControl1.Controls.Add(Me.TabPage34)
        Me.TabControl1.Controls.Add(Me.TabPage35)
        Me.TabControl1.Controls.Add(Me.TabPage36)
        Me.TabControl1.Controls.Add(Me.TabPage37)
        Me.TabControl1.Controls.Add(Me.TabPage38)
        Me.TabControl1.Controls.Add(Me.TabPage39)
        Me.TabControl1.Controls.Add(Me.TabPage40)
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.DodgerBlue
        Me.TabPage1.BackgroundImage = My.Resources.Resources.Sfondo2
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Controls.Add(Me.Label262)
        Me.TabPage1.Controls.Add(Me.Label231)
        Me.TabPage1.Controls.Add(Me.Label229)
        Me.TabPage1.Controls.Add(Me.Label230)
        Me.TabPage1.Controls.Add(Me.btnLoadPrj)
        Me.TabPage1.Controls.Add(Me.btnNuovoPrj)
        Me.TabPage1.Name = "TabPage1"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.nuovo_logo_Dratefen_little
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'Label262
        '
        resources.ApplyResources(Me.Label262, "Label262")
        Me.Label262.BackColor = System.Drawing.Color.Transparent
        Me.Label262.ForeColor = System.Drawing.Color.White
        Me.Label262.Name = "Label262"
        '
        'Label231
        '
        resources.ApplyResources(Me.Label231, "Label231")
        Me.Label231.BackColor = System.Drawing.Color.Transparent
        Me.Label231.ForeColor = System.Drawing.Color.White
        Me.Label231.Name = "Label231"
        '
        'Label229
        '
        resources.ApplyResources(Me.Label229, "Label229")
        Me.Label229.BackColor = System.Drawing.Color.Transparent
        Me.Label229.ForeColor = System.Drawing.Color.White
        Me.Label229.Name = "Label229"
        '
        'Label230
        '
        resources.ApplyResources(Me.Label230, "Label230")
        Me.Label230.BackColor = System.Drawing.Color.Transparent
        Me.Label230.ForeColor = System.Drawing.Color.White
        Me.Label230.Name = "Label230"
        '
        'btnLoadPrj
        '
        Me.btnLoadPrj.BackgroundImage = My.Resources.Resources.Carica_progetto_96
        resources.ApplyResources(Me.btnLoadPrj, "btnLoadPrj")
        Me.btnLoadPrj.Name = "btnLoadPrj"
        Me.btnLoadPrj.UseVisualStyleBackColor = True
        '
        'btnNuovoPrj
        '
        Me.btnNuovoPrj.BackgroundImage = My.Resources.Resources.nuovo_progetto_96
        resources.ApplyResources(Me.btnNuovoPrj, "btnNuovoPrj")
        Me.btnNuovoPrj.Name = "btnNuovoPrj"
        Me.btnNuovoPrj.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.BackgroundImage = My.Resources.Resources.Sfondo2
        Me.TabPage2.Controls.Add(Me.Label232)
        Me.TabPage2.Controls.Add(Me.txtDescrizioneProgetto)
        Me.TabPage2.Controls.Add(Me.Label85)
        Me.TabPage2.Controls.Add(Me.txtNomeProgetto)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.Label172)
        Me.TabPage2.Controls.Add(Me.btnSetWorkingDir)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.txtWorkingDir)
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label232
        '
        resources.ApplyResources(Me.Label232, "Label232")
        Me.Label232.ForeColor = System.Drawing.Color.White
        Me.Label232.Name = "Label232"
        '
        'txtDescrizioneProgetto
        '
        Me.txtDescrizioneProgetto.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtDescrizioneProgetto, "txtDescrizioneProgetto")
        Me.txtDescrizioneProgetto.Name = "txtDescrizioneProgetto"
        '
        'Label85
        '
        resources.ApplyResources(Me.Label85, "Label85")
        Me.Label85.ForeColor = System.Drawing.Color.White
        Me.Label85.Name = "Label85"
        '
        'txtNomeProgetto
        '
        Me.txtNomeProgetto.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtNomeProgetto, "txtNomeProgetto")
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
