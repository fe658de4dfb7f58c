' Runs the general-purpose station test readout, three station maintenance commands (reset,
' configuration reset, disabling the periodic download), the save button, and many small handlers
' that keep related fields in step. The three maintenance buttons share one path: copyToPrj
' flushes the form into prj, the selected station is reloaded from its file and copied back into
' the form, mOperazioniProgetto is pointed at that station, and then a connect, command,
' disconnect sequence reports its outcome through frmDatastore.mostraMsg. The FTP fields and the
' composed ftpput address are kept consistent in both directions. Operator combos fill modem
' fields from the INI datastore at mFrmMain.inifile.
Imports System.IO
Partial Public Class ucProgetto
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The values are fixed integers: stato holds them, and each indexes tabs and the page tables.
    ''' </summary>
    Private Enum StatiUI As Integer
        PaginaProgetto = 0
        PaginaWorkDir = 1
        PaginaSuonoSMS = 2
        PaginaDB = 3
        PaginaModem = 4
        PaginaLocale = 5
        PaginaStazioni = 6
        PaginaStazioneDataOra = 7
        PaginaStazioneInvia = 8
        PaginaStazioneLeggi = 9
        PaginaStazioneGenerale = 10
        PaginaStazioneDownload = 11
        PaginaStazioneAIN1 = 12
        PaginaStazioneAIN2 = 13
        PaginaStazioneINPDIG = 14
        PaginaStazioneOUTDIG = 15
        PaginaStazioneTOT1 = 16
        PaginaStazioneParametriGenerici = 17
        PaginaStazioneModemGSM = 18
        PaginaStazioneInvioSMS = 19
        PaginaStazioneModbus = 20
        PaginaStazioneAnalogicaAvanzate = 21
        PaginaStazioneDigitaliAvanzate = 22
        PaginaStazioneTOT2 = 23
        PaginaStazioneTOT3 = 24
        PaginaStazioneTOT4 = 25
        PaginaStazioneTimer = 26
        PaginaStazioneEventiLabel = 27
        PaginaStazioneEventiFSM = 28
        PaginaStazioneEventiStato1 = 29
        PaginaStazioneEventiStato2 = 30
        PaginaStazioneEventiStato3 = 31
        PaginaStazioneEventiStato4 = 32
        PaginaStazioneTestGP = 33
        PaginaStazioneTest = 34
        PaginaStazioneModemGPRS = 35
        PaginaStazioneModemSMTP = 36
        PaginaStazioneModemFTP = 37
        PaginaStazioneModemPOP3 = 38
        ''' <summary>
        ''' Highest value; the members run without gaps from 0 to 39, so anything indexed by stato
        ''' needs 40 slots.
        ''' </summary>
        PaginaPOP3ds = 39
    End Enum

    ''' <summary>
    ''' Both event signatures take no arguments; btnSalva_Click raises Uscita on each of its exit
    ''' paths.
    ''' </summary>
    Public Delegate Sub SuonaEventHandler()
    Public Delegate Sub UscitaEventHandler()
    Private Delegate Sub funzionePagina()


#Region "gestione GP"

    ''' <summary>
    ''' Returns False, without any message, when the read fails or anything throws (including the
    ''' scaling calls or a Nothing station), so callers only see a Boolean and the display keeps its
    ''' previous values.
    ''' </summary>
    Private Function testGP() As Boolean
        Try
            Dim st As New clsRTUtestGP
            If mOperazioniProgetto.letturaTestGP(st) Then
                Dim s As clsRTUds
                s = mOperazioniProgetto.getStazione

                ' Raw readings are overwritten in place with scaled values from the current
                ' station's configuration, so copyToTestGP must only run after all six
                ' conversions; the analog inputs and all four totals each use their own scaling
                ' function.
                st.ain1 = s.cfg.scaling1(st.ain1)
                st.ain2 = s.cfg.scaling2(st.ain2)
                st.tot1 = s.cfg.scalingTOT1(st.tot1)
                st.tot2 = s.cfg.scalingTOT2(st.tot2)
                st.tot3 = s.cfg.scalingTOT3(st.tot3)
                st.tot4 = s.cfg.scalingTOT4(st.tot4)

                copyToTestGP(st)
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Return False
        End Try
    End Function

#End Region


    ''' <summary>
    ''' Only reads c, despite ByRef. Analog inputs get two decimals, totals three, battery voltage
    ''' and temperature one, with the current culture's decimal separator; for example ain1 =
    ''' 3.14159 shows as "3.14" and tot1 = 12.5 as "12.500".
    ''' </summary>
    Private Sub copyToTestGP(ByRef c As clsRTUtestGP)
        txtStazioneTestGPain1.Text = String.Format("{0:f2}", c.ain1)
        txtStazioneTestGPain2.Text = String.Format("{0:f2}", c.ain2)
        indStazioneTestGPain1SogliaMax.setOnOff(c.ain1sogliaMax)
        indStazioneTestGPain1SogliaMin.setOnOff(c.ain1sogliaMin)
        indStazioneTestGPain2SogliaMax.setOnOff(c.ain2sogliaMax)
        indStazioneTestGPain2SogliaMin.setOnOff(c.ain2sogliaMin)

        'tab pagina test stazione
        txtStazioneTestGPtot1.Text = String.Format("{0:f3}", c.tot1)
        txtStazioneTestGPtot2.Text = String.Format("{0:f3}", c.tot2)
        txtStazioneTestGPtot3.Text = String.Format("{0:f3}", c.tot3)
        txtStazioneTestGPtot4.Text = String.Format("{0:f3}", c.tot4)
        indStazioneTestGPtot1Soglia1.setOnOff(c.tot1soglia1)
        indStazioneTestGPtot2Soglia1.setOnOff(c.tot2soglia1)
        indStazioneTestGPtot3Soglia1.setOnOff(c.tot3soglia1)
        indStazioneTestGPtot4Soglia1.setOnOff(c.tot4soglia1)
        indStazioneTestGPtot1Soglia2.setOnOff(c.tot1soglia2)
        indStazioneTestGPtot2Soglia2.setOnOff(c.tot2soglia2)
        indStazioneTestGPtot3Soglia2.setOnOff(c.tot3soglia2)
        indStazioneTestGPtot4Soglia2.setOnOff(c.tot4soglia2)
        indStazioneTestGPinp1.setDigitalOnOff(c.input1)
        indStazioneTestGPinp2.setDigitalOnOff(c.input2)
        indStazioneTestGPinp3.setDigitalOnOff(c.input3)
        indStazioneTestGPinp4.setDigitalOnOff(c.input4)
        indStazioneTestGPout1.setDigitalOnOff(c.output1)
        indStazioneTestGPout2.setDigitalOnOff(c.output2)

        txtStazioneTestGPgiorniFunz.Text = String.Format("{0}", c.giorniFunzionamento)

        ' Four lowercase hex digits with leading zeros, so a value of 255 shows as "00ff".
        txtStazioneTestGPcodFornitore.Text = String.Format("{0:x4}", c.codFornitore)
        ' Version and build are joined with a dot, so versioneFw 2 and buildFw 15 give "2.15".
        txtStazioneTestGPversFirmware.Text = String.Format("{0}.{1}", c.versioneFw, c.buildFw)
        txtStazioneTestGPtensBatteria.Text = String.Format("{0:f1}", c.vbat)
        txtStazioneTestGPtemp.Text = String.Format("{0:f1}", c.temp)
        txtStazioneTestGPstatoRTU.Text = c.getStatoString

        ' Signal quality minimum, average and maximum are shown as plain integers, without
        ' formatting.
        txtStazioneTestCSQmin.Text = String.Format("{0}", c.csqMin)
        txtStazioneTestCSQmed.Text = String.Format("{0}", c.csqMed)
        txtStazioneTestCSQmax.Text = String.Format("{0}", c.csqMax)
    End Sub

    ''' <summary>
    ''' The page changes only for GeneralPurpose stations; testLocRem is set for every type, True
    ''' from the remote button and False from the local one.
    ''' </summary>
    Private Sub testStazione(ByVal b As Boolean)
        Dim s As clsRTUds = mOperazioniProgetto.getStazione
        If s.tipo = clsRTUds.TipoStazione.GeneralPurpose Then
            setStato(StatiUI.PaginaStazioneTestGP)  ' test gp
        End If

        testLocRem = b
    End Sub


    Private Sub btnStazioneTestLocale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStazioneTestLocale.Click
        testStazione(False)
    End Sub

    Private Sub btnStazioneTestRemoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStazioneTestRemoto.Click
        testStazione(True)
    End Sub

    Private Sub txtStazioneCodRTU_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtStazioneCodLoc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Enables the service-centre prefix, number and operator combo only while checked; unchecking
    ''' keeps their current values.
    ''' </summary>
    Private Sub chkStazioneModemCentroServizi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStazioneModemCentroServizi.CheckedChanged
        Dim b As Boolean
        b = chkStazioneModemCentroServizi.Checked
        txtStazioneModemCentroServiziPrefisso.Enabled = b
        txtStazioneModemCentroServiziNumTel.Enabled = b
        cmbOperatoreTelefonico.Enabled = b

    End Sub

    Private Sub cmbOperatoreTelefonico_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOperatoreTelefonico.SelectedIndexChanged
        ' Index 0 is skipped, so choosing it leaves the prefix and number untouched.
        If cmbOperatoreTelefonico.SelectedIndex <> 0 Then
            getOperatoreStazione(cmbOperatoreTelefonico.SelectedItem)
            'operatore selezionato
        End If
    End Sub

    ''' <summary>
    ''' A new datastore is built on each call. Passing the two Text properties as arguments lets VB
    ''' write them back after the call if the parameters are ByRef, which is how the fields receive
    ''' the operator's values.
    ''' </summary>
    Private Sub getOperatoreStazione(ByVal op As String)
        Dim db As clsINI_Datastore = New clsINI_Datastore(mFrmMain.inifile)
        db.getOperatore(op, txtStazioneModemCentroServiziPrefisso.Text, txtStazioneModemCentroServiziNumTel.Text)

    End Sub

    Private Sub chkStazioneModemPIN_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStazioneModemPIN.CheckedChanged
        txtStazioneModemPIN.Enabled = chkStazioneModemPIN.Checked

    End Sub


    ''' <summary>
    ''' TOT1's unit is mirrored to its full-scale interval label and both threshold labels; TOT3 and
    ''' TOT4 below mirror only to their threshold labels.
    ''' </summary>
    Private Sub txtStazioneTOT1unit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStazioneTOT1unit.TextChanged
        lblStazioneTOT1IntFSunit.Text = txtStazioneTOT1unit.Text
        lblStazioneTot1Soglia1.Text = txtStazioneTOT1unit.Text
        lblStazioneTot1Soglia2.Text = txtStazioneTOT1unit.Text
    End Sub

    Private Sub txtStazioneTOT3unit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStazioneTOT3unit.TextChanged
        lblStazioneTot3Soglia1.Text = txtStazioneTOT3unit.Text
        lblStazioneTot3Soglia2.Text = txtStazioneTOT3unit.Text
    End Sub


    ''' <summary>
    ''' Connects locally (False) with the date/time page's progress bar. The reset outcome is
    ''' reported either way, and disconnect runs only when the connection opened; a failed
    ''' connection shows its own error and skips disconnect.
    ''' </summary>
    Private Sub stazioneAzzeraLocale()
        If connettiStazione(False, pbStazioneModificaDataOra, 30) Then
            'disponibile controllo comunicazione
            If mOperazioniProgetto.azzera() Then
                frmDatastore.mostraMsg(My.Resources.Resources.CFG_okAzzera, frmVisualizzaMessaggio.ModoMessaggio)
            Else
                frmDatastore.mostraMsg(My.Resources.Resources.CFG_erroreComunicazione, frmVisualizzaMessaggio.ModoErrore)
            End If

            disconnettiStazione(False, pbStazioneModificaDataOra, 100)
        Else
            frmDatastore.mostraMsg(My.Resources.Resources.CFG_erroreConnessione, frmVisualizzaMessaggio.ModoErrore)
        End If
    End Sub


    Private Sub btnStazioneAzzera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStazioneAzzera.Click
        ' copyToPrj must run first so edits in the form reach prj before the station is reloaded
        ' from disk. SelectedIndices(0) throws if no station row is selected; mappaListaStazioni
        ' turns the list row into the project's station index.
        copyToPrj()
        Dim t As New clsRTUds
        ' The load result is not checked, so copyFromStaz runs on t either way.
        If (t.load(prj.stazioniPath(mappaListaStazioni(lvStazioni.SelectedIndices(0))))) Then
            'tutto ok
        End If
        copyFromStaz(t)
        mOperazioniProgetto.setStazione(mappaListaStazioni(lvStazioni.SelectedIndices(0)))

        stazioneAzzeraLocale()

    End Sub

    Private Sub chkStazioneGPFile0Attiva_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStazioneGPFile0Attiva.CheckedChanged
        abilitaDwnFile0(chkStazioneGPFile0Attiva.Checked)
    End Sub

    Private Sub chkStazioneGPFile1Attiva_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStazioneGPFile1Attiva.CheckedChanged
        abilitaDwnFile1(chkStazioneGPFile1Attiva.Checked)
    End Sub

    Private Sub btnStazioneFile0Completo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStazioneFile0Completo.Click
        ' Sets the widest range this button offers for file 0 (0 to 65535); the NumericUpDown
        ' maximum must allow 65535 or setting Value throws.
        numStazioneGPFile0RecStart.Value = 0
        numStazioneGPFile0RecStop.Value = 65535
    End Sub

    Private Sub btnStazioneFile1Completo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStazioneFile1Completo.Click
        ' File 1's full range stops at 32767, half of file 0's.
        numStazioneGPFile1RecStart.Value = 0
        numStazioneGPFile1RecStop.Value = 32767
    End Sub

    ''' <summary>
    ''' Start, stop and the full-range button are enabled together, following the file's active
    ''' checkbox.
    ''' </summary>
    Private Sub abilitaDwnFile0(ByVal b As Boolean)
        numStazioneGPFile0RecStart.Enabled = b
        numStazioneGPFile0RecStop.Enabled = b
        btnStazioneFile0Completo.Enabled = b
    End Sub

    Private Sub abilitaDwnFile1(ByVal b As Boolean)
        numStazioneGPFile1RecStart.Enabled = b
        numStazioneGPFile1RecStop.Enabled = b
        btnStazioneFile1Completo.Enabled = b
    End Sub

    Private Sub txtStazioneTOT2unit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStazioneTOT2unit.TextChanged
        lblStazioneTOT3IntFSunit.Text = txtStazioneTOT2unit.Text
        lblStazioneTot2Soglia1.Text = txtStazioneTOT2unit.Text
        lblStazioneTot2Soglia2.Text = txtStazioneTOT2unit.Text
    End Sub

    Private Sub txtStazioneTOT4unit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStazioneTOT4unit.TextChanged
        lblStazioneTot4Soglia1.Text = txtStazioneTOT4unit.Text
        lblStazioneTot4Soglia2.Text = txtStazioneTOT4unit.Text
    End Sub

    ''' <summary>
    ''' Unchecking also zeroes the value, so a disabled hysteresis time is always stored as 0.
    ''' </summary>
    Private Sub chkStazioneCIAtempoIsteresi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStazioneCIAtempoIsteresi.CheckedChanged
        If chkStazioneCIAtempoIsteresi.Checked Then
            numStazioneCIAtempoIsteresi.Enabled = True
        Else
            numStazioneCIAtempoIsteresi.Enabled = False
            numStazioneCIAtempoIsteresi.Value = 0
        End If

    End Sub

    Private Sub chkStazSendFileDelay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStazSendFileDelay.CheckedChanged
        ' Only unchecking acts (zeroing the delay); checking leaves the value as it is and the
        ' control is never disabled here.
        If Not chkStazSendFileDelay.Checked Then
            numStazSendFileDelay.Value = 0
        Else
        End If
    End Sub

    ''' <summary>
    ''' Normalises the code on leaving the box: the text is parsed as a 16-bit hex number and
    ''' rewritten as four lowercase digits, so "A" becomes "000a" and "1F3" becomes "01f3". Empty
    ''' text, non-hex characters or values above FFFF (e.g. "10000") throw and the box falls back to
    ''' "0001".
    ''' </summary>
    Private Sub txtStazioneCodRTU_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStazioneCodRTU.Leave
        Dim s As String
        s = txtStazioneCodRTU.Text

        Try
            Dim i As Integer
            i = Convert.ToUInt16(s, 16)
            txtStazioneCodRTU.Text = String.Format("{0:x4}", i)

        Catch ex As Exception
            txtStazioneCodRTU.Text = "0001"

        End Try

    End Sub

    ''' <summary>
    ''' Same normalisation and fallback as the RTU code.
    ''' </summary>
    Private Sub txtStazioneCodLoc_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStazioneCodLoc.Leave
        Dim s As String
        s = txtStazioneCodLoc.Text

        Try
            Dim i As Integer
            i = Convert.ToUInt16(s, 16)
            txtStazioneCodLoc.Text = String.Format("{0:x4}", i)

        Catch ex As Exception
            txtStazioneCodLoc.Text = "0001"

        End Try


    End Sub

    Private Sub aggiornaPercorsoFTP()
        If txtFTP_path.Text.StartsWith("/") = False Then
            txtFTP_path.Text = "/" & txtFTP_path.Text
        End If
        txtFTP_address.Text = "ftpput://" & txtFTP_user.Text & ":" & _
        txtFTP_psw.Text & "@" & txtFTP_server.Text & ":" & txtFTP_tcpPort.Text & txtFTP_path.Text

    End Sub

    Private Sub estraiDatiPercorsoFTP()
        Dim r As String, p As Integer
        r = txtFTP_address.Text.Substring(9)
        p = r.IndexOf(":")
        ' Each assignment fires TextChanged and recomposes txtFTP_address from partly updated
        ' fields; parsing is unaffected because it works on the local copy r, and the last
        ' assignment leaves the address fully rebuilt.
        txtFTP_user.Text = r.Substring(0, p)

        r = r.Substring(p + 1)
        p = r.IndexOf("@")
        txtFTP_psw.Text = r.Substring(0, p)

        r = r.Substring(p + 1)
        p = r.IndexOf(":")
        txtFTP_server.Text = r.Substring(0, p)

        r = r.Substring(p + 1)
        p = r.IndexOf("/")
        txtFTP_tcpPort.Text = r.Substring(0, p)

        txtFTP_path.Text = r.Substring(p)

    End Sub

    ''' <summary>
    ''' Any change to one of the five FTP parts recomposes the address immediately, so the address
    ''' box always mirrors the parts.
    ''' </summary>
    Private Sub txtFTP_server_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFTP_server.TextChanged
        aggiornaPercorsoFTP()
    End Sub

    Private Sub txtFTP_tcpPort_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFTP_tcpPort.TextChanged
        aggiornaPercorsoFTP()
    End Sub

    Private Sub txtFTP_user_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFTP_user.TextChanged
        aggiornaPercorsoFTP()
    End Sub

    Private Sub txtFTP_psw_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFTP_psw.TextChanged
        aggiornaPercorsoFTP()
    End Sub

    Private Sub txtFTP_path_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFTP_path.TextChanged
        aggiornaPercorsoFTP()
    End Sub

    ''' <summary>
    ''' Same connect, command, report, disconnect sequence as the reset, sending the periodic
    ''' download disable command.
    ''' </summary>
    Private Sub stazioneDisabilitaDownloadPeriodico()
        If connettiStazione(False, pbStazioneModificaDataOra, 30) Then

            'disponibile controllo comunicazione
            If mOperazioniProgetto.disabilitaDownloadPeriodico Then
                frmDatastore.mostraMsg(My.Resources.Resources.CFG_okDisabilitaDwnPeriodico, frmVisualizzaMessaggio.ModoMessaggio)
            Else
                frmDatastore.mostraMsg(My.Resources.Resources.CFG_erroreComunicazione, frmVisualizzaMessaggio.ModoErrore)
            End If

            disconnettiStazione(False, pbStazioneModificaDataOra, 100)

        Else
            frmDatastore.mostraMsg(My.Resources.Resources.CFG_erroreConnessione, frmVisualizzaMessaggio.ModoErrore)
        End If

    End Sub

    Private Sub btnStazioneDisattivaDownloadPeriodico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStazioneDisattivaDownloadPeriodico.Click

        ' Same preparation as the reset button: flush the form, reload and show the selected
        ' station, then select it for the command.
        copyToPrj()
        Dim t As New clsRTUds
        If (t.load(prj.stazioniPath(mappaListaStazioni(lvStazioni.SelectedIndices(0))))) Then
            'tutto ok
        End If
        copyFromStaz(t)
        mOperazioniProgetto.setStazione(mappaListaStazioni(lvStazioni.SelectedIndices(0)))

        stazioneDisabilitaDownloadPeriodico()

    End Sub


    Private Sub cmbOperatoreGPRS_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOperatoreGPRS.SelectedIndexChanged

        ' As with the telephone operator, index 0 leaves the fields untouched.
        If cmbOperatoreGPRS.SelectedIndex <> 0 Then
            getOperatoreGPRSStazione(cmbOperatoreGPRS.SelectedItem)
            'operatore selezionato
        End If

    End Sub

    Private Sub getOperatoreGPRSStazione(ByVal op As String)
        Dim db As clsINI_Datastore = New clsINI_Datastore(mFrmMain.inifile)
        ' Fills APN, both DNS servers and the SMTP server from the operator's INI entry.
        db.getOperatoreGPRS(op, txtGPRS_APN.Text, txtGPRS_dns1.Text, txtGPRS_dns2.Text, txtSMTP_server.Text)

    End Sub

    ''' <summary>
    ''' Rebuilds the list with the no-operator entry at 0 followed by the INI operators, then
    ''' selects the first operator whose stored APN equals apn, or 0 if none matches. With operators
    ''' {"A","B"} the items are none, A, B, and a match on B selects index 2, which is why the loop
    ''' runs from 1 to op.Length.
    ''' </summary>
    Private Sub getOperatoreGPRS(ByVal apn As String, ByRef cmb As ComboBox)
        Dim db As clsINI_Datastore = New clsINI_Datastore(mFrmMain.inifile)
        Dim op() As String = db.getOperatoriGPRS
        Dim i As Integer

        cmb.Items.Clear()
        cmb.Items.Add(My.Resources.Resources.CFG_nessunOperatore)
        cmb.Items.AddRange(op)
        For i = 1 To op.Length
            Dim s As String
            s = db.getOperatoreGPRS(cmb.Items(i))
            If s = apn Then
                ' Setting SelectedIndex fires SelectedIndexChanged; for cmbOperatoreGPRS a nonzero
                ' index then reloads DNS and SMTP server from the INI, overwriting what the page
                ' held.
                cmb.SelectedIndex = i
                Exit Sub
            End If

        Next
        cmb.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Preselects the operator whose APN matches the APN currently in the form.
    ''' </summary>
    Private Sub setPaginaStazioneModemGPRS()
        getOperatoreGPRS(txtGPRS_APN.Text, cmbOperatoreGPRS)

    End Sub

    Private Sub btnStazioneAddEmailDS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStazioneAddEmailDS.Click
        Try
            Dim s, d As String
            s = txtSMTP_to.Text
            d = txtPOP3emailAddr.Text
            If s.Contains(d) = False Then
                s = s & "," & d
                txtSMTP_to.Text = s
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub cmbStazioneTMR1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStazioneTMR1.SelectedIndexChanged
        setTimers()

    End Sub

    Private Sub cmbStazioneTMR2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStazioneTMR2.SelectedIndexChanged
        setTimers()
    End Sub

    ''' <summary>
    ''' Both pickers are recomputed whenever either combo changes.
    ''' </summary>
    Private Sub setTimers()
        setTimer(cmbStazioneTMR1, timeStazioneTMR1)
        setTimer(cmbStazioneTMR2, timeStazioneTMR2)
    End Sub

    ''' <summary>
    ''' Rewrites the picker on the fixed date 2000-01-01. Cases 1 to 4 keep the hour and set the
    ''' minute to 1, 2, 4 or 8; cases 5 to 8 keep the minute and set the hour to 1, 2, 4 or 8. From
    ''' 14:30, case 3 gives 14:04 and case 6 gives 02:30; index 0 or any other value leaves the
    ''' picker unchanged.
    ''' </summary>
    Private Sub setTimer(ByVal cmb As ComboBox, ByVal t As DateTimePicker)
        Select Case cmb.SelectedIndex
            Case 1  ' ogni ora
                t.Value = New Date(2000, 1, 1, t.Value.Hour, 1, 0)
            Case 2  ' ogni 2 ore
                t.Value = New Date(2000, 1, 1, t.Value.Hour, 2, 0)
            Case 3  ' ogni 4 ore
                t.Value = New Date(2000, 1, 1, t.Value.Hour, 4, 0)
            Case 4  ' ogni 8 ore
                t.Value = New Date(2000, 1, 1, t.Value.Hour, 8, 0)
            Case 5  ' ogni giorno
                t.Value = New Date(2000, 1, 1, 1, t.Value.Minute, 0)
            Case 6  ' ogni 2 giorni
                t.Value = New Date(2000, 1, 1, 2, t.Value.Minute, 0)
            Case 7  ' ogni 4 giorni
                t.Value = New Date(2000, 1, 1, 4, t.Value.Minute, 0)
            Case 8  ' ogni 8 giorni
                t.Value = New Date(2000, 1, 1, 8, t.Value.Minute, 0)
        End Select
    End Sub


    Private Sub txtStazioneTestCSQmed_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStazioneTestCSQmed.TextChanged

    End Sub

    Private Sub cmbStazioneTipoBatteria_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStazioneTipoBatteria.SelectedIndexChanged

    End Sub

    Private Sub cmbStazioneBatteria_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStazioneBatteria.SelectedIndexChanged
        setBatteria()
    End Sub

    ''' <summary>
    ''' Index 0 shows the advanced group for manual settings. Every other index hides it and presets
    ''' type and discharge threshold: 1 gives type 1 at 7.8, 2 gives type 1 at 11.4, 3 gives type 0
    ''' at 10.5, and anything else, -1 included, gives type 0 at 10.6. The numeric control's range
    ''' must include these values or setting Value throws.
    ''' </summary>
    Private Sub setBatteria()
        If cmbStazioneBatteria.SelectedIndex = 0 Then
            gbStazioneBatteriaAdv.Visible = True
        Else
            gbStazioneBatteriaAdv.Visible = False
            If cmbStazioneBatteria.SelectedIndex = 1 Then
                cmbStazioneTipoBatteria.SelectedIndex = 1
                numStazioneSogliaBatteriaScarica.Value = 7.8D
            ElseIf cmbStazioneBatteria.SelectedIndex = 2 Then
                cmbStazioneTipoBatteria.SelectedIndex = 1
                numStazioneSogliaBatteriaScarica.Value = 11.4D
            ElseIf cmbStazioneBatteria.SelectedIndex = 3 Then
                cmbStazioneTipoBatteria.SelectedIndex = 0
                numStazioneSogliaBatteriaScarica.Value = 10.5D
            Else
                cmbStazioneTipoBatteria.SelectedIndex = 0
                numStazioneSogliaBatteriaScarica.Value = 10.6D
            End If
        End If
    End Sub

    ''' <summary>
    ''' When inProgetto() and stato is PaginaProgetto, the control exits without saving. When saving fails,
    ''' nothing changes and the user stays on the current page.
    ''' </summary>
    Private Sub btnSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalva.Click
        ' changePrj is forced True, so the check below always passes.
        changePrj = True
        If changePrj Then
            ' And evaluates both sides, so inProgetto() is called even when the page is not
            ' PaginaProgetto.
            If inProgetto() And stato = StatiUI.PaginaProgetto Then
                ' chiudi configurazione
                RaiseEvent Uscita()
                setInizio()
            Else

                ' When saving returns False nothing else happens and the current page stays.
                If salvareProgettoStazione() Then
                    ' Only this path stops the two serial timers before raising Uscita; the first
                    ' branch above exits without stopping them.
                    If inProgetto() Then
                        ' chiudere progetto
                        tmrModemSeriali.Stop()
                        tmrLocaleSeriali.Stop()
                        RaiseEvent Uscita()
                        setInizio()
                    Else
                        'progetto già chiuso
                        setStato(StatiUI.PaginaStazioni)
                    End If
                End If

            End If

        End If
    End Sub

    Private Sub Label279_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label279.Click

    End Sub

    Private Sub btnStazioneAzzeraCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStazioneAzzeraCfg.Click

        ' Same preparation as the other station commands before the local configuration reset.
        copyToPrj()
        Dim t As New clsRTUds
        If (t.load(prj.stazioniPath(mappaListaStazioni(lvStazioni.SelectedIndices(0))))) Then
            'tutto ok
        End If
        copyFromStaz(t)
        mOperazioniProgetto.setStazione(mappaListaStazioni(lvStazioni.SelectedIndices(0)))

        stazioneAzzeraCfgLocale()

    End Sub

    ''' <summary>
    ''' Same connect, command, report, disconnect sequence as the reset, sending the configuration
    ''' reset command.
    ''' </summary>
    Private Sub stazioneAzzeraCfgLocale()
        If connettiStazione(False, pbStazioneModificaDataOra, 30) Then
            'disponibile controllo comunicazione
            If mOperazioniProgetto.azzeraCfg() Then
                frmDatastore.mostraMsg(My.Resources.Resources.CFG_okAzzeraCfg, frmVisualizzaMessaggio.ModoMessaggio)
            Else
                frmDatastore.mostraMsg(My.Resources.Resources.CFG_erroreComunicazione, frmVisualizzaMessaggio.ModoErrore)
            End If

            disconnettiStazione(False, pbStazioneModificaDataOra, 100)
        Else
            frmDatastore.mostraMsg(My.Resources.Resources.CFG_erroreConnessione, frmVisualizzaMessaggio.ModoErrore)
        End If
    End Sub

    Private Sub chkFTPinvio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFTPinvio.CheckedChanged
        If Not chkFTPinvio.Checked Then
            txtFTP_server.Text = "127.0.0.1"
            txtFTP_tcpPort.Text = "21"
            txtFTP_user.Text = "user"
            txtFTP_psw.Text = "psw"
            txtFTP_path.Text = "/file"
            aggiornaPercorsoFTP()
        End If
    End Sub

    Private Sub chkStazionePop3Enable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStazionePop3Enable.CheckedChanged
        ' Unchecking resets the POP3 fields to placeholder values; no composed address is kept for
        ' POP3, so nothing else is rebuilt.
        If Not chkStazionePop3Enable.Checked Then
            txtPOP3_server.Text = "127.0.0.1"
            txtPOP3_tcpPort.Text = "110"
            txtPOP3_user.Text = "user"
            txtPOP3_psw.Text = "psw"
        End If

    End Sub

End Class
