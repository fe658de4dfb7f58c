' Saves either the whole project or a single station to disk, and drives the station pages that
' send or read configuration, set or read the station clock, and run a repeating connection test.
' When the working folder in the UI differs from prj.workingdir, the dependency database and the
' station files are moved to the new folder before anything is saved. Each station operation
' follows the same order: disable the page and navigation buttons, connect locally or remotely
' through mOperazioniProgetto, do the work while advancing a progress bar, disconnect, then
' re-enable. The station buttons copy the UI into prj, load the selected station, hand its index
' to mOperazioniProgetto and then switch page with setStato.
Imports System.IO

Partial Public Class ucProgetto
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Returns True only when every save step succeeds; any failure shows a message and returns
    ''' False. inProgetto selects between saving only the project and saving the edited station plus
    ''' the project. Files moved to a new folder stay there even if a later step fails.
    ''' </summary>
    Private Function salvareProgettoStazione() As Boolean
        If Me.inProgetto Then
            ' salvo il progetto
            If prj.workingdir <> txtWorkingDir.Text Then
                ' sposto il dependency database
                If prj.namedb.Length > 0 Then
                    Dim fn As String
                    ' Only the file name survives: namedb "C:\old\dep.db" with txtWorkingDir
                    ' "D:\new" gives "D:\new\dep.db".
                    fn = Path.Combine(txtWorkingDir.Text, System.IO.Path.GetFileName(prj.namedb))
                    Try
                        ' If the move throws, the database field keeps its old path.
                        File.Move(prj.namedb, fn)
                        ' The new path is written to txtDB rather than straight into prj.namedb.
                        Me.txtDB.Text = fn
                    Catch ex As Exception

                    End Try
                End If
                ' sposto le RTU
                Dim i As Integer
                Dim fs As String
                ' An empty stazioniPath makes this loop run zero times (0 To -1). Each file is
                ' moved on its own, so one failed move does not stop the rest.
                For i = 0 To prj.stazioniPath.Length - 1
                    fs = Path.Combine(txtWorkingDir.Text, System.IO.Path.GetFileName(prj.stazioniPath(i)))
                    Try
                        File.Move(prj.stazioniPath(i), fs)
                        ' The stored path is switched to the new folder only when the move above
                        ' succeeds.
                        prj.stazioniPath(i) = fs
                    Catch ex As Exception

                    End Try
                Next

            End If
            ' leggo i valori dall'interfaccia grafica
            Me.copyToPrj()
            ' salvo il progetto su nuovo file
            If Not prj.save(prj.filename, frmDatastore.cult) Then
                ' Any files already moved to the new folder stay there when the save fails.
                frmDatastore.mostraMsg(My.Resources.CFG_erroreSalvareProgetto, frmVisualizzaMessaggio.ModoErrore)
                Return False
            Else
                ' The old project file is removed only after the new one was written successfully.
                cancellaVecchioProgetto()
                ' changePrj is cleared only on success, so a failed save still counts as unsaved
                ' changes.
                changePrj = False
                Return True      'prj.save ha salvato anche tutti gli oggetti
            End If

        Else
            ' salvo la stazione
            If Not modificaStazione And prj.esisteStazione(Me.txtStazioneNome.Text) Then
                ' Reached only for a new station whose name is already in the project. VB's And
                ' does not short-circuit, so esisteStazione is called even while editing.
                frmDatastore.mostraMsg(My.Resources.CFG_nomeStazioneDuplicato, frmVisualizzaMessaggio.ModoErrore)
                Return False
            End If
            ' Same relocation as in the project branch, done before copyToPrj reads the UI.
            If prj.workingdir <> txtWorkingDir.Text Then
                ' sposto il dependency database
                If prj.namedb.Length > 0 Then
                    Dim fn As String
                    fn = Path.Combine(txtWorkingDir.Text, System.IO.Path.GetFileName(prj.namedb))
                    Try
                        File.Move(prj.namedb, fn)
                        Me.txtDB.Text = fn
                    Catch ex As Exception

                    End Try
                End If
                ' sposto le RTU
                Dim i As Integer
                Dim fs As String
                For i = 0 To prj.stazioniPath.Length - 1
                    fs = Path.Combine(txtWorkingDir.Text, System.IO.Path.GetFileName(prj.stazioniPath(i)))
                    Try
                        File.Move(prj.stazioniPath(i), fs)
                        prj.stazioniPath(i) = fs
                    Catch ex As Exception

                    End Try
                Next
            End If
            ' leggo i valori dall'interfaccia grafica
            Me.copyToPrj()
            ' leggo i valori per la stazione
            Dim stazfn As String
            ' Uses prj.workingdir as it stands after copyToPrj, e.g. workingdir "D:\new" and name
            ' "RTU1" give "D:\new\RTU1.urtu".
            stazfn = Path.Combine(prj.workingdir, txtStazioneNome.Text & ".urtu")
            Dim staz As New clsRTUds
            ' A new clsRTUds filled only from the UI is what gets saved, not a station loaded from
            ' disk.
            Me.copyToStaz(staz)
            ' la salvo in locale su file
            If Not staz.save(stazfn, frmDatastore.cult) Then
                frmDatastore.mostraMsg(My.Resources.CFG_erroreSalvareStazione, frmVisualizzaMessaggio.ModoErrore)
                Return False
            End If
            ' The station, its cfg and cfg.mCfg are all saved with the same stazfn, in this order.
            ' A failure here returns with the earlier parts already written.
            If Not staz.cfg.save(stazfn, frmDatastore.cult) Then
                frmDatastore.mostraMsg(My.Resources.CFG_erroreSalvareStazione, frmVisualizzaMessaggio.ModoErrore)
                Return False
            End If

            If Not staz.cfg.mCfg.save(stazfn, frmDatastore.cult) Then
                frmDatastore.mostraMsg(My.Resources.CFG_erroreSalvareStazione, frmVisualizzaMessaggio.ModoErrore)
                Return False
            End If

            ' se ho cambiato nome stazione, aggiorno il file
            If modificaStazione And txtStazioneNome.Text <> stazioneNomeEdit Then
                ' After a rename, the old entry and its file are dropped once the new file is saved.
                ' modificaStazione is then cleared so that the station is added below under its new path.
                prj.removeStazione(Me.stazioneNomeEdit)
                ' The comparison ignores case, so a rename that only changes letter case (for
                ' example "rtu1" to "RTU1") does not delete the file just written. Windows treats
                ' both names as the same file.
                If Not String.Equals(Path.Combine(prj.workingdir, Me.stazioneNomeEdit & ".urtu"), stazfn, StringComparison.OrdinalIgnoreCase) Then
                    Try
                        File.Delete(Path.Combine(prj.workingdir, Me.stazioneNomeEdit & ".urtu"))
                    Catch ex As Exception

                    End Try
                End If
                modificaStazione = False
            End If
            ' se è una nuova stazione, la aggiungo al progetto
            If Not modificaStazione Then prj.addStazionePath(stazfn)

            ' salvo il progetto
            If Not prj.save(prj.filename, frmDatastore.cult) Then
                ' Reached after the station file is already written and the project entries
                ' updated in memory, so only the .prjds file is out of date.
                frmDatastore.mostraMsg(My.Resources.CFG_erroreSalvareStazione, frmVisualizzaMessaggio.ModoErrore)
                Return False
            End If
            ' Runs only after the project save succeeded.
            cancellaVecchioProgetto()

            ' caricare l'intero progetto elimina la stazione corrente
            If Not prj.load(prj.filename) Then
                ' On a failed reload the station file and project file are already saved, but the
                ' method still reports failure.
                frmDatastore.mostraMsg(My.Resources.CFG_erroreSalvareStazione, frmVisualizzaMessaggio.ModoErrore)
                Return False
            End If

            ' Reached only after the station, the project and the reload all succeeded.
            changePrj = False
            Return True
        End If
    End Function

    ' cancello il vecchio .prjds, se il progetto è stato salvato con un altro nome
    Private Sub cancellaVecchioProgetto()
        ' The names are compared case-insensitively, so keeping the same name with different
        ' casing does not delete the file that was just saved. Delete errors are swallowed, so
        ' cleanup never makes a save report failure.
        If Not String.Equals(Me.progettoNomeEdit, prj.filename, StringComparison.OrdinalIgnoreCase) Then
            Try
                File.Delete(progettoNomeEdit)
            Catch ex As Exception

            End Try
        End If
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '   GESTIONE PAGINA NOME E SELEZIONE PROGETTO
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub txtNomeProgetto_TextChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles txtNomeProgetto.TextChanged
        ' Each keystroke rebuilds the full project path from the working folder and the typed
        ' name, e.g. "D:\new" and "Impianto" give "D:\new\Impianto.prjds".
        prj.filename = Path.Combine(txtWorkingDir.Text, Me.txtNomeProgetto.Text & ".prjds")
        setProgettoStazione()
    End Sub

    Private Sub setPaginaWorkDir()
        ' Reverse of txtNomeProgetto_TextChanged: shows only the bare name, without folder or
        ' .prjds extension.
        txtNomeProgetto.Text = System.IO.Path.GetFileNameWithoutExtension(prj.filename)
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''
    '   GESTIONE PAGINA NUMERI TELEFONICI OPERATORI
    ''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub cmbModemOperatori_SelectedIndexChanged(ByVal sender As System.Object, _
                                                      ByVal e As System.EventArgs) _
            Handles cmbModemOperatori.SelectedIndexChanged

        ' In lists built by getOperatore(prefisso, numTel, cmb), index 0 is the
        ' CFG_nessunOperatore entry, so choosing it leaves the prefix and service-centre fields as
        ' they are.
        If Me.cmbModemOperatori.SelectedIndex <> 0 Then
            getOperatore(Me.cmbModemOperatori.SelectedItem)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the operator list from the INI datastore and selects the operator whose prefix and
    ''' phone number both match, or index 0 if none does. Because the "none" entry is inserted
    ''' first, Operatori(k) sits at combo index k+1. That is why the loop runs 1 To Length: with 3
    ''' operators it checks combo indices 1, 2 and 3.
    ''' </summary>
    Private Sub getOperatore(ByVal prefisso As String, ByVal numTel As String, _
                              ByRef cmb As ComboBox)
        Dim db As New clsINI_Datastore(mFrmMain.inifile)
        Dim Operatori() As String
        Dim i As Integer
        Operatori = db.getOperatori
        cmb.Items.Clear()
        cmb.Items.Add(My.Resources.CFG_nessunOperatore)
        cmb.Items.AddRange(Operatori)
        For i = 1 To Operatori.Length
            If db.getOperatorePrefisso(cmb.Items(i)) = prefisso And _
                db.getOperatoreNumeroTelefono(cmb.Items(i)) = numTel Then
                cmb.SelectedIndex = i
                Exit Sub
            End If
        Next
        ' Also reached when the INI file lists no operators, which leaves only the "none" entry.
        cmb.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Passes the chosen operator name and the Text of the prefix and service-centre boxes to
    ''' db.getOperatore. A new datastore is opened on mFrmMain.inifile at each call.
    ''' </summary>
    Private Sub getOperatore(ByVal op As String)
        Dim db As New clsINI_Datastore(mFrmMain.inifile)
        db.getOperatore(op, Me.txtModemPrefissoCS.Text, Me.txtModemCentroServizi.Text)
    End Sub

    ' gestione check true false
    Private Sub attivaProgettoModemCS()
        ' The prefix, service-centre and operator controls are editable only while chkModemCS is
        ' checked. attivaProgettoModemPin does the same for the PIN box.
        Dim b As Boolean
        b = chkModemCS.Checked
        txtModemPrefissoCS.Enabled = b
        txtModemCentroServizi.Enabled = b
        cmbModemOperatori.Enabled = b
    End Sub

    Private Sub attivaProgettoModemPin()
        Dim b As Boolean
        b = chkModemPin.Checked
        txtModemPin.Enabled = b
    End Sub

    Private Sub chkModemCS_CheckedChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles chkModemCS.CheckedChanged
        attivaProgettoModemCS()
    End Sub

    Private Sub chkModemPin_CheckedChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles chkModemPin.CheckedChanged
        attivaProgettoModemPin()
    End Sub

    Private Sub btnStazioneLeggiDataOraPC_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles btnStazioneLeggiDataOraPC.Click
        ' Both pickers get the same instant; stazioneInviaDataOra later takes the date part from
        ' one and the time part from the other.
        Dim adesso As DateTime
        adesso = Now()
        Me.dataStazioneModifica.Value = adesso
        Me.oraStazioneModifica.Value = adesso
    End Sub

    ''' <summary>
    ''' Requires at least one selected row in lvStazioni, or SelectedIndices(0) throws.
    ''' mappaListaStazioni turns the list row into an index into prj.stazioniPath. Unlike
    ''' btnStazioneInvia_Click, the load result here does not stop the page switch.
    ''' </summary>
    Private Sub btnStazioneImpostaDataOra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStazioneImpostaDataOra.Click
        copyToPrj()
        Dim stazione As New clsRTUds
        If Not stazione.load(prj.stazioniPath(mappaListaStazioni(Me.lvStazioni.SelectedIndices(0)))) Then
        End If
        copyFromStaz(stazione)
        mOperazioniProgetto.setStazione(Me.mappaListaStazioni(Me.lvStazioni.SelectedIndices(0)))
        setStato(StatiUI.PaginaStazioneDataOra)
    End Sub

    Private Sub btnStazioneInvia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStazioneInvia.Click
        copyToPrj()
        Dim stazione As New clsRTUds
        ' If the load fails, the page does not change.
        If Not stazione.load(prj.stazioniPath(mappaListaStazioni(Me.lvStazioni.SelectedIndices(0)))) Then
            Exit Sub
        End If
        copyFromStaz(stazione)
        mOperazioniProgetto.setStazione(Me.mappaListaStazioni(Me.lvStazioni.SelectedIndices(0)))
        setStato(StatiUI.PaginaStazioneInvia)
    End Sub

    Private Sub btnStazioneLeggi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStazioneLeggi.Click
        copyToPrj()
        Dim stazione As New clsRTUds
        If Not stazione.load(prj.stazioniPath(mappaListaStazioni(Me.lvStazioni.SelectedIndices(0)))) Then
        End If
        copyFromStaz(stazione)
        mOperazioniProgetto.setStazione(Me.mappaListaStazioni(Me.lvStazioni.SelectedIndices(0)))
        setStato(StatiUI.PaginaStazioneLeggi)
    End Sub

    Private Sub btnStazioneTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStazioneTest.Click
        copyToPrj()
        Dim stazione As New clsRTUds
        If Not stazione.load(prj.stazioniPath(mappaListaStazioni(Me.lvStazioni.SelectedIndices(0)))) Then
        End If
        copyFromStaz(stazione)
        mOperazioniProgetto.setStazione(Me.mappaListaStazioni(Me.lvStazioni.SelectedIndices(0)))
        setStato(StatiUI.PaginaStazioneTest)
    End Sub

#Region "CONNESSIONE, DIS, MOFICHE DATA E ORA"
    ''' <summary>
    ''' b True connects remotely, False locally. The bar is reset and shown, then set to pbVal on
    ''' success or hidden on failure, which lets callers chain stages such as 0, then 30, then 60,
    ''' then 100.
    ''' </summary>
    Private Function connettiStazione(ByVal b As Boolean, ByRef pb As ProgressBar, ByVal pbVal As Integer) As Boolean
        pb.Value = 0
        pb.Visible = True
        If b Then
            If mOperazioniProgetto.connettiRemoto Then
                pb.Value = pbVal
                Return True
            Else
                pb.Visible = False
                Return False
            End If
        Else
            If mOperazioniProgetto.connettiLocale Then
                pb.Value = pbVal
                Return True
            Else
                pb.Visible = False
                Return False
            End If
        End If

    End Function

    ''' <summary>
    ''' Same progress handling as connettiStazione. The callers in this file ignore the result.
    ''' </summary>
    Private Function disconnettiStazione(ByVal b As Boolean, ByRef pb As ProgressBar, ByVal pbVal As Integer) As Boolean
        pb.Value = 0
        pb.Visible = True
        If b Then
            If mOperazioniProgetto.disconnettiRemoto Then
                pb.Value = pbVal
                Return True
            Else
                pb.Visible = False
                Return False
            End If
        Else
            If mOperazioniProgetto.disconnettiLocale Then
                pb.Value = pbVal
                Return True
            Else
                pb.Visible = False
                Return False
            End If
        End If

    End Function

    ''' <summary>
    ''' Calls must pair False then True. False stores the four navigation buttons' enabled state in
    ''' statoPulsantiUI (0 Avanti, 1 Indietro, 2 Home, 3 Esci) and disables them, and True restores
    ''' that state. Two False calls in a row would store all False, leaving the buttons disabled
    ''' after the restore.
    ''' </summary>
    Private Sub abilitaPulsantiUI(ByVal b As Boolean)
        If b Then
            Me.btnAvanti.Enabled = statoPulsantiUI(0)
            Me.btnIndietro.Enabled = statoPulsantiUI(1)
            Me.btnHome.Enabled = statoPulsantiUI(2)
            Me.btnEsci.Enabled = statoPulsantiUI(3)
        Else
            statoPulsantiUI(0) = Me.btnAvanti.Enabled
            statoPulsantiUI(1) = Me.btnIndietro.Enabled
            statoPulsantiUI(2) = Me.btnHome.Enabled
            statoPulsantiUI(3) = Me.btnEsci.Enabled
            Me.btnAvanti.Enabled = False
            Me.btnIndietro.Enabled = False
            Me.btnHome.Enabled = False
            Me.btnEsci.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Locks the clock page and the navigation buttons together, so the user cannot leave the page
    ''' during a station exchange.
    ''' </summary>
    Private Sub abilitaStazioneDataOra(ByVal b As Boolean)
        gbStazioneLocaleDataOra.Enabled = b
        gbStazioneRemotoDataOra.Enabled = b
        btnStazioneLeggiDataOraPC.Enabled = b
        dataStazioneModifica.Enabled = b
        oraStazioneModifica.Enabled = b
        abilitaPulsantiUI(b)
    End Sub

    ''' <summary>
    ''' The progress bar goes to 30 on connect, 60 after the send and 100 on disconnect. The sent
    ''' value takes year, month and day from the date picker and hour, minute and second from the
    ''' time picker, so milliseconds are dropped.
    ''' </summary>
    Private Sub stazioneInviaDataOra(ByVal locrem As Boolean)
        Dim giorno As DateTime
        abilitaStazioneDataOra(False)
        If connettiStazione(locrem, pbStazioneModificaDataOra, 30) Then
            giorno = New DateTime( _
             Me.dataStazioneModifica.Value.Year, _
             Me.dataStazioneModifica.Value.Month, _
             Me.dataStazioneModifica.Value.Day, _
             Me.oraStazioneModifica.Value.Hour, _
             Me.oraStazioneModifica.Value.Minute, _
             Me.oraStazioneModifica.Value.Second)
            ' A failed send still falls through to the disconnect.
            If Not mOperazioniProgetto.inviaDataOra(giorno) Then
                frmDatastore.mostraMsg(My.Resources.CFG_erroreComunicazione, frmVisualizzaMessaggio.ModoErrore)
            End If
            pbStazioneModificaDataOra.Value = 60
            disconnettiStazione(locrem, pbStazioneModificaDataOra, 100)
        Else
            frmDatastore.mostraMsg(My.Resources.CFG_erroreConnessione, frmVisualizzaMessaggio.ModoErrore)
        End If
        pbStazioneModificaDataOra.Visible = False
        abilitaStazioneDataOra(True)
    End Sub

    ''' <summary>
    ''' giorno starts at the PC time and the pickers are filled from it even when leggiDataOra
    ''' reports failure. The time picker gets a fixed placeholder date because only its time part is
    ''' used.
    ''' </summary>
    Private Sub stazioneLeggiDataOra(ByVal locrem As Boolean)
        Dim giorno As DateTime
        abilitaStazioneDataOra(False)
        If connettiStazione(locrem, pbStazioneModificaDataOra, 30) Then
            giorno = Now()
            If Not mOperazioniProgetto.leggiDataOra(giorno) Then
                frmDatastore.mostraMsg(My.Resources.CFG_erroreLetturaData, frmVisualizzaMessaggio.ModoErrore)
            End If
            Try
                ' DateTimePicker rejects values outside its MinDate/MaxDate range. The swallowed
                ' exception leaves the earlier picker values in place.
                Me.dataStazioneModifica.Value = New DateTime(giorno.Year, giorno.Month, giorno.Day)
                Me.oraStazioneModifica.Value = New DateTime(2000, 1, 1, giorno.Hour, giorno.Minute, giorno.Second)
            Catch ex As Exception

            End Try
            pbStazioneModificaDataOra.Value = 60
            disconnettiStazione(locrem, pbStazioneModificaDataOra, 100)
        Else
            frmDatastore.mostraMsg(My.Resources.CFG_erroreConnessione, frmVisualizzaMessaggio.ModoErrore)
        End If
        pbStazioneModificaDataOra.Visible = False
        abilitaStazioneDataOra(True)
    End Sub

    ''' <summary>
    ''' Sends the PC clock as read right after the connection succeeds, not the values in the
    ''' pickers.
    ''' </summary>
    Private Sub stazioneSyncPCDataOra(ByVal locrem As Boolean)
        Dim giorno As DateTime
        abilitaStazioneDataOra(False)
        If connettiStazione(locrem, pbStazioneModificaDataOra, 30) Then
            giorno = Now()
            If Not mOperazioniProgetto.inviaDataOra(giorno) Then
                frmDatastore.mostraMsg(My.Resources.CFG_erroreComunicazione, frmVisualizzaMessaggio.ModoErrore)
            End If
            pbStazioneModificaDataOra.Value = 60
            disconnettiStazione(locrem, pbStazioneModificaDataOra, 100)
        Else
            frmDatastore.mostraMsg(My.Resources.CFG_erroreConnessione, frmVisualizzaMessaggio.ModoErrore)
        End If
        pbStazioneModificaDataOra.Visible = False
        abilitaStazioneDataOra(True)
    End Sub

    ''' <summary>
    ''' In these six handlers, False means the local link and True means the remote one.
    ''' </summary>
    Private Sub btnStazioneInviaLocaleDataOra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStazioneInviaLocaleDataOra.Click
        Call stazioneInviaDataOra(False)
    End Sub

    Private Sub btnStazioneLeggiLocaleDataOra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStazioneLeggiLocaleDataOra.Click
        Call stazioneLeggiDataOra(False)
    End Sub

    Private Sub btnStazioneSyncLocaleDataOra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStazioneSyncLocaleDataOra.Click
        Call stazioneSyncPCDataOra(False)
    End Sub

    Private Sub btnStazioneInviaRemotoDataOra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStazioneInviaRemotoDataOra.Click
        Call stazioneInviaDataOra(True)
    End Sub

    Private Sub btnStazioneLeggiRemotoDataOra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStazioneLeggiRemotoDataOra.Click
        Call stazioneLeggiDataOra(True)
    End Sub

    Private Sub btnStazioneSyncRemotoDataOra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStazioneSyncRemotoDataOra.Click
        Call stazioneSyncPCDataOra(True)
    End Sub
#End Region

#Region "INVIO STAZIONE"
    Private Sub abilitaStazioneInvia(ByVal b As Boolean)
        gbStazioneInviaLocale.Enabled = b
        gbStazioneInviaRemoto.Enabled = b
        abilitaPulsantiUI(b)
    End Sub

    ''' <summary>
    ''' Connecting moves the bar to 10, the transfer reports between 10 and 90 through the bar
    ''' passed in, and disconnecting sets 100. compl chooses a complete or partial configuration
    ''' send.
    ''' </summary>
    Private Sub stazioneInviaCFG(ByVal locrem As Boolean, ByVal compl As Boolean)
        abilitaStazioneInvia(False)
        If connettiStazione(locrem, pbStazioneInvia, 10) Then
            Dim ok As Boolean
            If compl Then
                ok = mOperazioniProgetto.inviaCFGcompleta(pbStazioneInvia, 10, 90)
            Else
                ok = mOperazioniProgetto.inviaCFGparziale(pbStazioneInvia, 10, 90)
            End If

            If Not ok Then
                frmDatastore.mostraMsg(My.Resources.CFG_erroreComunicazione, frmVisualizzaMessaggio.ModoErrore)
            End If
            disconnettiStazione(locrem, pbStazioneInvia, 100)
        Else
            frmDatastore.mostraMsg(My.Resources.CFG_erroreConnessione, frmVisualizzaMessaggio.ModoErrore)
        End If

        pbStazioneInvia.Visible = False
        abilitaStazioneInvia(True)
    End Sub

    Private Sub btnStazioneInviaLocaleCFGcompleta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStazioneInviaLocaleCFGcompleta.Click
        stazioneInviaCFG(False, True)
    End Sub

    Private Sub btnStazioneInviaLocaleCFGparziale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStazioneInviaLocaleCFGparziale.Click
        stazioneInviaCFG(False, False)
    End Sub

    Private Sub btnStazioneInviaRemotoCFGcompleta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStazioneInviaRemotoCFGcompleta.Click
        stazioneInviaCFG(True, True)
    End Sub

    Private Sub btnStazioneInviaRemotoCFGparziale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStazioneInviaRemotoCFGparziale.Click
        stazioneInviaCFG(True, False)
    End Sub
#End Region

#Region "LETTURA STAZIONE"
    Private Sub abilitaStazioneLettura(ByVal b As Boolean)
        gbStazioneLocaleLettura.Enabled = b
        gbStazioneRemotoLettura.Enabled = b
        abilitaPulsantiUI(b)
    End Sub

    ''' <summary>
    ''' ok becomes True only when both the connection and the read succeed, and the UI is updated
    ''' only after the controls are re-enabled.
    ''' </summary>
    Private Sub stazioneLetturaCFG(ByVal locrem As Boolean, ByVal compl As Boolean)
        abilitaStazioneLettura(False)
        Dim ok As Boolean
        ok = connettiStazione(locrem, pbStazioneLettura, 10)
        If ok Then
            Dim ris As Boolean
            If compl Then
                ris = mOperazioniProgetto.letturaCFGcompleta(pbStazioneLettura, 10, 90)
            Else
                ris = mOperazioniProgetto.letturaCFGparziale(pbStazioneLettura, 10, 90)
            End If
            If Not ris Then
                frmDatastore.mostraMsg(My.Resources.CFG_erroreComunicazione, frmVisualizzaMessaggio.ModoErrore)
                ok = False
            End If
            disconnettiStazione(locrem, pbStazioneLettura, 100)
        Else
            frmDatastore.mostraMsg(My.Resources.CFG_erroreConnessione, frmVisualizzaMessaggio.ModoErrore)
        End If
        pbStazioneLettura.Visible = False
        abilitaStazioneLettura(True)

        If ok Then
            ' The station read from the device replaces the fields in the UI. Setting
            ' modificaStazione makes a later salvareProgettoStazione treat it as an edit: the
            ' duplicate-name check is skipped and no new path is added.
            copyFromStaz(mOperazioniProgetto.getStazione)
            changePrj = True
            modificaStazione = True
            setStato(StatiUI.PaginaStazioneGenerale)
        End If
    End Sub

    Private Sub btnStazioneLeggiLocaleCFGcompleta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStazioneLeggiLocaleCFGcompleta.Click
        stazioneLetturaCFG(False, True)
    End Sub

    Private Sub btnStazioneLeggiLocaleCFGparziale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStazioneLeggiLocaleCFGparziale.Click
        stazioneLetturaCFG(False, False)
    End Sub

    Private Sub btnStazioneLeggiRemotoCFGcompleta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStazioneLeggiRemotoCFGcompleta.Click
        stazioneLetturaCFG(True, True)
    End Sub

    Private Sub btnStazioneLeggiRemotoCFGparziale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStazioneLeggiRemotoCFGparziale.Click
        stazioneLetturaCFG(True, False)
    End Sub
#End Region

#Region "TEST STAZIONE"
    ''' <summary>
    ''' b True disables navigation, connects through testLocRem, starts the elapsed-time display and
    ''' runs the first test at once. If the connection fails it rolls back the timer, buttons and
    ''' page state. b False stops the timer, disconnects and shows the not-connected indicator.
    ''' abilitaPulsantiUI(Not b) keeps the required False/True pairing across start and stop.
    ''' </summary>
    Private Sub avviatoTest(ByVal b As Boolean)
        setPaginaTestGPavvia(b)
        abilitaPulsantiUI(Not b)
        If b Then
            If connettiStazione(testLocRem, pbStazioneTestGP, 100) Then
                pbStazioneTestGP.Visible = False
                testDateStart = Now()
                testTempoConnessione()
                ' Calling the tick handler directly runs the first testGP without waiting one
                ' timer interval. On success that handler starts the timer.
                tmrTest_Tick(Nothing, Nothing)
            Else
                tmrTest.Stop()
                abilitaPulsantiUI(True)
                setPaginaTestGPavvia(False)
                frmDatastore.mostraMsg(My.Resources.CFG_erroreConnessione, frmVisualizzaMessaggio.ModoErrore)
            End If
        Else
            tmrTest.Stop()
            disconnettiStazione(testLocRem, pbStazioneTestGP, 100)
            indStazioneTestGPconnessione.textOnOff = My.Resources.CFG_TEST_nonConnesso
            indStazioneTestGPconnessione.setOnOff(False)
            pbStazioneTestGP.Visible = False
        End If
    End Sub

    Private Sub btnStazioneTestGPavvia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStazioneTestGPavvia.Click
        avviatoTest(True)
    End Sub

    Private Sub btnStazioneTestGPferma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStazioneTestGPferma.Click
        avviatoTest(False)
    End Sub

    ''' <summary>
    ''' Elapsed time since testDateStart, zero-padded: 1 h 5 min 7 s shows as " 01:05:07".
    ''' TimeSpan.Hours drops whole days, so 25 hours shows as 01.
    ''' </summary>
    Private Sub testTempoConnessione()
        Dim test As TimeSpan
        test = Now() - Me.testDateStart
        Dim s As String
        s = My.Resources.CFG_TEST_Connesso & String.Format(" {0:d2}:{1:d2}:{2:d2}", test.Hours, test.Minutes, test.Seconds)
        indStazioneTestGPconnessione.textOnOff = s
        indStazioneTestGPconnessione.setOnOff(True)
    End Sub

    ''' <summary>
    ''' The timer stays stopped while testGP runs, so the next tick is timed from the end of the
    ''' previous test. It restarts only on success. On failure avviatoTest(False) stops the test and
    ''' disconnects before the error message is shown.
    ''' </summary>
    Private Sub tmrTest_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrTest.Tick
        Dim ris As Boolean
        tmrTest.Stop()
        testTempoConnessione()
        ris = testGP()
        If ris Then
            tmrTest.Start()
        Else
            avviatoTest(False)
            frmDatastore.mostraMsg(My.Resources.CFG_erroreComunicazione, frmVisualizzaMessaggio.ModoErrore)
        End If
    End Sub
#End Region

End Class
