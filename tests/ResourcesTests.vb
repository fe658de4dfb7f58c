''' <summary>
''' Checks that screens and program resources load under the "it" and "en" UI cultures. conCultura
''' runs each check with one culture set and restores the previous culture afterwards. The checks
''' cover the construction of each screen, localized texts, an image resource, and a round trip
''' through the action combos of EventiStatoItem.
''' </summary>
Public Class ResourcesTests

    ''' <summary>
    ''' Sets the thread's UI culture for azione only. The Finally restores the old culture even when
    ''' azione throws or an assert fails.
    ''' </summary>
    Private Shared Sub conCultura(ByVal cult As String, ByVal azione As Action)
        Dim vecchia As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentUICulture
        Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo(cult)
        Try
            azione()
        Finally
            Threading.Thread.CurrentThread.CurrentUICulture = vecchia
        End Try
    End Sub

    ' Every screen except ucProgetto and frmDatastore (which hosts it); those need ucProgetto.resx.
    <Fact>
    Public Sub OgniSchermataSiCostruisceConLeSueRisorse()
        conCultura("it", Sub()
                             ' Holds factories rather than controls, so each screen is built
                             ' inside the "it" culture and disposed before the next one is
                             ' created. The constructor arguments are minimal values that only
                             ' need to let construction finish.
                             Dim crea As New List(Of Func(Of Control)) From {
                                 Function() New EventiAbilitazione, Function() New EventiAbilitazioneItem,
                                 Function() New EventiLabel, Function() New EventiStato, Function() New EventiStatoItem,
                                 Function() New frmVisualizzaLog, Function() New frmVisualizzaMessaggio(frmVisualizzaMessaggio.ModoRichiesta, "?", Point.Empty, New Size(800, 600)),
                                 Function() New frmReport(New dsTraccia, New DataTable, New Bitmap(2, 2), New Bitmap(2, 2)),
                                 Function() New frmReportG(New dsTraccia, New DataTable, New Bitmap(2, 2), New Bitmap(2, 2)),
                                 Function() New frmReportT(New dsTraccia, New DataTable, New Bitmap(2, 2), New Bitmap(2, 2)),
                                 Function() New frmReportSMS(New dsSMS, New dsTitolo),
                                 Function() New frmDownloadManuale(New clsProgetto, Point.Empty, New Point(800, 600)),
                                 Function() New frmSMSedit(""), Function() New frmSMSelaborati(""), Function() New frmSMSnonGestiti(""),
                                 Function() New frmSelezioneLinguaggio("it"), Function() New frmSelezioneReport("A", "", "", "", "", "", "", ""),
                                 Function() New ucDSdownload, Function() New ucDSprincipale, Function() New ucDsLogger,
                                 Function() New ucIndicatoreDigitale, Function() New ucReportTraccia,
                                 Function() New ucSMSelaborati, Function() New ucSMSnonGestiti}
                             For Each f In crea
                                 Using c As Control = f()
                                     ' A positive size shows that the layout was read. The type
                                     ' name becomes the failure message, so it identifies which
                                     ' screen failed.
                                     Assert.True(c.Width > 0 AndAlso c.Height > 0, c.GetType.Name)
                                 End Using
                             Next
                         End Sub)
    End Sub

    <Fact>
    Public Sub RisorseDelProgrammaInItalianoEInInglese()
        ' The lambdas store their results in these outer locals, so the asserts run after the
        ' culture has been restored.
        Dim it As String = Nothing, en As String = Nothing, itLog As String = Nothing, enLog As String = Nothing
        conCultura("it", Sub()
                             it = Global.MICRO_RTU_GP_CONFIGURATOR.My.Resources.Resources.Uscire
                             Using f As New frmVisualizzaLog
                                 itLog = f.Button1.Text
                             End Using
                             ' Also checks that an image resource loads under the Italian culture.
                             Assert.True(Global.MICRO_RTU_GP_CONFIGURATOR.My.Resources.Resources.Sfondo2.Width > 0)
                         End Sub)
        conCultura("en", Sub()
                             en = Global.MICRO_RTU_GP_CONFIGURATOR.My.Resources.Resources.Uscire
                             Using f As New frmVisualizzaLog
                                 enLog = f.Button1.Text
                             End Using
                         End Sub)
        Assert.Equal("Uscire dal programma?", it)
        Assert.Equal("Exit the program?", en)
        Assert.Equal("Ridimensiona log", itLog)
        Assert.Equal("Resize log", enLog)
    End Sub

    ' getAzione reads valoriUscita1/2 and the state field by SelectedIndex: each item must survive
    ' a write and read back.
    <Fact>
    Public Sub OgniVoceDelleAzioniTornaUguale()
        ' Each culture is tested separately because the combo item texts differ between cultures.
        For Each cult In {"it", "en"}
            conCultura(cult, Sub()
                                 Using r As New EventiStatoItem
                                     For Each cmb In {r.cmbStEv, r.cmbOut1Ev, r.cmbOut2Ev}
                                         For i As Integer = 0 To cmb.Items.Count - 1
                                             cmb.SelectedIndex = i
                                             ' Writes back what getAzione read. The SelectedIndex
                                             ' must come back as i for every item of every combo.
                                             r.setAzione(r.getAzione)
                                             Assert.Equal(i, cmb.SelectedIndex)
                                         Next
                                     Next
                                 End Using
                             End Sub)
        Next
    End Sub

End Class
