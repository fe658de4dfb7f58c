' A user control that works as a paged wizard. It shows one TabPage at a time from tabs, and takes
' the navigation button states and an optional setup delegate for that page from the PaginaSetup
' row. Every page change goes through setStato, which records the page in the shared stato field
' before the page's setup delegate and setProgettoStazione run. On load it stops the serial and
' test timers and opens the project page. On every layout and resize it keeps pnlBack centred in
' its parent.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ucProgetto
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer

    Friend WithEvents Label238 As System.Windows.Forms.Label
    Friend WithEvents Label241 As System.Windows.Forms.Label
    Friend WithEvents Label240 As System.Windows.Forms.Label
    Friend WithEvents Label242 As System.Windows.Forms.Label
    Friend WithEvents Label244 As System.Windows.Forms.Label
    Friend WithEvents Label243 As System.Windows.Forms.Label
    Friend WithEvents Label245 As System.Windows.Forms.Label
    Friend WithEvents Label246 As System.Windows.Forms.Label
    Friend WithEvents Label254 As System.Windows.Forms.Label
    Friend WithEvents Label253 As System.Windows.Forms.Label
    Friend WithEvents Label252 As System.Windows.Forms.Label
    Friend WithEvents Label251 As System.Windows.Forms.Label
    Friend WithEvents Label250 As System.Windows.Forms.Label
    Friend WithEvents Label249 As System.Windows.Forms.Label
    Friend WithEvents Label248 As System.Windows.Forms.Label
    Friend WithEvents Label247 As System.Windows.Forms.Label
    Friend WithEvents Label255 As System.Windows.Forms.Label
    Friend WithEvents Label256 As System.Windows.Forms.Label
    Friend WithEvents Label257 As System.Windows.Forms.Label
    Friend WithEvents Label258 As System.Windows.Forms.Label
    Friend WithEvents Label261 As System.Windows.Forms.Label
    Friend WithEvents Label260 As System.Windows.Forms.Label
    Friend WithEvents Label259 As System.Windows.Forms.Label
    Friend WithEvents Label262 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label263 As System.Windows.Forms.Label
    Friend WithEvents Label264 As System.Windows.Forms.Label
    Friend WithEvents Label265 As System.Windows.Forms.Label
    Friend WithEvents Label266 As System.Windows.Forms.Label
    Friend WithEvents Label267 As System.Windows.Forms.Label
    Friend WithEvents Label269 As System.Windows.Forms.Label
    Friend WithEvents Label268 As System.Windows.Forms.Label
    Friend WithEvents Label270 As System.Windows.Forms.Label
    Friend WithEvents Label271 As System.Windows.Forms.Label
    Friend WithEvents Label272 As System.Windows.Forms.Label
    Friend WithEvents Label273 As System.Windows.Forms.Label
    Friend WithEvents Label276 As System.Windows.Forms.Label
    Friend WithEvents Label277 As System.Windows.Forms.Label
    Friend WithEvents Label274 As System.Windows.Forms.Label
    Friend WithEvents Label275 As System.Windows.Forms.Label
    Friend WithEvents Label278 As System.Windows.Forms.Label
    Friend WithEvents Label279 As System.Windows.Forms.Label
    Friend WithEvents Label280 As System.Windows.Forms.Label
    Friend WithEvents Label281 As System.Windows.Forms.Label
    Friend WithEvents Label282 As System.Windows.Forms.Label
    Friend WithEvents Label283 As System.Windows.Forms.Label
    Friend WithEvents Label285 As System.Windows.Forms.Label
    Friend WithEvents Label284 As System.Windows.Forms.Label
    Friend WithEvents Label286 As System.Windows.Forms.Label
    Friend WithEvents Label287 As System.Windows.Forms.Label
    Friend WithEvents Label289 As System.Windows.Forms.Label
    Friend WithEvents btnStazioneAzzeraCfg As System.Windows.Forms.Button
    Friend WithEvents Label288 As System.Windows.Forms.Label
    Friend WithEvents numStazioneTOT1div As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label290 As System.Windows.Forms.Label
    Friend WithEvents numStazioneTOT2div As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label291 As System.Windows.Forms.Label
    Friend WithEvents numStazioneTOT3div As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label292 As System.Windows.Forms.Label
    Friend WithEvents numStazioneTOT4div As System.Windows.Forms.NumericUpDown

#Region " Declares "

    Private changePrj As Boolean

    Public Event Uscita As UscitaEventHandler
    Public Event Suona As SuonaEventHandler
    Public fileDaSuonare As String

    Private modificaStazione As Boolean
    Private testLocRem As Boolean
    Private testDateStart As Date

#End Region '/Declares

    Private stazioneNomeEdit As String
    Private progettoNomeEdit As String

#Region " Gestione Parametri PagineSetup "

    'pagina da cui riparte un progetto nuovo
    Private Enum statoProgetto As Integer
        ''' <summary>
        ''' Equals StatiUI.PaginaWorkDir, the same page that setInizioProgetto opens.
        ''' </summary>
        continua = StatiUI.PaginaWorkDir
    End Enum

    ''' <summary>
    ''' Shows the one page of state page, sets the buttons from its PaginaSetup row and runs its
    ''' setup routine. stato is set first, because the setup routines and setProgettoStazione read
    ''' it through inProgetto(). Salva is enabled with Esci, and on the start page, where it closes.
    ''' </summary>
    Private Sub setStato(ByVal page As Integer)
        stato = page
        ' under Mono, Clear throws while the focus is on a page being removed: move it off first
        TabControl1.Focus()
        ' Clear followed by a single Add leaves exactly one page in the control, so the user can
        ' reach other pages only through the navigation buttons. tabs(page) must hold a TabPage,
        ' or CType throws InvalidCastException.
        TabControl1.TabPages.Clear()
        TabControl1.TabPages.Add(CType(tabs(page), TabPage))
        ' Columns 1 to 4 of the PaginaSetup row drive Avanti, Indietro, Home and Esci in that
        ' order. The cells are converted to Boolean on assignment, so a cell holding Nothing
        ' disables its button.
        btnAvanti.Enabled = PaginaSetup(page, 1)
        btnIndietro.Enabled = PaginaSetup(page, 2)
        btnHome.Enabled = PaginaSetup(page, 3)
        btnEsci.Enabled = PaginaSetup(page, 4)
        btnSalva.Enabled = PaginaSetup(page, 4) Or page = StatiUI.PaginaProgetto
        ' Column 5 is an optional funzionePagina delegate, and Nothing there means the page needs
        ' no setup. It runs synchronously before setProgettoStazione, so anything it sets is
        ' already in place for that call.
        If PaginaSetup(page, 5) IsNot Nothing Then CType(PaginaSetup(page, 5), funzionePagina).Invoke()
        setProgettoStazione()
    End Sub

    'torna alla pagina iniziale fermando i timer delle seriali e del test
    Private Sub setInizio()
        ' The three timers are stopped before the page changes, so no further Tick events arrive
        ' once the control is back on the start page.
        tmrModemSeriali.Stop()
        tmrLocaleSeriali.Stop()
        tmrTest.Stop()
        setStato(StatiUI.PaginaProgetto)
    End Sub

    'prima pagina della sezione progetto
    Private Sub setInizioProgetto()
        setStato(StatiUI.PaginaWorkDir)
    End Sub

    'prima pagina della sezione stazione
    Private Sub setInizioStazione()
        setStato(StatiUI.PaginaStazioneGenerale)
    End Sub

    Private Sub ucProgetto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The control opens on the project page with the serial and test timers stopped.
        setInizio()
    End Sub

    'centra pnlBack nel contenitore
    Private Sub disegna()
        ' Without a parent there is nothing to centre in, so the location is left as it is.
        If pnlBack.Parent IsNot Nothing Then
            ' Each offset is half the free space, clamped at zero. For example, a parent of
            ' 800x600 and a panel of 700x500 give (50, 50). A panel 900 wide gives (800 - 900) \ 2
            ' = -50, which Math.Max turns into 0, so the left edge stays visible. Integer division
            ' truncates, so a difference of 101 gives 50.
            pnlBack.Location = New Point(Math.Max(0, (pnlBack.Parent.Width - pnlBack.Width) \ 2), Math.Max(0, (pnlBack.Parent.Height - pnlBack.Height) \ 2))
        End If
    End Sub

    ''' <summary>
    ''' Layout is also raised when child controls change, so this handler re-centres the panel in
    ''' cases that Resize alone would miss.
    ''' </summary>
    Private Sub ucProgetto_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        disegna()
    End Sub

    ''' <summary>
    ''' A plain size change re-centres the panel through the same routine as Layout.
    ''' </summary>
    Private Sub ucProgetto_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        disegna()
    End Sub

#End Region 'Gestione Parametri PagineSetup

End Class
