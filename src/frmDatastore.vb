' Main window of the configurator: it applies the saved language to the thread before building its
' controls, then shows one of four embedded parts at a time (home menu, configurator, datastore
' download, reports). The home menu's events initialise and show a part, each part's exit event
' returns to the home menu, and sound events give a file to the embedded media player. Menu items
' toggle the shared log window, store a new language, confirm before closing, and check a server
' XML file for a newer version.
Imports System.Threading
Imports System.Globalization
Public Class frmDatastore

    ''' <summary>
    ''' Culture name read from the ini file, or "en" if that fails; it is also passed to the
    ''' language dialog as the current choice.
    ''' </summary>
    Public cult As String
    ''' <summary>
    ''' Full path of the ini file under My Documents; other code reaches it through
    ''' mFrmMain.inifile.
    ''' </summary>
    Public inifile As String

    Private Sub frmDatastore_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Starts unchecked so the menu state matches the log window, which is not shown at
        ' startup.
        Me.LoggerToolStripMenuItem.Checked = False
        Dim vers As System.Version = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version
        ' Minor and Build are joined without a separator, so version 1.2.3 adds " 1.23" to the
        ' title.
        Me.Text &= String.Format(" {0}.{1}{2}", vers.Major, vers.Minor, vers.Build)
    End Sub


    Private Sub LoggerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoggerToolStripMenuItem.Click
        ' The new check state decides the action, so each click alternates between showing and
        ' hiding the log.
        Me.LoggerToolStripMenuItem.Checked = Not Me.LoggerToolStripMenuItem.Checked
        If Me.LoggerToolStripMenuItem.Checked = True Then
            mLog.Show()
        Else
            mLog.Hide()
        End If
    End Sub

    Sub Suona(ByVal file As String)
        AxWindowsMediaPlayer1.URL = file
    End Sub

    Public Sub New()

        ' Stored before anything else so code that reaches the main form through mFrmMain finds
        ' this instance.
        mFrmMain = Me
        'codice per storicizzazione della linguaue italiano ingles
        Dim filename As String
        Try
            filename = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
            filename = IO.Path.Combine(filename, "Dratefen")
            filename = IO.Path.Combine(filename, "MICRO-RTU_GP_CONFIGURATOR")
            filename = IO.Path.Combine(filename, "MICRO-RTU_GP_CONFIGURATOR.ini")
            inifile = filename
            ' The folder must exist for the first save (language, log file, project) to create the ini file.
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(inifile))

            Dim init As New clsINI_Datastore(inifile)

            Me.cult = init.load_language()

            ' Set before InitializeComponent so the form and its parts load their localized
            ' resources in this culture.
            Thread.CurrentThread.CurrentCulture = CultureInfo.CreateSpecificCulture(Me.cult)
            Thread.CurrentThread.CurrentUICulture = CultureInfo.CreateSpecificCulture(Me.cult)
        Catch ex As Exception
            ' Any failure, such as an unreadable ini file or an invalid culture name, falls back
            ' to English.
            Me.cult = "en"
            Thread.CurrentThread.CurrentCulture = CultureInfo.CreateSpecificCulture(Me.cult)
            Thread.CurrentThread.CurrentUICulture = CultureInfo.CreateSpecificCulture(Me.cult)
        End Try
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        mLog = New frmVisualizzaLog
        ' The handle lets the workers' addLog reach the log through Invoke before it is first shown.
        Dim h As IntPtr = mLog.Handle
        mostraParte(UcDSprincipale1)

    End Sub

    ''' <summary>
    ''' Only writes the new choice to the ini file when the dialog returns OK; the culture is
    ''' applied only in New, so the change takes effect at the next start, and the dialog's warning
    ''' message is shown.
    ''' </summary>
    Private Sub cambiaLingua(ByVal b As Boolean)
        Dim frmLingua As New frmSelezioneLinguaggio(Me.cult)
        If frmLingua.ShowDialog = DialogResult.OK Then
            Dim init As New clsINI_Datastore(mFrmMain.inifile)
            init.save_language(frmLingua.cult)
            mostraMsg(frmLingua.getAvvertimento, frmVisualizzaMessaggio.ModoMessaggio)
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the dialog closes with OK; modo picks the message, request or error
    ''' style, and the form's position and size are passed so the dialog can place itself relative
    ''' to this window.
    ''' </summary>
    Function mostraMsg(ByVal msg As String, ByVal modo As Integer) As Boolean
        Dim f As New frmVisualizzaMessaggio(modo, msg, Me.Location, Me.Size)
        If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub EsciToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EsciToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub frmDatastore_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Every close, including the Esci menu item, asks for confirmation; closing is cancelled
        ' unless the user confirms.
        If Not mostraMsg(My.Resources.Resources.Uscire, frmVisualizzaMessaggio.ModoRichiesta) Then
            e.Cancel = True
            Exit Sub
        End If
    End Sub

    Private Sub LinguaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinguaToolStripMenuItem.Click
        cambiaLingua(True)
    End Sub

    Private Function convertVersionDratefen(ByVal s As String) As Version
        Dim v As New Version(s.Substring(1, 1), s.Substring(2, 1), s.Substring(3, 1), 0)
        Return v
    End Function

    Private Sub checkVersione()
        Dim vServerRead As Version = Nothing
        If Not mostraMsg(My.Resources.Resources.checkVersione, frmVisualizzaMessaggio.ModoRichiesta) Then
            Exit Sub
        End If


        Dim url As String = ""
        Dim versione As String = ""
        Try
            ' Up to five attempts with a one-second pause after each exception; the loop ends
            ' early once a version beginning with "V" has been read.
            For cnt As Integer = 1 To 5
                Try
                    Dim ini As New clsINI_Datastore(mFrmMain.inifile)
                    Dim wsdl As String = ini.load_update()

                    Using reader As New System.Xml.XmlTextReader(wsdl)
                        reader.DtdProcessing = System.Xml.DtdProcessing.Ignore
                        reader.MoveToContent()
                        Dim elementName As String = ""
                        ' Only a root element with the name configured in the ini file is parsed;
                        ' elementName remembers the last opened element so each text node is
                        ' assigned to "version" or "url".
                        If (reader.NodeType = System.Xml.XmlNodeType.Element) And (reader.Name = ini.load_update_name) Then
                            While (reader.Read())
                                If reader.NodeType = System.Xml.XmlNodeType.Element Then
                                    elementName = reader.Name
                                Else
                                    If (reader.NodeType = System.Xml.XmlNodeType.Text) And (reader.HasValue) Then
                                        If elementName = "version" Then
                                            versione = reader.Value
                                            vServerRead = convertVersionDratefen(reader.Value)
                                        ElseIf elementName = "url" Then
                                            url = reader.Value
                                        End If
                                    End If
                                End If
                            End While
                        End If
                        reader.Close()
                    End Using
                    If versione.StartsWith("V") Then
                        Exit For
                    End If
                Catch ex As Exception
                    Thread.Sleep(1000)
                End Try
            Next
            'recupero versione esecuzione 
            Dim versCorr As Version = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version

            ' If every attempt failed, vServerRead is still Nothing and the check is reported as
            ' failed.
            If vServerRead Is Nothing Then
                mostraMsg(My.Resources.Resources.Aggiornamento, frmVisualizzaMessaggio.ModoErrore)
            ElseIf versCorr.CompareTo(vServerRead) < 0 Then
                'la versione corrente è piu bassa è possibile fare l'aggiornamento
                If mostraMsg(My.Resources.Resources.nuovaVersione, frmVisualizzaMessaggio.ModoRichiesta) Then
                    ' The download address is opened only when it is an http or https link.
                    If url.StartsWith("http://", StringComparison.OrdinalIgnoreCase) OrElse url.StartsWith("https://", StringComparison.OrdinalIgnoreCase) Then
                        System.Diagnostics.Process.Start(url)
                    End If
                End If
            Else
                mostraMsg(My.Resources.Resources.versioneAggiornata, frmVisualizzaMessaggio.ModoMessaggio)
            End If
        Catch ex As Exception
            mostraMsg(My.Resources.Resources.Aggiornamento, frmVisualizzaMessaggio.ModoErrore)
        End Try
    End Sub

    Private Sub ControllaAggiornamentoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ControllaAggiornamentoToolStripMenuItem.Click
        checkVersione()
    End Sub

    Private Sub UcProgetto1_Suona() Handles UcProgetto1.Suona
        ' Plays the file chosen by the configurator part.
        AxWindowsMediaPlayer1.URL = UcProgetto1.fileDaSuonare
    End Sub

    ''' <summary>
    ''' The exit events of all three parts lead back to the home menu.
    ''' </summary>
    Private Sub UcProgetto1_Uscita() Handles UcProgetto1.Uscita, UcDSdownload1.Esci, UcReport1.Esci
        mostraParte(UcDSprincipale1)
    End Sub

    ''' <summary>
    ''' Shows one part (home menu, configurator, datastore, reports) and hides the others.
    ''' </summary>
    Private Sub mostraParte(ByVal parte As Control)
        ' Sets visibility on each of the four parts, so passing any of them leaves exactly that
        ' one visible.
        For Each c As Control In New Control() {UcDSprincipale1, UcProgetto1, UcDSdownload1, UcReport1}
            c.Visible = c Is parte
        Next
    End Sub

    Private Sub UcDSprincipale1_cfgRTU() Handles UcDSprincipale1.cfgRTU
        mostraParte(UcProgetto1)
    End Sub

    Private Sub UcDSprincipale1_datastore() Handles UcDSprincipale1.datastore
        ' init runs before the part is shown, so it is prepared again each time it is opened from
        ' the home menu; the same applies to the reports part.
        UcDSdownload1.init()
        mostraParte(UcDSdownload1)
    End Sub

    Private Sub UcDSprincipale1_report() Handles UcDSprincipale1.report
        UcReport1.init()
        mostraParte(UcReport1)
    End Sub

    Private Sub UcDSdownload1_Suona() Handles UcDSdownload1.Suona
        ' Plays the SMS sound file supplied by the download part.
        Suona(UcDSdownload1.getFileSuonoSMS())
    End Sub
End Class
