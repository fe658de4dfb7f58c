Public Class ConfiguratorCoreTests

    Private Shared Function cartellaVuota() As String
        Dim d As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(d)
        Return d
    End Function

    ' The templates copied beside the exe (under the test host, Application.StartupPath is the host's).
    Private Shared Function modello(ByVal nome As String) As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, nome)
    End Function

    ' New project (btnNuovoPrj_Click, then Salva on a project page): the template from the exe folder,
    ' saved under a new name by clsProgetto.save and loaded back.
    <Fact>
    Public Sub NuovoProgettoDalModelloSiSalvaESiRicarica()
        Dim dir As String = cartellaVuota()
        Dim prj As New clsProgetto
        prj.svuota()
        Assert.True(prj.load(modello(nomeProgettoDefault)))
        prj.workingdir = dir
        prj.filename = Path.Combine(dir, "Impianto.prjds")
        prj.descrizione = "Acquedotto"
        Assert.True(prj.save(prj.filename, "it"))

        Dim letto As New clsProgetto
        Assert.True(letto.load(prj.filename))
        Assert.Equal("Acquedotto", letto.descrizione)
        Assert.Equal(dir, letto.workingdir)
        Assert.Equal(19200, letto.getModemBaud)
        Assert.Empty(letto.stazioni)
    End Sub

    ' Add station (btnStazioneAggiungi_Click) and Salva on a station page: the station template, saved
    ' by the chain of salvareProgettoStazione, is listed again when the project is reloaded.
    <Fact>
    Public Sub StazioneDalModelloSiRitrovaNelProgettoRicaricato()
        Dim dir As String = cartellaVuota()
        Dim prj As New clsProgetto
        Assert.True(prj.load(modello(nomeProgettoDefault)))
        prj.workingdir = dir
        prj.filename = Path.Combine(dir, "Impianto.prjds")

        Dim staz As New clsRTUds
        Assert.True(staz.load(modello(nomeStazioneDefault)))
        staz.nome = "Pozzo_1"
        Dim stazfn As String = Path.Combine(dir, staz.nome & ".urtu")
        Assert.True(staz.save(stazfn, "it"))
        Assert.True(staz.cfg.save(stazfn, "it"))
        Assert.True(staz.cfg.mCfg.save(stazfn, "it"))
        prj.addStazionePath(stazfn)
        Assert.True(prj.save(prj.filename, "it"))

        Dim letto As New clsProgetto
        Assert.True(letto.load(prj.filename))
        Assert.True(letto.esisteStazione("Pozzo_1"))
        Dim s As clsRTUds = letto.stazioni(0)
        Assert.Equal("Pozzo_1", s.nome)
        Assert.Equal(clsRTUds.TipoStazione.GeneralPurpose, s.tipo)
        Assert.Equal(19200, CType(s.cfg.mCfg, clsRTUcfgGP).getModbusBaud)
    End Sub

    ' RP and EV texts as README gives them; the RTU code at the end is read by clsDatastoreSMS.
    Public Const testoRP As String = "RP D> 10100001 1> 1234 2> -50 T: 10 20 30 40 0 0 0 0 0 0 @24/02/29,10.32.45 RTU/COD:00A1"
    Public Const testoEV As String = "EV 5 ALLARME D> 10100001 1> 1234 2> -50 T: 10 20 30 40 0 0 0 0 0 0 @24/03/01,08.05.00 RTU/COD:00A1"

    <Fact>
    Public Sub SmsRPeEVSiDecodificanoConLaLoroOra()
        Dim staz As New clsRTUds
        Assert.True(staz.load(modello(nomeStazioneDefault)))

        Dim rp As New clsGPsms(staz)
        Assert.True(rp.decode(testoRP))
        Assert.Equal(CInt(clsGPsms.TipoSMS.RP), rp.tipo)
        Assert.Equal(New Date(2024, 2, 29, 10, 32, 45), rp.timestamp)
        Assert.Equal(1, rp.input3)
        Assert.Equal(0, rp.output1)
        Assert.Equal(1, rp.output2)
        Assert.Equal(40L, rp.tot4)

        Dim ev As New clsGPsms(staz)
        Assert.True(ev.decode(testoEV))
        Assert.Equal(CInt(clsGPsms.TipoSMS.EV), ev.tipo)
        Assert.Equal(5, ev.evento)
        Assert.Equal("ALLARME", ev.eventoLabel)
        Assert.Equal(New Date(2024, 3, 1, 8, 5, 0), ev.timestamp)
    End Sub

    ' setDate: the time as the modem writes it (colons, time zone) is read; a bad date fails the EV and the RP.
    <Fact>
    Public Sub OraSmsConFusoOrarioLettaEDataErrataRifiutata()
        Dim staz As New clsRTUds
        Assert.True(staz.load(modello(nomeStazioneDefault)))
        Dim ev As New clsGPsms(staz)
        Assert.True(ev.decode(testoEV.Replace("@24/03/01,08.05.00", """24/03/01,08:05:00+04")))
        Assert.Equal(New Date(2024, 3, 1, 8, 5, 0), ev.timestamp)
        Assert.False(New clsGPsms(staz).decode(testoEV.Replace("24/03/01", "24/13/01")))
        Assert.False(New clsGPsms(staz).decode(testoEV.Replace(",08.05.00", "")))
        Assert.False(New clsGPsms(staz).decode(testoRP.Replace("24/02/29", "24/13/29")))
    End Sub

    ' The tests below build ucProgetto, so they need ucProgetto.resx and My/Resources/Resources.resx.

    Private Shared Sub chiama(ByVal uc As ucProgetto, ByVal nome As String, ByVal ParamArray args() As Object)
        GetType(ucProgetto).GetMethod(nome, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(uc, args)
    End Sub

    Private Shared Sub premi(ByVal uc As ucProgetto, ByVal nome As String)
        chiama(uc, nome & "_Click", Nothing, EventArgs.Empty)
    End Sub

    ' Page shown: tabs(i) is the designer's TabPage(i + 1), and only one page is ever on the control.
    Private Shared Function pagina(ByVal uc As ucProgetto) As Integer
        Assert.Equal(1, uc.TabControl1.TabPages.Count)
        Return CInt(uc.TabControl1.TabPages(0).Name.Substring("TabPage".Length)) - 1
    End Function

    Private Shared Function pulsanti(ByVal uc As ucProgetto) As String
        Dim s As String = ""
        For Each b As Button In {uc.btnAvanti, uc.btnIndietro, uc.btnHome, uc.btnEsci, uc.btnSalva}
            s &= If(b.Enabled, "T", "F")
        Next
        Return s
    End Function

    ' Load shows the start page (Avanti/Indietro/Home/Esci off, Salva closes); a new project
    ' (statoProgetto.continua) lands on the name page.
    <Fact>
    Public Sub AvvioMostraLaPaginaInizialeENuovoProgettoLaPaginaNome()
        Using uc As New ucProgetto
            uc.CreateControl()
            Assert.Equal(0, pagina(uc))
            Assert.Equal("FFFFT", pulsanti(uc))

            Dim continua As Type = GetType(ucProgetto).GetNestedType("statoProgetto", Reflection.BindingFlags.NonPublic)
            chiama(uc, "setStato", CInt([Enum].Parse(continua, "continua")))
            Assert.Equal(1, pagina(uc))
            Assert.Equal("TFTTT", pulsanti(uc))
        End Using
    End Sub

    ' Add station (btnStazioneAggiungi_Click): the template fills the station pages, the general page opens.
    <Fact>
    Public Sub NuovaStazioneDalModelloApreLaPaginaGenerale()
        Dim staz As New clsRTUds
        Assert.True(staz.load(modello(nomeStazioneDefault)))
        Using uc As New ucProgetto
            chiama(uc, "copyFromStaz", staz)
            chiama(uc, "setStato", 10)
            Assert.Equal(10, pagina(uc))
            Assert.Equal("127.0.0.1", uc.txtFTP_server.Text)
            Assert.Equal("Nuova_stazione", uc.ToolStripStazione.Text)
        End Using
    End Sub

    ' Avanti follows column 1 of MappaPagine and Indietro column 2, each enabled only where the page
    ' has a next/previous page; the station wizard from its first page as far as the GSM page.
    <Fact>
    Public Sub AvantiEIndietroSeguonoLaMappaDellePagine()
        Using uc As New ucProgetto
            chiama(uc, "setStato", 10)
            Dim visti As New List(Of Integer) From {pagina(uc)}
            For i As Integer = 1 To 9
                premi(uc, "btnAvanti")
                visti.Add(pagina(uc))
            Next
            Assert.Equal(New Integer() {10, 11, 12, 13, 14, 15, 16, 23, 24, 25}, visti.ToArray)
            For i As Integer = 1 To 9
                premi(uc, "btnIndietro")
            Next
            Assert.Equal(10, pagina(uc))
            Assert.Equal("TFTTT", pulsanti(uc))

            chiama(uc, "setStato", 17)
            Assert.Equal("FTTTT", pulsanti(uc))
            premi(uc, "btnIndietro")
            Assert.Equal(20, pagina(uc))
        End Using
    End Sub

    ' The pages that talk to a station (date/time, send, read, test) leave only Indietro on, back to
    ' the station list, whose setup clears the selection and the buttons that need one.
    <Fact>
    Public Sub PagineDiComunicazioneLascianoSoloIndietro()
        Using uc As New ucProgetto
            For Each p As Integer In {7, 8, 9, 34}
                chiama(uc, "setStato", p)
                Assert.Equal("FTFFF", pulsanti(uc))
                uc.btnStazioneEdit.Enabled = True
                premi(uc, "btnIndietro")
                Assert.Equal(6, pagina(uc))
                Assert.False(uc.btnStazioneEdit.Enabled)
            Next
        End Using
    End Sub

    ' Home goes to the first page of the section: the name page in the project, the general page in
    ' a station.
    <Fact>
    Public Sub HomeTornaAllaPrimaPaginaDellaSezione()
        Using uc As New ucProgetto
            chiama(uc, "setStato", 39)
            premi(uc, "btnHome")
            Assert.Equal(1, pagina(uc))

            chiama(uc, "setStato", 25)
            premi(uc, "btnHome")
            Assert.Equal(10, pagina(uc))
        End Using
    End Sub

End Class
