''' <summary>
''' Drives the main window frmDatastore through its menus and pages as a user would, while
''' rispondendo answers every modal dialog they open. rispondendo polls Application.OpenForms from a
''' Windows Forms timer, whose Tick runs on the UI thread inside the dialog's modal loop, so the
''' action returns only after all of its dialogs are answered. The fields capture the culture,
''' mFrmMain, mLog and a temporary directory when the test object is built, and xUnit builds one for
''' each test. finisci, called from every test's Finally, disposes the windows and restores that
''' state, and the language test also restores the window's ini file bytes.
''' </summary>
Public Class MainWindowTests

    ' Runs azione while a timer answers the modal dialogs it opens: each frmVisualizzaMessaggio in turn gets
    ' OK when its entry in ok is True, else Annulla (OK where there is no Annulla); frmSelezioneLinguaggio gets
    ' lingua and OK. Returns the messages shown.
    Private Shared Function rispondendo(ByVal azione As Action, ByVal lingua As Integer, ByVal ParamArray ok() As Boolean) As List(Of String)
        ' Collects the label text of each message dialog in the order shown, and its Count also
        ' serves as the index into ok for the current message.
        Dim msgs As New List(Of String)
        ' A dialog already answered can still be open on the next tick, so this list keeps it from
        ' being answered twice.
        Dim risposti As New List(Of Form)
        ' A Windows Forms timer raises Tick through the message loop, so it keeps firing while
        ' ShowDialog inside azione blocks the test thread. It polls every 50 ms.
        Dim t As New System.Windows.Forms.Timer With {.Interval = 50}
        ' Each tick answers at most one form and then leaves the loop, so the scan stops before a
        ' click changes the set of open forms. Any dialog opened after that is found on a later
        ' tick.
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   ' Hidden forms, such as a hidden log window, are not waiting
                                   ' for input and are skipped.
                                   If Not f.Visible OrElse risposti.Contains(f) Then Continue For
                                   If TypeOf f Is frmSelezioneLinguaggio Then
                                       risposti.Add(f)
                                       ' lingua is an index into cmbL. The language test maps 0
                                       ' and 1 to "it" and "en".
                                       CType(f, frmSelezioneLinguaggio).cmbL.SelectedIndex = lingua
                                       CType(f, frmSelezioneLinguaggio).btnOK.PerformClick()
                                       Exit For
                                   ElseIf TypeOf f Is frmVisualizzaMessaggio Then
                                       Dim m As frmVisualizzaMessaggio = CType(f, frmVisualizzaMessaggio)
                                       risposti.Add(m)
                                       msgs.Add(m.lblMsg.Text)
                                       ' With ok = {True, False}, the first message (Count 1)
                                       ' reads ok(0) and gets OK, and the second gets Annulla. A
                                       ' third message has Count 3, which exceeds Length 2, so it
                                       ' gets Annulla, or OK when btnExit is hidden.
                                       If (msgs.Count <= ok.Length AndAlso ok(msgs.Count - 1)) OrElse Not m.btnExit.Visible Then m.btnOK.PerformClick() Else m.btnExit.PerformClick()
                                       Exit For
                                   ElseIf f.Modal Then
                                       ' Any other dialog is closed, so that nothing waits for an answer.
                                       risposti.Add(f)
                                       f.Close()
                                       Exit For
                                   End If
                               Next
                           End Sub
        ' Started before azione runs, so a dialog that azione opens synchronously is already being
        ' polled.
        t.Start()
        Try
            ' Runs on the test thread and blocks while any modal dialog it opened is still open.
            azione()
        Finally
            ' Disposing stops the timer, so it cannot answer dialogs from later code.
            t.Dispose()
        End Try
        Return msgs
    End Function

    ' finisci puts back the culture the main window sets and the globals it replaces, and removes dir.
    Private cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentUICulture
    Private culturaNumeri As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
    Private vecchioMain As frmDatastore = mFrmMain
    Private vecchioLog As frmVisualizzaLog = mLog
    ''' <summary>
    ''' A random name that only some tests create. finisci deletes it recursively if it exists.
    ''' </summary>
    Private dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    ''' <summary>
    ''' Disposes the windows first, then restores the globals. The log is disposed only when it is
    ''' no longer the instance captured at construction.
    ''' </summary>
    Private Sub finisci(ByVal ParamArray forms() As Form)
        For Each f As Form In forms
            If f IsNot Nothing AndAlso Not f.IsDisposed Then f.Dispose()
        Next
        If mLog IsNot vecchioLog Then mLog.Dispose()
        Threading.Thread.CurrentThread.CurrentUICulture = cultura
        Threading.Thread.CurrentThread.CurrentCulture = culturaNumeri
        mFrmMain = vecchioMain
        mLog = vecchioLog
        If Directory.Exists(dir) Then Directory.Delete(dir, True)
    End Sub

    <Fact>
    Public Sub MenuPrincipale_OgniPulsanteMostraLaSuaParte_EsciTornaAlMenu()
        ' The default instance, as the program starts it: the configurator asks through it.
        Dim f As frmDatastore = Global.MICRO_RTU_GP_CONFIGURATOR.My.MyProject.Forms.frmDatastore
        ' The Finally runs even when an assert fails, so the default instance and the globals do
        ' not leak into other tests.
        Try
            f.Show()
            ' Index 0 is the menu page. The two button arrays leave index 0 as Nothing so that
            ' index i matches the page in parti.
            Dim parti() As Control = {f.UcDSprincipale1, f.UcProgetto1, f.UcDSdownload1, f.UcReport1}
            Dim pulsanti() As Button = {Nothing, f.UcDSprincipale1.btnCfgRTU, f.UcDSprincipale1.btnDatastore, f.UcDSprincipale1.btnReport}
            ' On its start page the configurator leaves through Salva (the page table disables Esci there).
            Dim esci() As Button = {Nothing, f.UcProgetto1.btnSalva, f.UcDSdownload1.btnEsci, f.UcReport1.btnEsci}
            ' For each i, clicking the button must show page i alone, and leaving must bring the
            ' menu back before the next i.
            For i As Integer = 1 To 3
                Assert.True(f.UcDSprincipale1.Visible)
                pulsanti(i).PerformClick()
                For j As Integer = 0 To 3
                    ' Only j = i is expected visible. For example, i = 2 shows UcDSdownload1 and
                    ' hides the menu and the other two pages.
                    Assert.Equal(j = i, parti(j).Visible)
                Next
                ' OK is ready in case a confirmation appears, but Assert.Empty requires that
                ' leaving a page shows no message at all.
                Dim msgs As List(Of String) = rispondendo(AddressOf esci(i).PerformClick, 0, True)
                Assert.Empty(msgs)
            Next
            Assert.True(f.UcDSprincipale1.Visible)
        Finally
            finisci(f)
        End Try
    End Sub

    <Fact>
    Public Sub Logger_IlMenuMostraENascondeIlLog_ChiuderloToglieIlSegno()
        Dim f As frmDatastore = Global.MICRO_RTU_GP_CONFIGURATOR.My.MyProject.Forms.frmDatastore
        Try
            f.Show()
            ' The first click shows mLog and checks the item, the second hides it, and the third
            ' shows it again so that closing the log form itself can be checked.
            f.LoggerToolStripMenuItem.PerformClick()
            Assert.True(mLog.Visible)
            Assert.True(f.LoggerToolStripMenuItem.Checked)
            f.LoggerToolStripMenuItem.PerformClick()
            Assert.False(mLog.Visible)
            f.LoggerToolStripMenuItem.PerformClick()
            ' The asserts after this close expect the log form to stay undisposed and hidden, and
            ' the menu item to become unchecked.
            mLog.Close()
            Assert.False(mLog.Visible)
            Assert.False(mLog.IsDisposed)
            Assert.False(f.LoggerToolStripMenuItem.Checked)
        Finally
            finisci(f)
        End Try
    End Sub

    <Fact>
    Public Sub Log_QuelloCheUnThreadScriveCompareNelLogENelSuoFile()
        ' A new instance, not the default one, so its inifile can be pointed at the temporary
        ' directory.
        Dim f As New frmDatastore
        Try
            Directory.CreateDirectory(dir)
            f.inifile = Path.Combine(dir, "test.ini")
            Dim ini As New clsINI_Datastore(f.inifile)
            ' Names the log file in this ini. The file assert below expects addLog to append the
            ' entry to this path.
            ini.save_Log_file(Path.Combine(dir, "log.txt"))
            mLog.Show()
            ' addLog is called from a worker thread, not the UI thread that owns the log text box.
            Dim t As New Threading.Thread(Sub() mLog.addLog("dal thread"))
            t.Start()
            Dim fine As Date = Now.AddSeconds(10)
            ' Pumps the UI thread's messages while waiting, so any work the thread passes to the
            ' UI thread can run. The 10 s limit ends the wait if the thread hangs.
            While t.IsAlive AndAlso Now < fine
                Application.DoEvents()
            End While
            ' The colon requires the entry to carry a prefix before the text, not just the text
            ' itself.
            Assert.Contains(":dal thread", mLog.UcDsLogger1.txtLog.Text)
            Assert.Contains("dal thread", File.ReadAllText(Path.Combine(dir, "log.txt")))
        Finally
            finisci(f)
        End Try
    End Sub

    <Fact>
    Public Sub Esci_ChiedeConferma_AnnullaLasciaLaFinestra()
        Dim f As New frmDatastore
        Try
            f.Show()
            ' ok False answers the Uscire question with Annulla, and it must be the only message
            ' shown.
            Dim msgs As List(Of String) = rispondendo(AddressOf f.EsciToolStripMenuItem.PerformClick, 0, False)
            Assert.Equal({Global.MICRO_RTU_GP_CONFIGURATOR.My.Resources.Resources.Uscire}, msgs)
            Assert.False(f.IsDisposed)
            ' This time OK is given, which must close and dispose the window.
            rispondendo(AddressOf f.EsciToolStripMenuItem.PerformClick, 0, True)
            Assert.True(f.IsDisposed)
        Finally
            finisci(f)
        End Try
    End Sub

    <Fact>
    Public Sub ControllaAggiornamento_XmlLocale_NuovaVersioneOAggiornata()
        Dim f As New frmDatastore
        Try
            Directory.CreateDirectory(dir)
            ' As the ini names it: UPDATE the XML, UPDATE-NAME its root element.
            f.inifile = Path.Combine(dir, "test.ini")
            ' The ini's GENERAL section points UPDATE at a local XML file, so the check reads no
            ' network resource.
            File.WriteAllLines(f.inifile, {"[GENERAL]", "UPDATE=" & Path.Combine(dir, "v.xml"), "UPDATE-NAME=MICRORTUGP"})
            ' V999 is expected to be reported as a newer version, and V000 as already up to date.
            ' Each version is paired with the resource text of the second message.
            For Each caso As String() In {New String() {"V999", Global.MICRO_RTU_GP_CONFIGURATOR.My.Resources.Resources.nuovaVersione}, New String() {"V000", Global.MICRO_RTU_GP_CONFIGURATOR.My.Resources.Resources.versioneAggiornata}}
                File.WriteAllText(Path.Combine(dir, "v.xml"), "<?xml version=""1.0""?><MICRORTUGP><version>" & caso(0) & "</version><url>http://127.0.0.1/</url></MICRORTUGP>")
                ' OK to the question, then Annulla: the download page is not opened.
                Dim msgs As List(Of String) = rispondendo(AddressOf f.ControllaAggiornamentoToolStripMenuItem.PerformClick, 0, True, False)
                ' The first message is the checkVersione question, answered OK. The second is the
                ' result, answered Annulla.
                Assert.Equal({Global.MICRO_RTU_GP_CONFIGURATOR.My.Resources.Resources.checkVersione, caso(1)}, msgs)
            Next
        Finally
            finisci(f)
        End Try
    End Sub

    <Fact>
    Public Sub Lingua_LaSceltaSalvataEDellaPartenzaSuccessiva()
        Dim f As New frmDatastore
        Dim g As frmDatastore = Nothing
        ' A new window's default inifile is the program's real settings file, so its bytes are
        ' kept to be put back afterwards.
        Dim ini As String = f.inifile
        ' Nothing means the file did not exist, so the Finally deletes the file that the test
        ' wrote.
        Dim prima() As Byte = If(File.Exists(ini), File.ReadAllBytes(ini), Nothing)
        Try
            ' The language the window did not start in.
            Dim altra As Integer = If(f.cult = "it", 1, 0)
            ' The language dialog gets index altra, and Assert.Single requires exactly one message
            ' after it, answered OK.
            Dim msgs As List(Of String) = rispondendo(AddressOf f.LinguaToolStripMenuItem.PerformClick, altra, True)
            Assert.Single(msgs)
            ' A second window must take the saved choice at construction, which also sets the
            ' thread's UI culture.
            g = New frmDatastore
            Assert.Equal({"it", "en"}(altra), g.cult)
            Assert.Equal({"it", "en"}(altra), Threading.Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName)
        Finally
            If prima Is Nothing Then File.Delete(ini) Else File.WriteAllBytes(ini, prima)
            finisci(f, g)
        End Try
    End Sub
End Class
