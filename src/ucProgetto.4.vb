' Moves a station configuration between this control's editing fields and a clsRTUds object, and
' handles the exit and new-project buttons. copyToStaz reads the fields into a freshly built
' clsURTU and its clsRTUcfgGP, converting totalizer thresholds to raw values with antiScaling and
' packing the send flags into send_mode. copyFromStaz does the reverse: it widens some numeric
' ranges, converts thresholds back with scaling, unpacks send_mode and re-derives several
' checkboxes. The two methods largely mirror each other, so a field or encoding changed in one
' normally needs the matching change in the other. The event sub-controls read from and write to
' the same clsRTUcfgGP instance.
Imports System.Data.OleDb

Partial Public Class ucProgetto
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Discards whatever configuration rtu held by assigning a new clsURTU, then rebuilds it from
    ''' the controls; only rtu's members change, the reference itself is never reassigned.
    ''' </summary>
    Private Sub copyToStaz(ByRef rtu As clsRTUds)
        rtu.nome = txtStazioneNome.Text
        rtu.descrizione = txtStazioneDescr.Text
        rtu.cfg = New clsURTU

        ' Combo index 0 means general purpose, and only that branch creates the clsRTUcfgGP; any
        ' other index selects cathodic protection.
        If cmbStazioneTipo.SelectedIndex = 0 Then
            rtu.tipo = clsRTUds.TipoStazione.GeneralPurpose
            rtu.cfg.mCfg = New clsRTUcfgGP
        Else
            rtu.tipo = clsRTUds.TipoStazione.ProtezioneCatodica
        End If

        rtu.abilitatoDownload = chkStazioneAbilitaDownload.Checked
        rtu.syncDataOra = chkStazioneSyncDate.Checked

        Dim rtucfgGP As clsRTUcfgGP
        ' rtucfgGP is an alias of rtu.cfg.mCfg, so every assignment through it below lands
        ' directly in rtu's configuration.
        rtucfgGP = rtu.cfg.mCfg
        rtucfgGP.codRTU = txtStazioneCodRTU.Text
        rtucfgGP.codLoc = txtStazioneCodLoc.Text
        rtu.numTelefonoPrefisso = txtStazionePrefissoNumTel.Text
        rtu.numTelefono = txtStazioneNumTel.Text

        ' A download file is added only when its checkbox is ticked, using the record start and
        ' stop from the numeric controls; copyFromStaz treats a file whose start equals its stop
        ' as inactive.
        If chkStazioneGPFile0Attiva.Checked Then
            Dim nFile As New clsDSfile(clsDSfile.TipoFile.File0_GP, numStazioneGPFile0RecStart.Value, numStazioneGPFile0RecStop.Value)
            rtu.addFile(nFile)
        End If

        If chkStazioneGPFile1Attiva.Checked Then
            Dim nFile As New clsDSfile(clsDSfile.TipoFile.File1_GP, numStazioneGPFile1RecStart.Value, numStazioneGPFile1RecStop.Value)
            rtu.addFile(nFile)
        End If

        ' Combo SelectedIndex values are stored as raw codes here and in the settings below, so
        ' the order of items in these combos must match the encoding the configuration expects;
        ' copyFromStaz assigns them back as indexes.
        rtucfgGP.CIAfreqCamp = cmbStazioneCIAfreqCamp.SelectedIndex


        rtu.cfg.sensore1_descrizione = txtStazioneAIN1descrizione.Text
        rtu.cfg.sensore1_unitaMisura = txtStazioneAIN1unit.Text
        rtu.cfg.sensore1_offset = numStazioneAIN1offset.Value
        rtu.cfg.sensore1_span = numStazioneAIN1span.Value
        rtucfgGP.CIAch1fs = cmbStazioneAIN1fs.SelectedIndex
        ' Thresholds are passed maximum first, then minimum; getSoglieAIN1 in copyFromStaz
        ' receives them in the same order.
        rtu.cfg.setSoglieAIN1(numStazioneAIN1sogliaMax.Value, numStazioneAIN1sogliaMin.Value)
        rtu.cfg.sensore2_descrizione = txtStazioneAIN2descrizione.Text
        rtu.cfg.sensore2_unitaMisura = txtStazioneAIN2unit.Text
        rtu.cfg.sensore2_offset = numStazioneAIN2offset.Value
        rtu.cfg.sensore2_span = numStazioneAIN2span.Value
        rtucfgGP.CIAch2fs = cmbStazioneAIN2fs.SelectedIndex
        rtu.cfg.setSoglieAIN2(numStazioneAIN2sogliaMax.Value, numStazioneAIN2sogliaMin.Value)

        rtu.cfg.ingresso1_descrizione = txtStazioneDIN1descr.Text
        rtu.cfg.ingresso2_descrizione = txtStazioneDIN2descr.Text
        rtu.cfg.ingresso3_descrizione = txtStazioneDIN3descr.Text
        rtu.cfg.ingresso4_descrizione = txtStazioneDIN4descr.Text

        rtu.cfg.uscita1_descrizione = txtStazioneDOUT1descr.Text
        rtu.cfg.uscita2_descrizione = txtStazioneDOUT2descr.Text

        rtu.cfg.TOT1div = numStazioneTOT1div.Value
        rtu.cfg.TOT2div = numStazioneTOT2div.Value
        rtu.cfg.TOT3div = numStazioneTOT3div.Value
        rtu.cfg.TOT4div = numStazioneTOT4div.Value

        rtu.cfg.totalizzatore1_descrizione = txtStazioneTOT1descr.Text
        rtu.cfg.totalizzatore1_unitaMisura = txtStazioneTOT1unit.Text
        ' Thresholds are entered in display units and stored as raw values through
        ' antiScalingTOT1; copyFromStaz applies scalingTOT1 to turn them back into display units.
        rtucfgGP.TOT1soglia1 = rtu.cfg.antiScalingTOT1(numStazioneTOT1soglia1.Value)
        rtucfgGP.TOT1soglia2 = rtu.cfg.antiScalingTOT1(numStazioneTOT1soglia2.Value)

        ' When integrator 1 is on, its threshold comes from integrator 1's full scale, AIN1's span
        ' and the time unit.
        If chkStazioneTOT1integratoreAttivo.Checked Then
            rtucfgGP.INT_AIN1_En = True
            ' Example: full scale 100, span 50 and time unit 2 give 100 / 50 * 10000 * 2 = 40000,
            ' which antiScalingTOT1 then converts. The span is a Decimal divisor, so it must be
            ' nonzero.
            rtucfgGP.INTSogliaAIN1 = rtu.cfg.antiScalingTOT1(numStazioneTOT1intFS.Value / numStazioneAIN1span.Value * 10000.0 * numStazioneTOT1intUnitaTemporale.Value)
        Else
            rtucfgGP.INT_AIN1_En = False
            ' A disabled integrator 1 stores a threshold of 0.
            rtucfgGP.INTSogliaAIN1 = 0
        End If
        ' Full scale and time unit are saved whether or not the integrator is enabled, so they
        ' reappear when the station is loaded again.
        rtu.cfg.integratore1_fondoScala = numStazioneTOT1intFS.Value
        rtu.cfg.integratore1_unitaTemporale = numStazioneTOT1intUnitaTemporale.Value

        rtu.cfg.totalizzatore2_descrizione = txtStazioneTOT2descr.Text
        rtu.cfg.totalizzatore2_unitaMisura = txtStazioneTOT2unit.Text
        rtucfgGP.TOT2soglia1 = rtu.cfg.antiScalingTOT2(numStazioneTOT2soglia1.Value)
        rtucfgGP.TOT2soglia2 = rtu.cfg.antiScalingTOT2(numStazioneTOT2soglia2.Value)

        rtu.cfg.totalizzatore3_descrizione = txtStazioneTOT3descr.Text
        rtu.cfg.totalizzatore3_unitaMisura = txtStazioneTOT3unit.Text
        rtucfgGP.TOT3soglia1 = rtu.cfg.antiScalingTOT3(numStazioneTOT3soglia1.Value)
        rtucfgGP.TOT3soglia2 = rtu.cfg.antiScalingTOT3(numStazioneTOT3soglia2.Value)
        ' Integrator 2 follows the same pattern, but it uses TOT3's full scale and time unit with
        ' AIN2's span and TOT3's scaling.
        If chkStazioneTOT3integratoreAttivo.Checked Then
            rtucfgGP.INT_AIN2_En = True
            rtucfgGP.INTSogliaAIN2 = rtu.cfg.antiScalingTOT3(numStazioneTOT3intFS.Value / numStazioneAIN2span.Value * 10000.0 * numStazioneTOT3intUnitaTemporale.Value)
        Else
            rtucfgGP.INT_AIN2_En = False
        End If
        rtu.cfg.integratore2_fondoScala = numStazioneTOT3intFS.Value
        rtu.cfg.integratore2_unitaTemporale = numStazioneTOT3intUnitaTemporale.Value

        rtu.cfg.totalizzatore4_descrizione = txtStazioneTOT4descr.Text
        rtu.cfg.totalizzatore4_unitaMisura = txtStazioneTOT4unit.Text
        rtucfgGP.TOT4soglia1 = rtu.cfg.antiScalingTOT4(numStazioneTOT4soglia1.Value)
        rtucfgGP.TOT4soglia2 = rtu.cfg.antiScalingTOT4(numStazioneTOT4soglia2.Value)

        rtucfgGP.GSMen = chkStazioneGSMon.Checked
        ' The whole picker DateTime is stored, but copyFromStaz restores only its hour and minute.
        rtucfgGP.oraAcc = timeStazioneModemOraAccensione.Value
        rtucfgGP.durataAcc = numStazioneModemDurataAccensione.Value
        rtucfgGP.freqAcc = cmbStazioneModemFreqAcc.SelectedIndex
        rtucfgGP.freqInvio = cmbStazioneModemFreqInvio.SelectedIndex


        rtucfgGP.csEn = chkStazioneModemCentroServizi.Checked
        rtucfgGP.csPrefisso = txtStazioneModemCentroServiziPrefisso.Text
        rtucfgGP.cs = txtStazioneModemCentroServiziNumTel.Text
        rtucfgGP.pinEn = chkStazioneModemPIN.Checked
        rtucfgGP.pin = txtStazioneModemPIN.Text
        rtucfgGP.telefonoPrefisso = txtStazioneNumTel1Prefisso.Text
        rtucfgGP.telefono = txtStazioneNumTel1.Text
        rtucfgGP.telefono2on = chkStazioneNumTel2.Checked
        rtucfgGP.telefonoPrefisso2 = txtStazioneNumTel2Prefisso.Text
        rtucfgGP.telefono2 = txtStazioneNumTel2.Text

        rtucfgGP.addrModbus = numStazioneModbusAddr.Value
        rtucfgGP.baudModbus = cmbStazioneModbusBaud.SelectedIndex
        rtucfgGP.parityModbus = cmbStazioneModbusParity.SelectedIndex

        ' The control counts from 1 and the stored value counts from 0, so 1 is saved as 0;
        ' copyFromStaz adds the 1 back.
        rtucfgGP.CIAfreqSave = numStazioneCIAfreqSave.Value - 1
        rtucfgGP.CIApreAccensione = numStazioneCIAtempoPreacc.Value
        rtucfgGP.CIApreAccensioneControlla1 = chkStazioneCIAuscita1.Checked
        rtucfgGP.CIApreAccensioneControlla2 = chkStazioneCIAuscita2.Checked
        ' Index 0 stores False and any other index stores True; copyFromStaz maps True to index 1.
        If cmbStazioneCIAuscita1alta.SelectedIndex = 0 Then
            rtucfgGP.CIApreAccensioneStato1 = False
        Else
            rtucfgGP.CIApreAccensioneStato1 = True
        End If
        If cmbStazioneCIAuscita2alta.SelectedIndex = 0 Then
            rtucfgGP.CIApreAccensioneStato2 = False
        Else
            rtucfgGP.CIApreAccensioneStato2 = True
        End If


        rtucfgGP.CIAtempoIsteresiSoglie = numStazioneCIAtempoIsteresi.Value
        rtucfgGP.CIDtempoIsteresiCommutazioneOnOff = numStazioneCIDtempoIsteresiCommutazione.Value
        rtucfgGP.CODdurataImpulso = numStazioneCODdurataImpulso.Value

        rtucfgGP.TMRsecondi = numStazioneTMRsecondi.Value
        rtucfgGP.TMR1 = timeStazioneTMR1.Value
        rtucfgGP.TMR1mode = cmbStazioneTMR1.SelectedIndex
        rtucfgGP.TMR2 = timeStazioneTMR2.Value
        rtucfgGP.TMR2mode = cmbStazioneTMR2.SelectedIndex

        rtucfgGP.gprs_apn = txtGPRS_APN.Text
        rtucfgGP.gprs_user = txtGPRS_user.Text
        rtucfgGP.gprs_psw = txtGPRS_psw.Text
        rtucfgGP.gprs_dns1 = txtGPRS_dns1.Text
        rtucfgGP.gprs_dns2 = txtGPRS_dns2.Text

        rtucfgGP.smtp_server = txtSMTP_server.Text
        rtucfgGP.smtp_user = txtSMTP_user.Text
        rtucfgGP.smtp_psw = txtSMTP_psw.Text
        rtucfgGP.smtp_sender = txtSMTP_sender.Text
        rtucfgGP.smtp_to = txtSMTP_to.Text
        rtucfgGP.smtp_cc = txtSMTP_cc.Text
        rtucfgGP.smtp_tcpPort = txtSMTP_tcpPort.Text
        rtucfgGP.ftp_address = txtFTP_address.Text

        rtucfgGP.pop3_server = txtPOP3_server.Text
        rtucfgGP.pop3_user = txtPOP3_user.Text
        rtucfgGP.pop3_psw = txtPOP3_psw.Text
        rtucfgGP.pop3_tcpPort = txtPOP3_tcpPort.Text
        rtucfgGP.pop3_del = chkPOP3_del.Checked

        ' send_mode keeps the POP3 read delay above the low byte, multiplied by 256, and four
        ' enable flags in its low bits: SMS 1, SMTP 2, FTP 4, POP3 8. Example: a delay of 3 with
        ' SMS and FTP ticked gives 768 Or 1 Or 4 = 773.
        rtucfgGP.send_mode = numPOP3delayLettura.Value * 256
        If chkSMSinvio.Checked Then
            rtucfgGP.send_mode = rtucfgGP.send_mode Or &H1
        End If
        If chkSMTPinvio.Checked Then
            rtucfgGP.send_mode = rtucfgGP.send_mode Or &H2
        End If
        If chkFTPinvio.Checked Then
            rtucfgGP.send_mode = rtucfgGP.send_mode Or &H4
        End If
        If chkStazionePop3Enable.Checked Then
            rtucfgGP.send_mode = rtucfgGP.send_mode Or &H8
        End If

        ' The delay is copied even when chkStazSendFileDelay is unticked; copyFromStaz ticks that
        ' box only when the stored delay is above zero.
        rtucfgGP.file_send_delay = numStazSendFileDelay.Value

        rtucfgGP.sogliaBat = numStazioneSogliaBatteriaScarica.Value
        ' Index 0 stores False (an alkaline battery, going by copyFromStaz's comment) and any
        ' other index stores True (lead-acid).
        If cmbStazioneTipoBatteria.SelectedIndex = 0 Then
            rtucfgGP.tipoBat = False
        Else
            rtucfgGP.tipoBat = True
        End If

        ' The event sub-controls write their labels, enables and the four state sets (indexes 0 to
        ' 3) into the same rtucfgGP, so they must run after it is attached to rtu.cfg.
        StazioneEventiLabel.setLabel(rtucfgGP)
        StazioneEventiAbilitazione1.setAbilitazioni(rtucfgGP)
        StazioneEventiStato1.setStato(rtucfgGP, 0)
        StazioneEventiStato2.setStato(rtucfgGP, 1)
        StazioneEventiStato3.setStato(rtucfgGP, 2)
        StazioneEventiStato4.setStato(rtucfgGP, 3)
    End Sub
    ''' <summary>
    ''' Fills the controls from rtu, reading rtu.cfg.mCfg as a clsRTUcfgGP, and records the loaded
    ''' name in stazioneNomeEdit separately from the text box.
    ''' </summary>
    Private Sub copyFromStaz(ByRef rtu As clsRTUds)
        txtStazioneNome.Text = rtu.nome
        stazioneNomeEdit = rtu.nome
        txtStazioneDescr.Text = rtu.descrizione
        ' Any type other than general purpose maps to combo index 1.
        If rtu.tipo = clsRTUds.TipoStazione.GeneralPurpose Then
            cmbStazioneTipo.SelectedIndex = 0
        Else
            cmbStazioneTipo.SelectedIndex = 1
        End If

        chkStazioneAbilitaDownload.Checked = rtu.abilitatoDownload
        chkStazioneSyncDate.Checked = rtu.syncDataOra

        Dim rtucfgGP As clsRTUcfgGP
        rtucfgGP = rtu.cfg.mCfg
        txtStazioneCodRTU.Text = rtucfgGP.codRTU
        txtStazioneCodLoc.Text = rtucfgGP.codLoc
        txtStazionePrefissoNumTel.Text = rtu.numTelefonoPrefisso
        txtStazioneNumTel.Text = rtu.numTelefono

        ' Both file checkboxes are cleared first, so a file missing from rtu.files shows as
        ' inactive, although its record numbers keep whatever the controls held before.
        chkStazioneGPFile0Attiva.Checked = False
        chkStazioneGPFile1Attiva.Checked = False
        For ii As Integer = 0 To rtu.files.Length - 1
            If rtu.files(ii).fileTipo = clsDSfile.TipoFile.File0_GP Then
                numStazioneGPFile0RecStart.Value = rtu.files(ii).recordStart
                numStazioneGPFile0RecStop.Value = rtu.files(ii).recordStop
                ' Equal start and stop, for example 0 and 0, mark the file as inactive;
                ' abilitaDwnFile0 is then told the resulting state.
                If numStazioneGPFile0RecStart.Value <> numStazioneGPFile0RecStop.Value Then
                    chkStazioneGPFile0Attiva.Checked = True
                Else
                    chkStazioneGPFile0Attiva.Checked = False
                End If
                abilitaDwnFile0(chkStazioneGPFile0Attiva.Checked)
            ElseIf rtu.files(ii).fileTipo = clsDSfile.TipoFile.File1_GP Then
                numStazioneGPFile1RecStart.Value = rtu.files(ii).recordStart
                numStazioneGPFile1RecStop.Value = rtu.files(ii).recordStop
                If numStazioneGPFile1RecStart.Value <> numStazioneGPFile1RecStop.Value Then
                    chkStazioneGPFile1Attiva.Checked = True
                Else
                    chkStazioneGPFile1Attiva.Checked = False
                End If
                abilitaDwnFile1(chkStazioneGPFile1Attiva.Checked)
            End If
        Next

        ' NumericUpDown.Value throws if assigned outside Minimum..Maximum, so the offset, span and
        ' threshold controls are widened to the full Decimal range before stored values are loaded
        ' into them.
        numStazioneAIN1offset.Minimum = Decimal.MinValue
        numStazioneAIN2offset.Minimum = Decimal.MinValue
        numStazioneAIN1offset.Maximum = Decimal.MaxValue
        numStazioneAIN2offset.Maximum = Decimal.MaxValue

        numStazioneAIN1span.Minimum = Decimal.MinValue
        numStazioneAIN2span.Minimum = Decimal.MinValue
        numStazioneAIN1span.Maximum = Decimal.MaxValue
        numStazioneAIN2span.Maximum = Decimal.MaxValue

        numStazioneAIN1sogliaMax.Minimum = Decimal.MinValue
        numStazioneAIN2sogliaMax.Minimum = Decimal.MinValue
        numStazioneAIN1sogliaMax.Maximum = Decimal.MaxValue
        numStazioneAIN2sogliaMax.Maximum = Decimal.MaxValue

        numStazioneAIN1sogliaMin.Minimum = Decimal.MinValue
        numStazioneAIN2sogliaMin.Minimum = Decimal.MinValue
        numStazioneAIN1sogliaMin.Maximum = Decimal.MaxValue
        numStazioneAIN2sogliaMin.Maximum = Decimal.MaxValue

        cmbStazioneCIAfreqCamp.SelectedIndex = rtucfgGP.CIAfreqCamp

        txtStazioneAIN1descrizione.Text = rtu.cfg.sensore1_descrizione
        txtStazioneAIN1unit.Text = rtu.cfg.sensore1_unitaMisura
        numStazioneAIN1offset.Value = rtu.cfg.sensore1_offset
        numStazioneAIN1span.Value = rtu.cfg.sensore1_span
        cmbStazioneAIN1fs.SelectedIndex = rtucfgGP.CIAch1fs
        ' The two threshold controls go in max-then-min order, the same order setSoglieAIN1 uses;
        ' they are among the controls widened above.
        rtu.cfg.getSoglieAIN1(numStazioneAIN1sogliaMax.Value, numStazioneAIN1sogliaMin.Value)

        txtStazioneAIN2descrizione.Text = rtu.cfg.sensore2_descrizione
        txtStazioneAIN2unit.Text = rtu.cfg.sensore2_unitaMisura
        numStazioneAIN2offset.Value = rtu.cfg.sensore2_offset
        numStazioneAIN2span.Value = rtu.cfg.sensore2_span
        cmbStazioneAIN2fs.SelectedIndex = rtucfgGP.CIAch2fs
        rtu.cfg.getSoglieAIN2(numStazioneAIN2sogliaMax.Value, numStazioneAIN2sogliaMin.Value)

        txtStazioneDIN1descr.Text = rtu.cfg.ingresso1_descrizione
        txtStazioneDIN2descr.Text = rtu.cfg.ingresso2_descrizione
        txtStazioneDIN3descr.Text = rtu.cfg.ingresso3_descrizione
        txtStazioneDIN4descr.Text = rtu.cfg.ingresso4_descrizione

        txtStazioneDOUT1descr.Text = rtu.cfg.uscita1_descrizione
        txtStazioneDOUT2descr.Text = rtu.cfg.uscita2_descrizione

        numStazioneTOT1div.Value = rtu.cfg.TOT1div
        numStazioneTOT2div.Value = rtu.cfg.TOT2div
        numStazioneTOT3div.Value = rtu.cfg.TOT3div
        numStazioneTOT4div.Value = rtu.cfg.TOT4div

        txtStazioneTOT1descr.Text = rtu.cfg.totalizzatore1_descrizione
        txtStazioneTOT1unit.Text = rtu.cfg.totalizzatore1_unitaMisura
        ' scalingTOT1 turns the stored raw thresholds back into display units, reversing
        ' antiScalingTOT1 in copyToStaz.
        numStazioneTOT1soglia2.Value = rtu.cfg.scalingTOT1(rtucfgGP.TOT1soglia2)
        numStazioneTOT1soglia1.Value = rtu.cfg.scalingTOT1(rtucfgGP.TOT1soglia1)
        ' Only the integrator's enable flag, time unit and full scale are restored here;
        ' copyToStaz recomputes its raw threshold on the next save.
        chkStazioneTOT1integratoreAttivo.Checked = rtucfgGP.INT_AIN1_En
        numStazioneTOT1intUnitaTemporale.Value = rtu.cfg.integratore1_unitaTemporale
        numStazioneTOT1intFS.Value = rtu.cfg.integratore1_fondoScala

        txtStazioneTOT2descr.Text = rtu.cfg.totalizzatore2_descrizione
        txtStazioneTOT2unit.Text = rtu.cfg.totalizzatore2_unitaMisura
        numStazioneTOT2soglia2.Value = rtu.cfg.scalingTOT2(rtucfgGP.TOT2soglia2)
        numStazioneTOT2soglia1.Value = rtu.cfg.scalingTOT2(rtucfgGP.TOT2soglia1)

        txtStazioneTOT3descr.Text = rtu.cfg.totalizzatore3_descrizione
        txtStazioneTOT3unit.Text = rtu.cfg.totalizzatore3_unitaMisura
        numStazioneTOT3soglia2.Value = rtu.cfg.scalingTOT3(rtucfgGP.TOT3soglia2)
        numStazioneTOT3soglia1.Value = rtu.cfg.scalingTOT3(rtucfgGP.TOT3soglia1)
        chkStazioneTOT3integratoreAttivo.Checked = rtucfgGP.INT_AIN2_En
        numStazioneTOT3intUnitaTemporale.Value = rtu.cfg.integratore2_unitaTemporale
        numStazioneTOT3intFS.Value = rtu.cfg.integratore2_fondoScala

        txtStazioneTOT4descr.Text = rtu.cfg.totalizzatore4_descrizione
        txtStazioneTOT4unit.Text = rtu.cfg.totalizzatore4_unitaMisura
        numStazioneTOT4soglia2.Value = rtu.cfg.scalingTOT4(rtucfgGP.TOT4soglia2)
        numStazioneTOT4soglia1.Value = rtu.cfg.scalingTOT4(rtucfgGP.TOT4soglia1)

        chkStazioneGSMon.Checked = rtucfgGP.GSMen

        ' The picker gets a fixed placeholder date, with only the stored hour and minute and zero
        ' seconds; the timer pickers below are loaded the same way.
        timeStazioneModemOraAccensione.Value = New System.DateTime(2000, 1, 1, rtucfgGP.oraAcc.Hour, rtucfgGP.oraAcc.Minute, 0)
        numStazioneModemDurataAccensione.Value = rtucfgGP.durataAcc
        cmbStazioneModemFreqAcc.SelectedIndex = rtucfgGP.freqAcc
        cmbStazioneModemFreqInvio.SelectedIndex = rtucfgGP.freqInvio

        chkStazioneModemCentroServizi.Checked = rtucfgGP.csEn
        txtStazioneModemCentroServiziPrefisso.Text = rtucfgGP.csPrefisso
        txtStazioneModemCentroServiziNumTel.Text = rtucfgGP.cs
        chkStazioneModemPIN.Checked = rtucfgGP.pinEn
        txtStazioneModemPIN.Text = rtucfgGP.pin

        txtStazioneNumTel1Prefisso.Text = rtucfgGP.telefonoPrefisso
        txtStazioneNumTel1.Text = rtucfgGP.telefono
        chkStazioneNumTel2.Checked = rtucfgGP.telefono2on
        txtStazioneNumTel2Prefisso.Text = rtucfgGP.telefonoPrefisso2
        txtStazioneNumTel2.Text = rtucfgGP.telefono2

        numStazioneModbusAddr.Value = rtucfgGP.addrModbus
        cmbStazioneModbusBaud.SelectedIndex = rtucfgGP.baudModbus
        cmbStazioneModbusParity.SelectedIndex = rtucfgGP.parityModbus

        ' Reverses the -1 applied in copyToStaz; a stored 0 shows as 1.
        numStazioneCIAfreqSave.Value = rtucfgGP.CIAfreqSave + 1
        numStazioneCIAtempoPreacc.Value = rtucfgGP.CIApreAccensione
        chkStazioneCIAuscita1.Checked = rtucfgGP.CIApreAccensioneControlla1
        chkStazioneCIAuscita2.Checked = rtucfgGP.CIApreAccensioneControlla2
        If rtucfgGP.CIApreAccensioneStato1 = True Then
            cmbStazioneCIAuscita1alta.SelectedIndex = 1
        Else
            cmbStazioneCIAuscita1alta.SelectedIndex = 0
        End If
        If rtucfgGP.CIApreAccensioneStato2 = True Then
            cmbStazioneCIAuscita2alta.SelectedIndex = 1
        Else
            cmbStazioneCIAuscita2alta.SelectedIndex = 0
        End If

        numStazioneCIAtempoIsteresi.Value = rtucfgGP.CIAtempoIsteresiSoglie
        numStazioneCIDtempoIsteresiCommutazione.Value = rtucfgGP.CIDtempoIsteresiCommutazioneOnOff
        numStazioneCODdurataImpulso.Value = rtucfgGP.CODdurataImpulso

        numStazioneTMRsecondi.Value = rtucfgGP.TMRsecondi
        timeStazioneTMR1.Value = New System.DateTime(2000, 1, 1, rtucfgGP.TMR1.Hour, rtucfgGP.TMR1.Minute, 0)
        cmbStazioneTMR1.SelectedIndex = rtucfgGP.TMR1mode
        timeStazioneTMR2.Value = New System.DateTime(2000, 1, 1, rtucfgGP.TMR2.Hour, rtucfgGP.TMR2.Minute, 0)
        cmbStazioneTMR2.SelectedIndex = rtucfgGP.TMR2mode

        txtGPRS_APN.Text = rtucfgGP.gprs_apn
        txtGPRS_user.Text = rtucfgGP.gprs_user
        txtGPRS_psw.Text = rtucfgGP.gprs_psw
        txtGPRS_dns1.Text = rtucfgGP.gprs_dns1
        txtGPRS_dns2.Text = rtucfgGP.gprs_dns2

        txtSMTP_server.Text = rtucfgGP.smtp_server
        txtSMTP_user.Text = rtucfgGP.smtp_user
        txtSMTP_psw.Text = rtucfgGP.smtp_psw
        txtSMTP_sender.Text = rtucfgGP.smtp_sender
        txtSMTP_to.Text = rtucfgGP.smtp_to
        txtSMTP_cc.Text = rtucfgGP.smtp_cc
        txtSMTP_tcpPort.Text = rtucfgGP.smtp_tcpPort
        txtFTP_address.Text = rtucfgGP.ftp_address

        ' Runs only after txtFTP_address holds the loaded address, so it works on this station's
        ' FTP path.
        estraiDatiPercorsoFTP()

        txtPOP3_server.Text = rtucfgGP.pop3_server
        txtPOP3_user.Text = rtucfgGP.pop3_user
        txtPOP3_psw.Text = rtucfgGP.pop3_psw
        txtPOP3_tcpPort.Text = rtucfgGP.pop3_tcpPort
        ' The delete option is always shown ticked and locked whatever pop3_del holds, so the next
        ' copyToStaz stores True.
        chkPOP3_del.Checked = True
        chkPOP3_del.Enabled = False

        ' Each flag bit is tested on its own; with send_mode 773, bits 1 and 4 are set, so SMS and
        ' FTP are ticked while SMTP and POP3 are not.
        If (rtucfgGP.send_mode And &H1) <> 0 Then
            chkSMSinvio.Checked = True
        Else
            chkSMSinvio.Checked = False
        End If

        If (rtucfgGP.send_mode And &H2) <> 0 Then
            chkSMTPinvio.Checked = True
        Else
            chkSMTPinvio.Checked = False
        End If

        If (rtucfgGP.send_mode And &H4) <> 0 Then
            chkFTPinvio.Checked = True
        Else
            chkFTPinvio.Checked = False
        End If

        If (rtucfgGP.send_mode And &H8) <> 0 Then
            chkStazionePop3Enable.Checked = True
        Else
            chkStazionePop3Enable.Checked = False
        End If
        ' Integer division drops the flag bits and recovers the delay: 773 \ 256 = 3.
        numPOP3delayLettura.Value = rtucfgGP.send_mode \ 256

        numStazSendFileDelay.Value = rtucfgGP.file_send_delay
        ' The delay checkbox is not stored; any positive delay ticks it, and zero leaves it
        ' unticked.
        If numStazSendFileDelay.Value > 0 Then
            chkStazSendFileDelay.Checked = True
        Else
            chkStazSendFileDelay.Checked = False
        End If

        numStazioneSogliaBatteriaScarica.Value = rtucfgGP.sogliaBat

        If rtucfgGP.tipoBat = True Then
            'IT_Selector e' attiva alta, batteria al piombo
            cmbStazioneTipoBatteria.SelectedIndex = 1
        Else
            'IT_Selector e' attiva bassa, batteria alcalina
            cmbStazioneTipoBatteria.SelectedIndex = 0
        End If

        ' Mirrors the setters at the end of copyToStaz, using the same state indexes 0 to 3 for
        ' the four state sub-controls.
        StazioneEventiLabel.getLabel(rtucfgGP)
        StazioneEventiAbilitazione1.getAbilitazioni(rtucfgGP)
        StazioneEventiStato1.getStato(rtucfgGP, 0)
        StazioneEventiStato2.getStato(rtucfgGP, 1)
        StazioneEventiStato3.getStato(rtucfgGP, 2)
        StazioneEventiStato4.getStato(rtucfgGP, 3)
    End Sub

    Private Sub btnEsci_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEsci.Click
        ' Asks for confirmation in request mode; only a True answer exits, and any other answer
        ' leaves everything unchanged.
        If frmDatastore.mostraMsg(My.Resources.UscireProgetto, frmVisualizzaMessaggio.ModoRichiesta) = True Then
            'uscita richiesta
            RaiseEvent Uscita()
            setInizio()
        Else
            'uscita annullata
            Exit Sub
        End If
    End Sub

    Private Sub btnNuovoPrj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuovoPrj.Click
        ' prj is emptied before loading, so it stays empty if the load of the default project
        ' fails.
        prj.svuota()

        ' The default project is read from the application folder and serves as the template for
        ' the new project.
        If prj.load(IO.Path.Combine(Application.StartupPath, nomeProgettoDefault)) Then
            ' After a successful load the working folder moves to My Documents and the file name
            ' to a new-project name with the .prjds extension, so the filename no longer points at
            ' the default template file.
            prj.workingdir = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
            prj.filename = IO.Path.Combine(prj.workingdir, My.Resources.CFG_nuovoProgetto & ".prjds")
            ' copyFromPrj fills the controls from the loaded project; changePrj is then cleared so
            ' the freshly created project counts as unmodified.
            copyFromPrj()
            changePrj = False
            setStato(statoProgetto.continua)
        Else
            frmDatastore.mostraMsg(My.Resources.CFG_erroreCaricaProgettoDefault, frmVisualizzaMessaggio.ModoErrore)
        End If
    End Sub

End Class
