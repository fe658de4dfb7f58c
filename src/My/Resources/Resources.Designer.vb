Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("MICRO_RTU_GP_CONFIGURATOR.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property _519() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_519", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Aggiornamento() As String
            Get
                Return ResourceManager.GetString("Aggiornamento", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property aggiungi_mittente() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("aggiungi_mittente", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property aggiungi_stazione() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("aggiungi_stazione", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property annulla() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("annulla", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property avvertimentoRestart() As String
            Get
                Return ResourceManager.GetString("avvertimentoRestart", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Carica_progetto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Carica_progetto", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Carica_progetto_96() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Carica_progetto_96", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CFG_attivo() As String
            Get
                Return ResourceManager.GetString("CFG_attivo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CFG_caricaProgetto() As String
            Get
                Return ResourceManager.GetString("CFG_caricaProgetto", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CFG_disattivato() As String
            Get
                Return ResourceManager.GetString("CFG_disattivato", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CFG_erroreCaricaProgetto() As String
            Get
                Return ResourceManager.GetString("CFG_erroreCaricaProgetto", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CFG_erroreCaricaProgettoDefault() As String
            Get
                Return ResourceManager.GetString("CFG_erroreCaricaProgettoDefault", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CFG_erroreComunicazione() As String
            Get
                Return ResourceManager.GetString("CFG_erroreComunicazione", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CFG_erroreConnessione() As String
            Get
                Return ResourceManager.GetString("CFG_erroreConnessione", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CFG_erroreLetturaData() As String
            Get
                Return ResourceManager.GetString("CFG_erroreLetturaData", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CFG_erroreSalvareProgetto() As String
            Get
                Return ResourceManager.GetString("CFG_erroreSalvareProgetto", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CFG_erroreSalvareStazione() As String
            Get
                Return ResourceManager.GetString("CFG_erroreSalvareStazione", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CFG_erroreStazioneDefault() As String
            Get
                Return ResourceManager.GetString("CFG_erroreStazioneDefault", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CFG_importaStazione() As String
            Get
                Return ResourceManager.GetString("CFG_importaStazione", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CFG_nessunOperatore() As String
            Get
                Return ResourceManager.GetString("CFG_nessunOperatore", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CFG_nessunProgetto() As String
            Get
                Return ResourceManager.GetString("CFG_nessunProgetto", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CFG_nomeStazioneDuplicato() As String
            Get
                Return ResourceManager.GetString("CFG_nomeStazioneDuplicato", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CFG_nuovaStazione() As String
            Get
                Return ResourceManager.GetString("CFG_nuovaStazione", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CFG_nuovoProgetto() As String
            Get
                Return ResourceManager.GetString("CFG_nuovoProgetto", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CFG_okAzzera() As String
            Get
                Return ResourceManager.GetString("CFG_okAzzera", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CFG_okAzzeraCfg() As String
            Get
                Return ResourceManager.GetString("CFG_okAzzeraCfg", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CFG_okDisabilitaDwnPeriodico() As String
            Get
                Return ResourceManager.GetString("CFG_okDisabilitaDwnPeriodico", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CFG_rimuoviStazioneQ() As String
            Get
                Return ResourceManager.GetString("CFG_rimuoviStazioneQ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CFG_salvareProgettoQ() As String
            Get
                Return ResourceManager.GetString("CFG_salvareProgettoQ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CFG_salvareStazioneQ() As String
            Get
                Return ResourceManager.GetString("CFG_salvareStazioneQ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CFG_TEST_Connesso() As String
            Get
                Return ResourceManager.GetString("CFG_TEST_Connesso", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CFG_TEST_nonConnesso() As String
            Get
                Return ResourceManager.GetString("CFG_TEST_nonConnesso", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property checkVersione() As String
            Get
                Return ResourceManager.GetString("checkVersione", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property clean_data() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("clean_data", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property disattiva_download_periodico() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("disattiva_download_periodico", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DS_Abilitato() As String
            Get
                Return ResourceManager.GetString("DS_Abilitato", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DS_altro() As String
            Get
                Return ResourceManager.GetString("DS_altro", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DS_Avvertimenti() As String
            Get
                Return ResourceManager.GetString("DS_Avvertimenti", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DS_Avviato() As String
            Get
                Return ResourceManager.GetString("DS_Avviato", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DS_caricatoProgetto() As String
            Get
                Return ResourceManager.GetString("DS_caricatoProgetto", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DS_createTabelle() As String
            Get
                Return ResourceManager.GetString("DS_createTabelle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DS_dasms() As String
            Get
                Return ResourceManager.GetString("DS_dasms", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DS_Disabilitato() As String
            Get
                Return ResourceManager.GetString("DS_Disabilitato", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DS_dmar() As String
            Get
                Return ResourceManager.GetString("DS_dmar", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DS_dml() As String
            Get
                Return ResourceManager.GetString("DS_dml", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DS_download_manuale_locale() As String
            Get
                Return ResourceManager.GetString("DS_download_manuale_locale", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DS_download_manuale_locale_errore() As String
            Get
                Return ResourceManager.GetString("DS_download_manuale_locale_errore", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DS_download_manuale_remoto() As String
            Get
                Return ResourceManager.GetString("DS_download_manuale_remoto", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DS_download_manuale_remoto_errore() As String
            Get
                Return ResourceManager.GetString("DS_download_manuale_remoto_errore", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DS_dr() As String
            Get
                Return ResourceManager.GetString("DS_dr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DS_email() As String
            Get
                Return ResourceManager.GetString("DS_email", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DS_err() As String
            Get
                Return ResourceManager.GetString("DS_err", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DS_Errore() As String
            Get
                Return ResourceManager.GetString("DS_Errore", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DS_errore_eccezione() As String
            Get
                Return ResourceManager.GetString("DS_errore_eccezione", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DS_errore_progetto() As String
            Get
                Return ResourceManager.GetString("DS_errore_progetto", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DS_errore_tabelle() As String
            Get
                Return ResourceManager.GetString("DS_errore_tabelle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DS_Fermo() As String
            Get
                Return ResourceManager.GetString("DS_Fermo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DS_File0() As String
            Get
                Return ResourceManager.GetString("DS_File0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DS_File1() As String
            Get
                Return ResourceManager.GetString("DS_File1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DS_fine() As String
            Get
                Return ResourceManager.GetString("DS_fine", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DS_inizio() As String
            Get
                Return ResourceManager.GetString("DS_inizio", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DS_lettiEMAIL() As String
            Get
                Return ResourceManager.GetString("DS_lettiEMAIL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DS_lettiFTP() As String
            Get
                Return ResourceManager.GetString("DS_lettiFTP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DS_lettiSMS() As String
            Get
                Return ResourceManager.GetString("DS_lettiSMS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DS_noAvvertimenti() As String
            Get
                Return ResourceManager.GetString("DS_noAvvertimenti", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DS_noProgetto() As String
            Get
                Return ResourceManager.GetString("DS_noProgetto", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DS_Ok() As String
            Get
                Return ResourceManager.GetString("DS_Ok", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DS_prima_riga() As String
            Get
                Return ResourceManager.GetString("DS_prima_riga", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DS_sms() As String
            Get
                Return ResourceManager.GetString("DS_sms", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DS_start_manuale_err() As String
            Get
                Return ResourceManager.GetString("DS_start_manuale_err", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DS_start_remoto_err() As String
            Get
                Return ResourceManager.GetString("DS_start_remoto_err", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DS_start_SMS_err() As String
            Get
                Return ResourceManager.GetString("DS_start_SMS_err", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Errore() As String
            Get
                Return ResourceManager.GetString("Errore", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Esci() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Esci", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Esci_46() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Esci_46", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property freccia_avanti() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("freccia_avanti", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property freccia_avanti_46() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("freccia_avanti_46", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property freccia_indietro() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("freccia_indietro", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property freccia_indietro_46() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("freccia_indietro_46", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property importa_stazione() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("importa_stazione", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property invia_configurazione() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("invia_configurazione", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property invia_configurazione1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("invia_configurazione1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property invia_data_ora() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("invia_data_ora", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property invia_full() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("invia_full", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property invia_nofull() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("invia_nofull", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property leggi_configurazione() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("leggi_configurazione", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property leggi_data_ora() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("leggi_data_ora", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property leggi_data_ora1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("leggi_data_ora1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property leggi_data_pc() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("leggi_data_pc", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property leggi_full() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("leggi_full", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property leggi_nofull() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("leggi_nofull", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Messaggio() As String
            Get
                Return ResourceManager.GetString("Messaggio", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property modifica() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("modifica", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property modifica_96() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("modifica_96", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property modifica_data_ora() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("modifica_data_ora", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property modifica_stazione() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("modifica_stazione", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nuovaVersione() As String
            Get
                Return ResourceManager.GetString("nuovaVersione", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nuovo_logo_Dratefen_little() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nuovo_logo_Dratefen_little", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nuovo_progetto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nuovo_progetto", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nuovo_progetto_96() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nuovo_progetto_96", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ok() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ok", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property resetta_cfg_urtugp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("resetta_cfg_urtugp", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property rimuovi_stazione() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rimuovi_stazione", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property RP_AIN1() As String
            Get
                Return ResourceManager.GetString("RP_AIN1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RP_AIN2() As String
            Get
                Return ResourceManager.GetString("RP_AIN2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RP_analogica() As String
            Get
                Return ResourceManager.GetString("RP_analogica", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RP_digitale() As String
            Get
                Return ResourceManager.GetString("RP_digitale", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RP_Grafico() As String
            Get
                Return ResourceManager.GetString("RP_Grafico", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RP_IN1() As String
            Get
                Return ResourceManager.GetString("RP_IN1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RP_IN2() As String
            Get
                Return ResourceManager.GetString("RP_IN2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RP_IN3() As String
            Get
                Return ResourceManager.GetString("RP_IN3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RP_IN4() As String
            Get
                Return ResourceManager.GetString("RP_IN4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RP_OUT1() As String
            Get
                Return ResourceManager.GetString("RP_OUT1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RP_OUT2() As String
            Get
                Return ResourceManager.GetString("RP_OUT2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RP_SMS_RICEVUTI() As String
            Get
                Return ResourceManager.GetString("RP_SMS_RICEVUTI", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RP_tabella() As String
            Get
                Return ResourceManager.GetString("RP_tabella", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RP_tempo() As String
            Get
                Return ResourceManager.GetString("RP_tempo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RP_TOT1() As String
            Get
                Return ResourceManager.GetString("RP_TOT1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RP_TOT2() As String
            Get
                Return ResourceManager.GetString("RP_TOT2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RP_TOT3() As String
            Get
                Return ResourceManager.GetString("RP_TOT3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RP_TOT4() As String
            Get
                Return ResourceManager.GetString("RP_TOT4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property salva() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("salva", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property salva_46() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("salva_46", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SelPDFSaveFile() As String
            Get
                Return ResourceManager.GetString("SelPDFSaveFile", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Sfondo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Sfondo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Sfondo2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Sfondo2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Sfondo3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Sfondo3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sincronizza_data_ora() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sincronizza_data_ora", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property suona() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("suona", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TEST_1() As String
            Get
                Return ResourceManager.GetString("TEST_1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TEST_10() As String
            Get
                Return ResourceManager.GetString("TEST_10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TEST_11() As String
            Get
                Return ResourceManager.GetString("TEST_11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TEST_12() As String
            Get
                Return ResourceManager.GetString("TEST_12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TEST_13() As String
            Get
                Return ResourceManager.GetString("TEST_13", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TEST_14() As String
            Get
                Return ResourceManager.GetString("TEST_14", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TEST_2() As String
            Get
                Return ResourceManager.GetString("TEST_2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TEST_3() As String
            Get
                Return ResourceManager.GetString("TEST_3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TEST_4() As String
            Get
                Return ResourceManager.GetString("TEST_4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TEST_5() As String
            Get
                Return ResourceManager.GetString("TEST_5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TEST_6() As String
            Get
                Return ResourceManager.GetString("TEST_6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TEST_7() As String
            Get
                Return ResourceManager.GetString("TEST_7", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TEST_8() As String
            Get
                Return ResourceManager.GetString("TEST_8", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TEST_9() As String
            Get
                Return ResourceManager.GetString("TEST_9", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property test_stazione() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("test_stazione", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property test_stazione1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("test_stazione1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property torna_inizio() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("torna_inizio", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property torna_inizio_46() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("torna_inizio_46", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Uscire() As String
            Get
                Return ResourceManager.GetString("Uscire", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UscireProgetto() As String
            Get
                Return ResourceManager.GetString("UscireProgetto", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property versioneAggiornata() As String
            Get
                Return ResourceManager.GetString("versioneAggiornata", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
