Partial Public Class ucProgetto
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucProgetto))
        Me.txtNomeProgetto.Name = "txtNomeProgetto"
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Name = "Label1"
        resources.ApplyResources(Me.Label172, "Label172")
        Me.Label172.ForeColor = System.Drawing.Color.White
        Me.Label172.Name = "Label172"
        Me.btnSetWorkingDir.BackgroundImage = My.Resources.Resources.modifica_96
        resources.ApplyResources(Me.btnSetWorkingDir, "btnSetWorkingDir")
        Me.btnSetWorkingDir.Name = "btnSetWorkingDir"
        Me.btnSetWorkingDir.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Name = "Label3"
        Me.txtWorkingDir.BackColor = System.Drawing.Color.White
        Me.txtWorkingDir.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtWorkingDir, "txtWorkingDir")
        Me.txtWorkingDir.Name = "txtWorkingDir"
        Me.txtWorkingDir.ReadOnly = True
        Me.TabPage3.BackgroundImage = My.Resources.Resources.Sfondo2
        Me.TabPage3.Controls.Add(Me.Label239)
        Me.TabPage3.Controls.Add(Me.Label238)
        Me.TabPage3.Controls.Add(Me.btnPlaySuonoSMS)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Controls.Add(Me.btnSetSuonoSMS)
        Me.TabPage3.Controls.Add(Me.Label2)
        Me.TabPage3.Controls.Add(Me.txtSuonoSMS)
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label239, "Label239")
        Me.Label239.ForeColor = System.Drawing.Color.White
        Me.Label239.Name = "Label239"
        resources.ApplyResources(Me.Label238, "Label238")
        Me.Label238.ForeColor = System.Drawing.Color.White
        Me.Label238.Name = "Label238"
        Me.btnPlaySuonoSMS.BackgroundImage = My.Resources.Resources.suona
        resources.ApplyResources(Me.btnPlaySuonoSMS, "btnPlaySuonoSMS")
        Me.btnPlaySuonoSMS.ForeColor = System.Drawing.Color.Black
        Me.btnPlaySuonoSMS.Name = "btnPlaySuonoSMS"
        Me.btnPlaySuonoSMS.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Name = "Label12"
        Me.btnSetSuonoSMS.BackgroundImage = My.Resources.Resources.modifica_96
        resources.ApplyResources(Me.btnSetSuonoSMS, "btnSetSuonoSMS")
        Me.btnSetSuonoSMS.ForeColor = System.Drawing.Color.Black
        Me.btnSetSuonoSMS.Name = "btnSetSuonoSMS"
        Me.btnSetSuonoSMS.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Name = "Label2"
        Me.txtSuonoSMS.BackColor = System.Drawing.Color.White
        Me.txtSuonoSMS.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtSuonoSMS, "txtSuonoSMS")
        Me.txtSuonoSMS.Name = "txtSuonoSMS"
        Me.txtSuonoSMS.ReadOnly = True
        Me.TabPage4.BackgroundImage = My.Resources.Resources.Sfondo2
        Me.TabPage4.Controls.Add(Me.Label241)
        Me.TabPage4.Controls.Add(Me.Label240)
        Me.TabPage4.Controls.Add(Me.GroupBox52)
        Me.TabPage4.Controls.Add(Me.Label10)
        Me.TabPage4.Controls.Add(Me.btnDBnuovo)
        Me.TabPage4.Controls.Add(Me.btnDBmodifica)
        Me.TabPage4.Controls.Add(Me.Label5)
        Me.TabPage4.Controls.Add(Me.txtDB)
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label241, "Label241")
        Me.Label241.ForeColor = System.Drawing.Color.White
        Me.Label241.Name = "Label241"
        resources.ApplyResources(Me.Label240, "Label240")
        Me.Label240.ForeColor = System.Drawing.Color.White
        Me.Label240.Name = "Label240"
        Me.GroupBox52.Controls.Add(Me.chkBackupFTP)
        Me.GroupBox52.Controls.Add(Me.Label219)
        Me.GroupBox52.Controls.Add(Me.chkBackupEMAIL)
        Me.GroupBox52.Controls.Add(Me.Label105)
        Me.GroupBox52.Controls.Add(Me.chkBackupSMS)
        Me.GroupBox52.Controls.Add(Me.Label218)
        Me.GroupBox52.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox52, "GroupBox52")
        Me.GroupBox52.Name = "GroupBox52"
        Me.GroupBox52.TabStop = False
        resources.ApplyResources(Me.chkBackupFTP, "chkBackupFTP")
        Me.chkBackupFTP.Name = "chkBackupFTP"
        Me.chkBackupFTP.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label219, "Label219")
        Me.Label219.Name = "Label219"
        resources.ApplyResources(Me.chkBackupEMAIL, "chkBackupEMAIL")
        Me.chkBackupEMAIL.Name = "chkBackupEMAIL"
        Me.chkBackupEMAIL.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label105, "Label105")
        Me.Label105.Name = "Label105"
        resources.ApplyResources(Me.chkBackupSMS, "chkBackupSMS")
        Me.chkBackupSMS.Name = "chkBackupSMS"
        Me.chkBackupSMS.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label218, "Label218")
        Me.Label218.Name = "Label218"
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Name = "Label10"
        Me.btnDBnuovo.BackgroundImage = My.Resources.Resources.nuovo_progetto_96
        resources.ApplyResources(Me.btnDBnuovo, "btnDBnuovo")
        Me.btnDBnuovo.Name = "btnDBnuovo"
        Me.btnDBnuovo.UseVisualStyleBackColor = True
        Me.btnDBmodifica.BackgroundImage = My.Resources.Resources.modifica_96
        resources.ApplyResources(Me.btnDBmodifica, "btnDBmodifica")
        Me.btnDBmodifica.Name = "btnDBmodifica"
        Me.btnDBmodifica.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Name = "Label5"
        Me.txtDB.BackColor = System.Drawing.Color.White
        Me.txtDB.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtDB, "txtDB")
        Me.txtDB.Name = "txtDB"
        Me.txtDB.ReadOnly = True
        Me.TabPage5.BackgroundImage = My.Resources.Resources.Sfondo2
        Me.TabPage5.Controls.Add(Me.GroupBox3)
        Me.TabPage5.Controls.Add(Me.GroupBox2)
        Me.TabPage5.Controls.Add(Me.GroupBox1)
        Me.TabPage5.Controls.Add(Me.Label6)
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.chkModemCS)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.txtModemCentroServizi)
        Me.GroupBox3.Controls.Add(Me.cmbModemOperatori)
        Me.GroupBox3.Controls.Add(Me.txtModemPrefissoCS)
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        resources.ApplyResources(Me.chkModemCS, "chkModemCS")
        Me.chkModemCS.Name = "chkModemCS"
        Me.chkModemCS.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        Me.txtModemCentroServizi.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtModemCentroServizi, "txtModemCentroServizi")
        Me.txtModemCentroServizi.Name = "txtModemCentroServizi"
        Me.cmbModemOperatori.ForeColor = System.Drawing.Color.Black
        Me.cmbModemOperatori.FormattingEnabled = True
        Me.cmbModemOperatori.Items.AddRange(New Object() {resources.GetString("cmbModemOperatori.Items"), resources.GetString("cmbModemOperatori.Items1"), resources.GetString("cmbModemOperatori.Items2"), resources.GetString("cmbModemOperatori.Items3"), resources.GetString("cmbModemOperatori.Items4")})
        resources.ApplyResources(Me.cmbModemOperatori, "cmbModemOperatori")
        Me.cmbModemOperatori.Name = "cmbModemOperatori"
        Me.txtModemPrefissoCS.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtModemPrefissoCS, "txtModemPrefissoCS")
        Me.txtModemPrefissoCS.Name = "txtModemPrefissoCS"
        Me.GroupBox2.Controls.Add(Me.txtModemPin)
        Me.GroupBox2.Controls.Add(Me.chkModemPin)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        Me.txtModemPin.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtModemPin, "txtModemPin")
        Me.txtModemPin.Name = "txtModemPin"
        resources.ApplyResources(Me.chkModemPin, "chkModemPin")
        Me.chkModemPin.Name = "chkModemPin"
        Me.chkModemPin.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        Me.GroupBox1.Controls.Add(Me.cmbModemComs)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.cmbModemParity)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.cmbModemBaud)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        Me.cmbModemComs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModemComs.ForeColor = System.Drawing.Color.Black
        Me.cmbModemComs.FormattingEnabled = True
        resources.ApplyResources(Me.cmbModemComs, "cmbModemComs")
        Me.cmbModemComs.Name = "cmbModemComs"
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        Me.cmbModemParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModemParity.ForeColor = System.Drawing.Color.Black
        Me.cmbModemParity.FormattingEnabled = True
        Me.cmbModemParity.Items.AddRange(New Object() {resources.GetString("cmbModemParity.Items"), resources.GetString("cmbModemParity.Items1"), resources.GetString("cmbModemParity.Items2")})
        resources.ApplyResources(Me.cmbModemParity, "cmbModemParity")
        Me.cmbModemParity.Name = "cmbModemParity"
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        Me.cmbModemBaud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModemBaud.ForeColor = System.Drawing.Color.Black
        Me.cmbModemBaud.FormattingEnabled = True
        Me.cmbModemBaud.Items.AddRange(New Object() {resources.GetString("cmbModemBaud.Items"), resources.GetString("cmbModemBaud.Items1"), resources.GetString("cmbModemBaud.Items2"), resources.GetString("cmbModemBaud.Items3"), resources.GetString("cmbModemBaud.Items4"), resources.GetString("cmbModemBaud.Items5"), resources.GetString("cmbModemBaud.Items6"), resources.GetString("cmbModemBaud.Items7"), resources.GetString("cmbModemBaud.Items8")})
        resources.ApplyResources(Me.cmbModemBaud, "cmbModemBaud")
        Me.cmbModemBaud.Name = "cmbModemBaud"
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Name = "Label6"
        Me.TabPage6.BackgroundImage = My.Resources.Resources.Sfondo2
        Me.TabPage6.Controls.Add(Me.GroupBox4)
        Me.TabPage6.Controls.Add(Me.Label13)
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        Me.GroupBox4.Controls.Add(Me.cmbLocalePortaSeriale)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        Me.cmbLocalePortaSeriale.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocalePortaSeriale.ForeColor = System.Drawing.Color.Black
        Me.cmbLocalePortaSeriale.FormattingEnabled = True
        resources.ApplyResources(Me.cmbLocalePortaSeriale, "cmbLocalePortaSeriale")
        Me.cmbLocalePortaSeriale.Name = "cmbLocalePortaSeriale"
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Name = "Label18"
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Name = "Label13"
        Me.TabPage7.BackgroundImage = My.Resources.Resources.Sfondo2
        Me.TabPage7.Controls.Add(Me.Label261)
        Me.TabPage7.Controls.Add(Me.Label260)
        Me.TabPage7.Controls.Add(Me.Label259)
        Me.TabPage7.Controls.Add(Me.Label254)
        Me.TabPage7.Controls.Add(Me.Label253)
        Me.TabPage7.Controls.Add(Me.Label252)
        Me.TabPage7.Controls.Add(Me.Label251)
        Me.TabPage7.Controls.Add(Me.Label250)
        Me.TabPage7.Controls.Add(Me.Label249)
        Me.TabPage7.Controls.Add(Me.Label248)
        Me.TabPage7.Controls.Add(Me.Label247)
        Me.TabPage7.Controls.Add(Me.Label246)
        Me.TabPage7.Controls.Add(Me.Label245)
        Me.TabPage7.Controls.Add(Me.Label244)
        Me.TabPage7.Controls.Add(Me.Label243)
        Me.TabPage7.Controls.Add(Me.Label242)
        Me.TabPage7.Controls.Add(Me.GroupBox51)
        Me.TabPage7.Controls.Add(Me.btnStazioneImporta)
        Me.TabPage7.Controls.Add(Me.btnStazioneRimuovi)
        Me.TabPage7.Controls.Add(Me.btnStazioneAggiungi)
        Me.TabPage7.Controls.Add(Me.btnStazioneImpostaDataOra)
        Me.TabPage7.Controls.Add(Me.btnStazioneTest)
        Me.TabPage7.Controls.Add(Me.btnStazioneLeggi)
        Me.TabPage7.Controls.Add(Me.btnStazioneInvia)
        Me.TabPage7.Controls.Add(Me.btnStazioneEdit)
        Me.TabPage7.Controls.Add(Me.lvStazioni)
        Me.TabPage7.Controls.Add(Me.Label19)
        resources.ApplyResources(Me.TabPage7, "TabPage7")
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label261, "Label261")
        Me.Label261.ForeColor = System.Drawing.Color.White
        Me.Label261.Name = "Label261"
        resources.ApplyResources(Me.Label260, "Label260")
        Me.Label260.ForeColor = System.Drawing.Color.White
        Me.Label260.Name = "Label260"
        resources.ApplyResources(Me.Label259, "Label259")
        Me.Label259.ForeColor = System.Drawing.Color.White
        Me.Label259.Name = "Label259"
        resources.ApplyResources(Me.Label254, "Label254")
        Me.Label254.ForeColor = System.Drawing.Color.White
        Me.Label254.Name = "Label254"
        resources.ApplyResources(Me.Label253, "Label253")
        Me.Label253.ForeColor = System.Drawing.Color.White
        Me.Label253.Name = "Label253"
        resources.ApplyResources(Me.Label252, "Label252")
        Me.Label252.ForeColor = System.Drawing.Color.White
        Me.Label252.Name = "Label252"
        resources.ApplyResources(Me.Label251, "Label251")
        Me.Label251.ForeColor = System.Drawing.Color.White
        Me.Label251.Name = "Label251"
        resources.ApplyResources(Me.Label250, "Label250")
        Me.Label250.ForeColor = System.Drawing.Color.White
        Me.Label250.Name = "Label250"
        resources.ApplyResources(Me.Label249, "Label249")
        Me.Label249.ForeColor = System.Drawing.Color.White
        Me.Label249.Name = "Label249"
        resources.ApplyResources(Me.Label248, "Label248")
        Me.Label248.ForeColor = System.Drawing.Color.White
        Me.Label248.Name = "Label248"
        resources.ApplyResources(Me.Label247, "Label247")
        Me.Label247.ForeColor = System.Drawing.Color.White
        Me.Label247.Name = "Label247"
        resources.ApplyResources(Me.Label246, "Label246")
        Me.Label246.ForeColor = System.Drawing.Color.White
        Me.Label246.Name = "Label246"
        resources.ApplyResources(Me.Label245, "Label245")
        Me.Label245.ForeColor = System.Drawing.Color.White
        Me.Label245.Name = "Label245"
        resources.ApplyResources(Me.Label244, "Label244")
        Me.Label244.ForeColor = System.Drawing.Color.White
        Me.Label244.Name = "Label244"
        resources.ApplyResources(Me.Label243, "Label243")
        Me.Label243.ForeColor = System.Drawing.Color.White
        Me.Label243.Name = "Label243"
        resources.ApplyResources(Me.Label242, "Label242")
        Me.Label242.ForeColor = System.Drawing.Color.White
        Me.Label242.Name = "Label242"
        Me.GroupBox51.Controls.Add(Me.Label289)
        Me.GroupBox51.Controls.Add(Me.btnStazioneAzzeraCfg)
        Me.GroupBox51.Controls.Add(Me.Label257)
        Me.GroupBox51.Controls.Add(Me.Label258)
        Me.GroupBox51.Controls.Add(Me.Label255)
        Me.GroupBox51.Controls.Add(Me.Label256)
        Me.GroupBox51.Controls.Add(Me.btnStazioneDisattivaDownloadPeriodico)
        Me.GroupBox51.Controls.Add(Me.btnStazioneAzzera)
        Me.GroupBox51.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox51, "GroupBox51")
        Me.GroupBox51.Name = "GroupBox51"
        Me.GroupBox51.TabStop = False
        resources.ApplyResources(Me.Label289, "Label289")
        Me.Label289.ForeColor = System.Drawing.Color.White
        Me.Label289.Name = "Label289"
        Me.btnStazioneAzzeraCfg.BackgroundImage = My.Resources.Resources.resetta_cfg_urtugp
        resources.ApplyResources(Me.btnStazioneAzzeraCfg, "btnStazioneAzzeraCfg")
        Me.btnStazioneAzzeraCfg.ForeColor = System.Drawing.Color.Black
        Me.btnStazioneAzzeraCfg.Name = "btnStazioneAzzeraCfg"
        Me.btnStazioneAzzeraCfg.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label257, "Label257")
        Me.Label257.ForeColor = System.Drawing.Color.White
        Me.Label257.Name = "Label257"
        resources.ApplyResources(Me.Label258, "Label258")
        Me.Label258.ForeColor = System.Drawing.Color.White
        Me.Label258.Name = "Label258"
        resources.ApplyResources(Me.Label255, "Label255")
        Me.Label255.ForeColor = System.Drawing.Color.White
        Me.Label255.Name = "Label255"
        resources.ApplyResources(Me.Label256, "Label256")
        Me.Label256.ForeColor = System.Drawing.Color.White
        Me.Label256.Name = "Label256"
        Me.btnStazioneDisattivaDownloadPeriodico.BackgroundImage = My.Resources.Resources.disattiva_download_periodico
        resources.ApplyResources(Me.btnStazioneDisattivaDownloadPeriodico, "btnStazioneDisattivaDownloadPeriodico")
        Me.btnStazioneDisattivaDownloadPeriodico.ForeColor = System.Drawing.Color.Black
        Me.btnStazioneDisattivaDownloadPeriodico.Name = "btnStazioneDisattivaDownloadPeriodico"
        Me.btnStazioneDisattivaDownloadPeriodico.UseVisualStyleBackColor = True
        Me.btnStazioneAzzera.BackgroundImage = My.Resources.Resources.clean_data
        resources.ApplyResources(Me.btnStazioneAzzera, "btnStazioneAzzera")
        Me.btnStazioneAzzera.ForeColor = System.Drawing.Color.Black
        Me.btnStazioneAzzera.Name = "btnStazioneAzzera"
        Me.btnStazioneAzzera.UseVisualStyleBackColor = True
        Me.btnStazioneImporta.BackgroundImage = My.Resources.Resources.importa_stazione
        resources.ApplyResources(Me.btnStazioneImporta, "btnStazioneImporta")
        Me.btnStazioneImporta.Name = "btnStazioneImporta"
        Me.btnStazioneImporta.UseVisualStyleBackColor = True
        Me.btnStazioneRimuovi.BackgroundImage = My.Resources.Resources.rimuovi_stazione
        resources.ApplyResources(Me.btnStazioneRimuovi, "btnStazioneRimuovi")
        Me.btnStazioneRimuovi.Name = "btnStazioneRimuovi"
        Me.btnStazioneRimuovi.UseVisualStyleBackColor = True
        Me.btnStazioneAggiungi.BackgroundImage = My.Resources.Resources.aggiungi_stazione
        resources.ApplyResources(Me.btnStazioneAggiungi, "btnStazioneAggiungi")
        Me.btnStazioneAggiungi.Name = "btnStazioneAggiungi"
        Me.btnStazioneAggiungi.UseVisualStyleBackColor = True
        Me.btnStazioneImpostaDataOra.BackgroundImage = My.Resources.Resources.modifica_data_ora
        resources.ApplyResources(Me.btnStazioneImpostaDataOra, "btnStazioneImpostaDataOra")
        Me.btnStazioneImpostaDataOra.Name = "btnStazioneImpostaDataOra"
        Me.btnStazioneImpostaDataOra.UseVisualStyleBackColor = True
        Me.btnStazioneTest.BackgroundImage = My.Resources.Resources.test_stazione
        resources.ApplyResources(Me.btnStazioneTest, "btnStazioneTest")
        Me.btnStazioneTest.Name = "btnStazioneTest"
        Me.btnStazioneTest.UseVisualStyleBackColor = True
        Me.btnStazioneLeggi.BackgroundImage = My.Resources.Resources.leggi_configurazione
        resources.ApplyResources(Me.btnStazioneLeggi, "btnStazioneLeggi")
        Me.btnStazioneLeggi.Name = "btnStazioneLeggi"
        Me.btnStazioneLeggi.UseVisualStyleBackColor = True
        Me.btnStazioneInvia.BackgroundImage = My.Resources.Resources.invia_configurazione1
        resources.ApplyResources(Me.btnStazioneInvia, "btnStazioneInvia")
        Me.btnStazioneInvia.Name = "btnStazioneInvia"
        Me.btnStazioneInvia.UseVisualStyleBackColor = True
        Me.btnStazioneEdit.BackgroundImage = My.Resources.Resources.modifica_stazione
        resources.ApplyResources(Me.btnStazioneEdit, "btnStazioneEdit")
        Me.btnStazioneEdit.Name = "btnStazioneEdit"
        Me.btnStazioneEdit.UseVisualStyleBackColor = True
        Me.lvStazioni.BackColor = System.Drawing.Color.White
        Me.lvStazioni.BackgroundImage = My.Resources.Resources.Sfondo3
        Me.lvStazioni.BackgroundImageTiled = True
        Me.lvStazioni.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvStazioni.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Nome, Me.Descrizione, Me.Abilitata})
        resources.ApplyResources(Me.lvStazioni, "lvStazioni")
        Me.lvStazioni.ForeColor = System.Drawing.Color.White
        Me.lvStazioni.FullRowSelect = True
        Me.lvStazioni.GridLines = True
        Me.lvStazioni.HideSelection = False
        Me.lvStazioni.Items.AddRange(New System.Windows.Forms.ListViewItem() {CType(resources.GetObject("lvStazioni.Items"), System.Windows.Forms.ListViewItem)})
        Me.lvStazioni.MultiSelect = False
        Me.lvStazioni.Name = "lvStazioni"
        Me.lvStazioni.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvStazioni.UseCompatibleStateImageBehavior = False
        Me.lvStazioni.View = System.Windows.Forms.View.Details
        resources.ApplyResources(Me.Nome, "Nome")
        resources.ApplyResources(Me.Descrizione, "Descrizione")
        resources.ApplyResources(Me.Abilitata, "Abilitata")
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Name = "Label19"
        Me.TabPage8.BackgroundImage = My.Resources.Resources.Sfondo2
        Me.TabPage8.Controls.Add(Me.Label263)
        Me.TabPage8.Controls.Add(Me.btnStazioneLeggiDataOraPC)
        Me.TabPage8.Controls.Add(Me.gbStazioneRemotoDataOra)
        Me.TabPage8.Controls.Add(Me.gbStazioneLocaleDataOra)
        Me.TabPage8.Controls.Add(Me.pbStazioneModificaDataOra)
        Me.TabPage8.Controls.Add(Me.dataStazioneModifica)
        Me.TabPage8.Controls.Add(Me.oraStazioneModifica)
        Me.TabPage8.Controls.Add(Me.Label162)
        Me.TabPage8.Controls.Add(Me.Label163)
        Me.TabPage8.Controls.Add(Me.Label20)
        resources.ApplyResources(Me.TabPage8, "TabPage8")
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label263, "Label263")
        Me.Label263.ForeColor = System.Drawing.Color.White
        Me.Label263.Name = "Label263"
        Me.btnStazioneLeggiDataOraPC.BackgroundImage = My.Resources.Resources.leggi_data_pc
        resources.ApplyResources(Me.btnStazioneLeggiDataOraPC, "btnStazioneLeggiDataOraPC")
        Me.btnStazioneLeggiDataOraPC.Name = "btnStazioneLeggiDataOraPC"
        Me.btnStazioneLeggiDataOraPC.UseVisualStyleBackColor = True
        Me.gbStazioneRemotoDataOra.Controls.Add(Me.Label270)
        Me.gbStazioneRemotoDataOra.Controls.Add(Me.Label271)
        Me.gbStazioneRemotoDataOra.Controls.Add(Me.Label267)
        Me.gbStazioneRemotoDataOra.Controls.Add(Me.Label265)
        Me.gbStazioneRemotoDataOra.Controls.Add(Me.btnStazioneSyncRemotoDataOra)
        Me.gbStazioneRemotoDataOra.Controls.Add(Me.btnStazioneInviaRemotoDataOra)
        Me.gbStazioneRemotoDataOra.Controls.Add(Me.btnStazioneLeggiRemotoDataOra)
        Me.gbStazioneRemotoDataOra.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.gbStazioneRemotoDataOra, "gbStazioneRemotoDataOra")
        Me.gbStazioneRemotoDataOra.Name = "gbStazioneRemotoDataOra"
        Me.gbStazioneRemotoDataOra.TabStop = False
        resources.ApplyResources(Me.Label270, "Label270")
        Me.Label270.ForeColor = System.Drawing.Color.White
        Me.Label270.Name = "Label270"
        resources.ApplyResources(Me.Label271, "Label271")
        Me.Label271.ForeColor = System.Drawing.Color.White
        Me.Label271.Name = "Label271"
        resources.ApplyResources(Me.Label267, "Label267")
        Me.Label267.ForeColor = System.Drawing.Color.White
        Me.Label267.Name = "Label267"
        resources.ApplyResources(Me.Label265, "Label265")
        Me.Label265.ForeColor = System.Drawing.Color.White
        Me.Label265.Name = "Label265"
        Me.btnStazioneSyncRemotoDataOra.BackgroundImage = My.Resources.Resources.sincronizza_data_ora
        resources.ApplyResources(Me.btnStazioneSyncRemotoDataOra, "btnStazioneSyncRemotoDataOra")
        Me.btnStazioneSyncRemotoDataOra.ForeColor = System.Drawing.Color.Black
        Me.btnStazioneSyncRemotoDataOra.Name = "btnStazioneSyncRemotoDataOra"
        Me.btnStazioneSyncRemotoDataOra.UseVisualStyleBackColor = True
        Me.btnStazioneInviaRemotoDataOra.BackgroundImage = My.Resources.Resources.invia_data_ora
        resources.ApplyResources(Me.btnStazioneInviaRemotoDataOra, "btnStazioneInviaRemotoDataOra")
        Me.btnStazioneInviaRemotoDataOra.ForeColor = System.Drawing.Color.Black
        Me.btnStazioneInviaRemotoDataOra.Name = "btnStazioneInviaRemotoDataOra"
        Me.btnStazioneInviaRemotoDataOra.UseVisualStyleBackColor = True
        Me.btnStazioneLeggiRemotoDataOra.BackgroundImage = My.Resources.Resources.leggi_data_ora1
        resources.ApplyResources(Me.btnStazioneLeggiRemotoDataOra, "btnStazioneLeggiRemotoDataOra")
        Me.btnStazioneLeggiRemotoDataOra.ForeColor = System.Drawing.Color.Black
        Me.btnStazioneLeggiRemotoDataOra.Name = "btnStazioneLeggiRemotoDataOra"
        Me.btnStazioneLeggiRemotoDataOra.UseVisualStyleBackColor = True
        Me.gbStazioneLocaleDataOra.Controls.Add(Me.Label269)
        Me.gbStazioneLocaleDataOra.Controls.Add(Me.Label268)
        Me.gbStazioneLocaleDataOra.Controls.Add(Me.Label266)
        Me.gbStazioneLocaleDataOra.Controls.Add(Me.Label264)
        Me.gbStazioneLocaleDataOra.Controls.Add(Me.btnStazioneInviaLocaleDataOra)
        Me.gbStazioneLocaleDataOra.Controls.Add(Me.btnStazioneLeggiLocaleDataOra)
        Me.gbStazioneLocaleDataOra.Controls.Add(Me.btnStazioneSyncLocaleDataOra)
        Me.gbStazioneLocaleDataOra.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.gbStazioneLocaleDataOra, "gbStazioneLocaleDataOra")
        Me.gbStazioneLocaleDataOra.Name = "gbStazioneLocaleDataOra"
        Me.gbStazioneLocaleDataOra.TabStop = False
        resources.ApplyResources(Me.Label269, "Label269")
        Me.Label269.ForeColor = System.Drawing.Color.White
        Me.Label269.Name = "Label269"
        resources.ApplyResources(Me.Label268, "Label268")
        Me.Label268.ForeColor = System.Drawing.Color.White
        Me.Label268.Name = "Label268"
        resources.ApplyResources(Me.Label266, "Label266")
        Me.Label266.ForeColor = System.Drawing.Color.White
        Me.Label266.Name = "Label266"
        resources.ApplyResources(Me.Label264, "Label264")
        Me.Label264.ForeColor = System.Drawing.Color.White
        Me.Label264.Name = "Label264"
        Me.btnStazioneInviaLocaleDataOra.BackgroundImage = My.Resources.Resources.invia_data_ora
        resources.ApplyResources(Me.btnStazioneInviaLocaleDataOra, "btnStazioneInviaLocaleDataOra")
        Me.btnStazioneInviaLocaleDataOra.ForeColor = System.Drawing.Color.Black
        Me.btnStazioneInviaLocaleDataOra.Name = "btnStazioneInviaLocaleDataOra"
        Me.btnStazioneInviaLocaleDataOra.UseVisualStyleBackColor = True
        Me.btnStazioneLeggiLocaleDataOra.BackgroundImage = My.Resources.Resources.leggi_data_ora1
        resources.ApplyResources(Me.btnStazioneLeggiLocaleDataOra, "btnStazioneLeggiLocaleDataOra")
        Me.btnStazioneLeggiLocaleDataOra.ForeColor = System.Drawing.Color.Black
        Me.btnStazioneLeggiLocaleDataOra.Name = "btnStazioneLeggiLocaleDataOra"
        Me.btnStazioneLeggiLocaleDataOra.UseVisualStyleBackColor = True
        Me.btnStazioneSyncLocaleDataOra.BackgroundImage = My.Resources.Resources.sincronizza_data_ora
        resources.ApplyResources(Me.btnStazioneSyncLocaleDataOra, "btnStazioneSyncLocaleDataOra")
        Me.btnStazioneSyncLocaleDataOra.ForeColor = System.Drawing.Color.Black
        Me.btnStazioneSyncLocaleDataOra.Name = "btnStazioneSyncLocaleDataOra"
        Me.btnStazioneSyncLocaleDataOra.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.pbStazioneModificaDataOra, "pbStazioneModificaDataOra")
        Me.pbStazioneModificaDataOra.Name = "pbStazioneModificaDataOra"
        resources.ApplyResources(Me.dataStazioneModifica, "dataStazioneModifica")
        Me.dataStazioneModifica.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dataStazioneModifica.Name = "dataStazioneModifica"
        Me.dataStazioneModifica.ShowUpDown = True
        resources.ApplyResources(Me.oraStazioneModifica, "oraStazioneModifica")
        Me.oraStazioneModifica.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.oraStazioneModifica.Name = "oraStazioneModifica"
        Me.oraStazioneModifica.ShowUpDown = True
        resources.ApplyResources(Me.Label162, "Label162")
        Me.Label162.ForeColor = System.Drawing.Color.White
        Me.Label162.Name = "Label162"
        resources.ApplyResources(Me.Label163, "Label163")
        Me.Label163.ForeColor = System.Drawing.Color.White
        Me.Label163.Name = "Label163"
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Name = "Label20"
        Me.TabPage9.BackgroundImage = My.Resources.Resources.Sfondo2
        Me.TabPage9.Controls.Add(Me.gbStazioneInviaRemoto)
        Me.TabPage9.Controls.Add(Me.pbStazioneInvia)
        Me.TabPage9.Controls.Add(Me.gbStazioneInviaLocale)
        Me.TabPage9.Controls.Add(Me.Label23)
        resources.ApplyResources(Me.TabPage9, "TabPage9")
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.UseVisualStyleBackColor = True
        Me.gbStazioneInviaRemoto.Controls.Add(Me.Label276)
        Me.gbStazioneInviaRemoto.Controls.Add(Me.Label277)
        Me.gbStazioneInviaRemoto.Controls.Add(Me.Label274)
        Me.gbStazioneInviaRemoto.Controls.Add(Me.btnStazioneInviaRemotoCFGparziale)
        Me.gbStazioneInviaRemoto.Controls.Add(Me.btnStazioneInviaRemotoCFGcompleta)
        Me.gbStazioneInviaRemoto.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.gbStazioneInviaRemoto, "gbStazioneInviaRemoto")
        Me.gbStazioneInviaRemoto.Name = "gbStazioneInviaRemoto"
        Me.gbStazioneInviaRemoto.TabStop = False
        resources.ApplyResources(Me.Label276, "Label276")
        Me.Label276.ForeColor = System.Drawing.Color.White
        Me.Label276.Name = "Label276"
        resources.ApplyResources(Me.Label277, "Label277")
        Me.Label277.ForeColor = System.Drawing.Color.White
        Me.Label277.Name = "Label277"
        resources.ApplyResources(Me.Label274, "Label274")
        Me.Label274.ForeColor = System.Drawing.Color.White
        Me.Label274.Name = "Label274"
        Me.btnStazioneInviaRemotoCFGparziale.BackgroundImage = My.Resources.Resources.invia_nofull
        resources.ApplyResources(Me.btnStazioneInviaRemotoCFGparziale, "btnStazioneInviaRemotoCFGparziale")
        Me.btnStazioneInviaRemotoCFGparziale.ForeColor = System.Drawing.Color.Black
        Me.btnStazioneInviaRemotoCFGparziale.Name = "btnStazioneInviaRemotoCFGparziale"
        Me.btnStazioneInviaRemotoCFGparziale.UseVisualStyleBackColor = True
        Me.btnStazioneInviaRemotoCFGcompleta.BackgroundImage = My.Resources.Resources.invia_full
        resources.ApplyResources(Me.btnStazioneInviaRemotoCFGcompleta, "btnStazioneInviaRemotoCFGcompleta")
        Me.btnStazioneInviaRemotoCFGcompleta.ForeColor = System.Drawing.Color.Black
        Me.btnStazioneInviaRemotoCFGcompleta.Name = "btnStazioneInviaRemotoCFGcompleta"
        Me.btnStazioneInviaRemotoCFGcompleta.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.pbStazioneInvia, "pbStazioneInvia")
        Me.pbStazioneInvia.Name = "pbStazioneInvia"
        Me.gbStazioneInviaLocale.Controls.Add(Me.Label275)
        Me.gbStazioneInviaLocale.Controls.Add(Me.Label273)
        Me.gbStazioneInviaLocale.Controls.Add(Me.Label272)
        Me.gbStazioneInviaLocale.Controls.Add(Me.btnStazioneInviaLocaleCFGparziale)
        Me.gbStazioneInviaLocale.Controls.Add(Me.btnStazioneInviaLocaleCFGcompleta)
        Me.gbStazioneInviaLocale.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.gbStazioneInviaLocale, "gbStazioneInviaLocale")
        Me.gbStazioneInviaLocale.Name = "gbStazioneInviaLocale"
        Me.gbStazioneInviaLocale.TabStop = False
        resources.ApplyResources(Me.Label275, "Label275")
        Me.Label275.ForeColor = System.Drawing.Color.White
        Me.Label275.Name = "Label275"
        resources.ApplyResources(Me.Label273, "Label273")
        Me.Label273.ForeColor = System.Drawing.Color.White
        Me.Label273.Name = "Label273"
        resources.ApplyResources(Me.Label272, "Label272")
        Me.Label272.ForeColor = System.Drawing.Color.White
        Me.Label272.Name = "Label272"
        Me.btnStazioneInviaLocaleCFGparziale.BackgroundImage = My.Resources.Resources.invia_nofull
        resources.ApplyResources(Me.btnStazioneInviaLocaleCFGparziale, "btnStazioneInviaLocaleCFGparziale")
        Me.btnStazioneInviaLocaleCFGparziale.ForeColor = System.Drawing.Color.Black
        Me.btnStazioneInviaLocaleCFGparziale.Name = "btnStazioneInviaLocaleCFGparziale"
        Me.btnStazioneInviaLocaleCFGparziale.UseVisualStyleBackColor = True
        Me.btnStazioneInviaLocaleCFGcompleta.BackgroundImage = My.Resources.Resources.invia_full
        resources.ApplyResources(Me.btnStazioneInviaLocaleCFGcompleta, "btnStazioneInviaLocaleCFGcompleta")
        Me.btnStazioneInviaLocaleCFGcompleta.ForeColor = System.Drawing.Color.Black
        Me.btnStazioneInviaLocaleCFGcompleta.Name = "btnStazioneInviaLocaleCFGcompleta"
        Me.btnStazioneInviaLocaleCFGcompleta.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Name = "Label23"
        Me.TabPage10.BackgroundImage = My.Resources.Resources.Sfondo2
        Me.TabPage10.Controls.Add(Me.gbStazioneRemotoLettura)
        Me.TabPage10.Controls.Add(Me.pbStazioneLettura)
        Me.TabPage10.Controls.Add(Me.gbStazioneLocaleLettura)
        Me.TabPage10.Controls.Add(Me.Label24)
        resources.ApplyResources(Me.TabPage10, "TabPage10")
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.UseVisualStyleBackColor = True
        Me.gbStazioneRemotoLettura.Controls.Add(Me.Label281)
        Me.gbStazioneRemotoLettura.Controls.Add(Me.Label282)
        Me.gbStazioneRemotoLettura.Controls.Add(Me.Label283)
        Me.gbStazioneRemotoLettura.Controls.Add(Me.btnStazioneLeggiRemotoCFGparziale)
        Me.gbStazioneRemotoLettura.Controls.Add(Me.btnStazioneLeggiRemotoCFGcompleta)
        Me.gbStazioneRemotoLettura.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.gbStazioneRemotoLettura, "gbStazioneRemotoLettura")
        Me.gbStazioneRemotoLettura.Name = "gbStazioneRemotoLettura"
        Me.gbStazioneRemotoLettura.TabStop = False
        resources.ApplyResources(Me.Label281, "Label281")
        Me.Label281.ForeColor = System.Drawing.Color.White
        Me.Label281.Name = "Label281"
        resources.ApplyResources(Me.Label282, "Label282")
        Me.Label282.ForeColor = System.Drawing.Color.White
        Me.Label282.Name = "Label282"
        resources.ApplyResources(Me.Label283, "Label283")
        Me.Label283.ForeColor = System.Drawing.Color.White
        Me.Label283.Name = "Label283"
        Me.btnStazioneLeggiRemotoCFGparziale.BackgroundImage = My.Resources.Resources.leggi_nofull
        resources.ApplyResources(Me.btnStazioneLeggiRemotoCFGparziale, "btnStazioneLeggiRemotoCFGparziale")
        Me.btnStazioneLeggiRemotoCFGparziale.ForeColor = System.Drawing.Color.Black
        Me.btnStazioneLeggiRemotoCFGparziale.Name = "btnStazioneLeggiRemotoCFGparziale"
        Me.btnStazioneLeggiRemotoCFGparziale.UseVisualStyleBackColor = True
        Me.btnStazioneLeggiRemotoCFGcompleta.BackgroundImage = My.Resources.Resources.leggi_full
        resources.ApplyResources(Me.btnStazioneLeggiRemotoCFGcompleta, "btnStazioneLeggiRemotoCFGcompleta")
        Me.btnStazioneLeggiRemotoCFGcompleta.ForeColor = System.Drawing.Color.Black
        Me.btnStazioneLeggiRemotoCFGcompleta.Name = "btnStazioneLeggiRemotoCFGcompleta"
        Me.btnStazioneLeggiRemotoCFGcompleta.UseVisualStyleBackColor = True
        Me.pbStazioneLettura.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.pbStazioneLettura, "pbStazioneLettura")
        Me.pbStazioneLettura.Name = "pbStazioneLettura"
        Me.gbStazioneLocaleLettura.Controls.Add(Me.Label278)
        Me.gbStazioneLocaleLettura.Controls.Add(Me.Label279)
        Me.gbStazioneLocaleLettura.Controls.Add(Me.Label280)
        Me.gbStazioneLocaleLettura.Controls.Add(Me.btnStazioneLeggiLocaleCFGparziale)
        Me.gbStazioneLocaleLettura.Controls.Add(Me.btnStazioneLeggiLocaleCFGcompleta)
        Me.gbStazioneLocaleLettura.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.gbStazioneLocaleLettura, "gbStazioneLocaleLettura")
        Me.gbStazioneLocaleLettura.Name = "gbStazioneLocaleLettura"
        Me.gbStazioneLocaleLettura.TabStop = False
        resources.ApplyResources(Me.Label278, "Label278")
        Me.Label278.ForeColor = System.Drawing.Color.White
        Me.Label278.Name = "Label278"
        resources.ApplyResources(Me.Label279, "Label279")
        Me.Label279.ForeColor = System.Drawing.Color.White
        Me.Label279.Name = "Label279"
        resources.ApplyResources(Me.Label280, "Label280")
        Me.Label280.ForeColor = System.Drawing.Color.White
        Me.Label280.Name = "Label280"
        Me.btnStazioneLeggiLocaleCFGparziale.BackgroundImage = My.Resources.Resources.leggi_nofull
        resources.ApplyResources(Me.btnStazioneLeggiLocaleCFGparziale, "btnStazioneLeggiLocaleCFGparziale")
        Me.btnStazioneLeggiLocaleCFGparziale.ForeColor = System.Drawing.Color.Black
        Me.btnStazioneLeggiLocaleCFGparziale.Name = "btnStazioneLeggiLocaleCFGparziale"
        Me.btnStazioneLeggiLocaleCFGparziale.UseVisualStyleBackColor = True
        Me.btnStazioneLeggiLocaleCFGcompleta.BackgroundImage = My.Resources.Resources.leggi_full
        resources.ApplyResources(Me.btnStazioneLeggiLocaleCFGcompleta, "btnStazioneLeggiLocaleCFGcompleta")
        Me.btnStazioneLeggiLocaleCFGcompleta.ForeColor = System.Drawing.Color.Black
        Me.btnStazioneLeggiLocaleCFGcompleta.Name = "btnStazioneLeggiLocaleCFGcompleta"
        Me.btnStazioneLeggiLocaleCFGcompleta.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Name = "Label24"
        Me.TabPage11.BackgroundImage = My.Resources.Resources.Sfondo2
        Me.TabPage11.Controls.Add(Me.Label208)
        Me.TabPage11.Controls.Add(Me.Label207)
        Me.TabPage11.Controls.Add(Me.txtStazioneCodRTU)
        Me.TabPage11.Controls.Add(Me.Label67)
        Me.TabPage11.Controls.Add(Me.Label68)
        Me.TabPage11.Controls.Add(Me.txtStazioneCodLoc)
        Me.TabPage11.Controls.Add(Me.Label33)
        Me.TabPage11.Controls.Add(Me.chkStazioneSyncDate)
        Me.TabPage11.Controls.Add(Me.Label32)
        Me.TabPage11.Controls.Add(Me.chkStazioneAbilitaDownload)
        Me.TabPage11.Controls.Add(Me.Label28)
        Me.TabPage11.Controls.Add(Me.Label27)
        Me.TabPage11.Controls.Add(Me.cmbStazioneTipo)
        Me.TabPage11.Controls.Add(Me.Label25)
        Me.TabPage11.Controls.Add(Me.txtStazioneDescr)
        Me.TabPage11.Controls.Add(Me.Label26)
        Me.TabPage11.Controls.Add(Me.txtStazioneNome)
        resources.ApplyResources(Me.TabPage11, "TabPage11")
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label208, "Label208")
        Me.Label208.ForeColor = System.Drawing.Color.White
        Me.Label208.Name = "Label208"
        resources.ApplyResources(Me.Label207, "Label207")
        Me.Label207.ForeColor = System.Drawing.Color.White
        Me.Label207.Name = "Label207"
        Me.txtStazioneCodRTU.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtStazioneCodRTU, "txtStazioneCodRTU")
        Me.txtStazioneCodRTU.Name = "txtStazioneCodRTU"
        resources.ApplyResources(Me.Label67, "Label67")
        Me.Label67.ForeColor = System.Drawing.Color.White
        Me.Label67.Name = "Label67"
        resources.ApplyResources(Me.Label68, "Label68")
        Me.Label68.ForeColor = System.Drawing.Color.White
        Me.Label68.Name = "Label68"
        Me.txtStazioneCodLoc.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtStazioneCodLoc, "txtStazioneCodLoc")
        Me.txtStazioneCodLoc.Name = "txtStazioneCodLoc"
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Name = "Label33"
        resources.ApplyResources(Me.chkStazioneSyncDate, "chkStazioneSyncDate")
        Me.chkStazioneSyncDate.ForeColor = System.Drawing.Color.White
        Me.chkStazioneSyncDate.Name = "chkStazioneSyncDate"
        Me.chkStazioneSyncDate.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Name = "Label32"
        resources.ApplyResources(Me.chkStazioneAbilitaDownload, "chkStazioneAbilitaDownload")
        Me.chkStazioneAbilitaDownload.ForeColor = System.Drawing.Color.White
        Me.chkStazioneAbilitaDownload.Name = "chkStazioneAbilitaDownload"
        Me.chkStazioneAbilitaDownload.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Name = "Label28"
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Name = "Label27"
        Me.cmbStazioneTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbStazioneTipo, "cmbStazioneTipo")
        Me.cmbStazioneTipo.ForeColor = System.Drawing.Color.Black
        Me.cmbStazioneTipo.FormattingEnabled = True
        Me.cmbStazioneTipo.Items.AddRange(New Object() {resources.GetString("cmbStazioneTipo.Items")})
        Me.cmbStazioneTipo.Name = "cmbStazioneTipo"
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Name = "Label25"
        Me.txtStazioneDescr.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtStazioneDescr, "txtStazioneDescr")
        Me.txtStazioneDescr.Name = "txtStazioneDescr"
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Name = "Label26"
        Me.txtStazioneNome.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtStazioneNome, "txtStazioneNome")
        Me.txtStazioneNome.Name = "txtStazioneNome"
        Me.TabPage12.BackgroundImage = My.Resources.Resources.Sfondo2
        Me.TabPage12.Controls.Add(Me.GroupBox47)
        Me.TabPage12.Controls.Add(Me.GroupBox7)
        Me.TabPage12.Controls.Add(Me.GroupBox6)
        Me.TabPage12.Controls.Add(Me.GroupBox5)
        Me.TabPage12.Controls.Add(Me.Label34)
        resources.ApplyResources(Me.TabPage12, "TabPage12")
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.UseVisualStyleBackColor = True
        Me.GroupBox47.Controls.Add(Me.Label203)
        Me.GroupBox47.Controls.Add(Me.numStazSendFileDelay)
        Me.GroupBox47.Controls.Add(Me.Label202)
        Me.GroupBox47.Controls.Add(Me.chkStazSendFileDelay)
        Me.GroupBox47.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox47, "GroupBox47")
        Me.GroupBox47.Name = "GroupBox47"
        Me.GroupBox47.TabStop = False
        resources.ApplyResources(Me.Label203, "Label203")
        Me.Label203.Name = "Label203"
        resources.ApplyResources(Me.numStazSendFileDelay, "numStazSendFileDelay")
        Me.numStazSendFileDelay.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.numStazSendFileDelay.Name = "numStazSendFileDelay"
        resources.ApplyResources(Me.Label202, "Label202")
        Me.Label202.Name = "Label202"
        resources.ApplyResources(Me.chkStazSendFileDelay, "chkStazSendFileDelay")
        Me.chkStazSendFileDelay.Name = "chkStazSendFileDelay"
        Me.chkStazSendFileDelay.UseVisualStyleBackColor = True
        Me.GroupBox7.Controls.Add(Me.Label285)
        Me.GroupBox7.Controls.Add(Me.btnStazioneFile1Completo)
        Me.GroupBox7.Controls.Add(Me.numStazioneGPFile1RecStop)
        Me.GroupBox7.Controls.Add(Me.numStazioneGPFile1RecStart)
        Me.GroupBox7.Controls.Add(Me.Label37)
        Me.GroupBox7.Controls.Add(Me.chkStazioneGPFile1Attiva)
        Me.GroupBox7.Controls.Add(Me.Label38)
        Me.GroupBox7.Controls.Add(Me.Label39)
        Me.GroupBox7.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        resources.ApplyResources(Me.Label285, "Label285")
        Me.Label285.ForeColor = System.Drawing.Color.White
        Me.Label285.Name = "Label285"
        Me.btnStazioneFile1Completo.BackgroundImage = My.Resources.Resources.leggi_full
        resources.ApplyResources(Me.btnStazioneFile1Completo, "btnStazioneFile1Completo")
        Me.btnStazioneFile1Completo.ForeColor = System.Drawing.Color.Black
        Me.btnStazioneFile1Completo.Name = "btnStazioneFile1Completo"
        Me.btnStazioneFile1Completo.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.numStazioneGPFile1RecStop, "numStazioneGPFile1RecStop")
        Me.numStazioneGPFile1RecStop.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.numStazioneGPFile1RecStop.Name = "numStazioneGPFile1RecStop"
        resources.ApplyResources(Me.numStazioneGPFile1RecStart, "numStazioneGPFile1RecStart")
        Me.numStazioneGPFile1RecStart.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.numStazioneGPFile1RecStart.Name = "numStazioneGPFile1RecStart"
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.Name = "Label37"
        resources.ApplyResources(Me.chkStazioneGPFile1Attiva, "chkStazioneGPFile1Attiva")
        Me.chkStazioneGPFile1Attiva.Name = "chkStazioneGPFile1Attiva"
        Me.chkStazioneGPFile1Attiva.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.Name = "Label38"
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.Name = "Label39"
        Me.GroupBox6.Controls.Add(Me.Label284)
        Me.GroupBox6.Controls.Add(Me.btnStazioneFile0Completo)
        Me.GroupBox6.Controls.Add(Me.numStazioneGPFile0RecStop)
        Me.GroupBox6.Controls.Add(Me.numStazioneGPFile0RecStart)
        Me.GroupBox6.Controls.Add(Me.Label36)
        Me.GroupBox6.Controls.Add(Me.chkStazioneGPFile0Attiva)
        Me.GroupBox6.Controls.Add(Me.Label29)
        Me.GroupBox6.Controls.Add(Me.Label35)
        Me.GroupBox6.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        resources.ApplyResources(Me.Label284, "Label284")
        Me.Label284.ForeColor = System.Drawing.Color.White
        Me.Label284.Name = "Label284"
        Me.btnStazioneFile0Completo.BackgroundImage = My.Resources.Resources.leggi_full
        resources.ApplyResources(Me.btnStazioneFile0Completo, "btnStazioneFile0Completo")
        Me.btnStazioneFile0Completo.ForeColor = System.Drawing.Color.Black
        Me.btnStazioneFile0Completo.Name = "btnStazioneFile0Completo"
        Me.btnStazioneFile0Completo.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.numStazioneGPFile0RecStop, "numStazioneGPFile0RecStop")
        Me.numStazioneGPFile0RecStop.Maximum = New Decimal(New Integer() {131071, 0, 0, 0})
        Me.numStazioneGPFile0RecStop.Name = "numStazioneGPFile0RecStop"
        resources.ApplyResources(Me.numStazioneGPFile0RecStart, "numStazioneGPFile0RecStart")
        Me.numStazioneGPFile0RecStart.Maximum = New Decimal(New Integer() {131071, 0, 0, 0})
        Me.numStazioneGPFile0RecStart.Name = "numStazioneGPFile0RecStart"
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.Name = "Label36"
        resources.ApplyResources(Me.chkStazioneGPFile0Attiva, "chkStazioneGPFile0Attiva")
        Me.chkStazioneGPFile0Attiva.Name = "chkStazioneGPFile0Attiva"
        Me.chkStazioneGPFile0Attiva.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.Name = "Label29"
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.Name = "Label35"
        Me.GroupBox5.Controls.Add(Me.txtStazioneNumTel)
        Me.GroupBox5.Controls.Add(Me.txtStazionePrefissoNumTel)
        Me.GroupBox5.Controls.Add(Me.Label31)
        Me.GroupBox5.Controls.Add(Me.Label30)
        Me.GroupBox5.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        Me.txtStazioneNumTel.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtStazioneNumTel, "txtStazioneNumTel")
        Me.txtStazioneNumTel.Name = "txtStazioneNumTel"
        Me.txtStazionePrefissoNumTel.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtStazionePrefissoNumTel, "txtStazionePrefissoNumTel")
        Me.txtStazionePrefissoNumTel.Name = "txtStazionePrefissoNumTel"
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.Name = "Label31"
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.Name = "Label30"
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Name = "Label34"
        Me.TabPage13.BackgroundImage = My.Resources.Resources.Sfondo2
        Me.TabPage13.Controls.Add(Me.cmbStazioneCIAfreqCamp)
        Me.TabPage13.Controls.Add(Me.Label79)
        Me.TabPage13.Controls.Add(Me.GroupBox8)
        Me.TabPage13.Controls.Add(Me.Label42)
        resources.ApplyResources(Me.TabPage13, "TabPage13")

    End Sub

End Class
