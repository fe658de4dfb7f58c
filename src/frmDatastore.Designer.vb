<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDatastore
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDatastore))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.EsciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LinguaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VisualizzaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoggerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InformazioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpInLineaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControllaAggiornamentoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.UcProgetto1 = New MICRO_RTU_GP_CONFIGURATOR.ucProgetto()
        Me.UcDSprincipale1 = New MICRO_RTU_GP_CONFIGURATOR.ucDSprincipale()
        Me.UcDSdownload1 = New MICRO_RTU_GP_CONFIGURATOR.ucDSdownload()
        Me.UcReport1 = New MICRO_RTU_GP_CONFIGURATOR.ucReport()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AccessibleDescription = Nothing
        Me.MenuStrip1.AccessibleName = Nothing
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.BackgroundImage = Nothing
        Me.MenuStrip1.Font = Nothing
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EsciToolStripMenuItem, Me.LinguaToolStripMenuItem, Me.VisualizzaToolStripMenuItem, Me.InformazioniToolStripMenuItem, Me.ToolStripMenuItem1})
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'EsciToolStripMenuItem
        '
        Me.EsciToolStripMenuItem.AccessibleDescription = Nothing
        Me.EsciToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.EsciToolStripMenuItem, "EsciToolStripMenuItem")
        Me.EsciToolStripMenuItem.BackgroundImage = Nothing
        Me.EsciToolStripMenuItem.Name = "EsciToolStripMenuItem"
        Me.EsciToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'LinguaToolStripMenuItem
        '
        Me.LinguaToolStripMenuItem.AccessibleDescription = Nothing
        Me.LinguaToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.LinguaToolStripMenuItem, "LinguaToolStripMenuItem")
        Me.LinguaToolStripMenuItem.BackgroundImage = Nothing
        Me.LinguaToolStripMenuItem.Name = "LinguaToolStripMenuItem"
        Me.LinguaToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'VisualizzaToolStripMenuItem
        '
        Me.VisualizzaToolStripMenuItem.AccessibleDescription = Nothing
        Me.VisualizzaToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.VisualizzaToolStripMenuItem, "VisualizzaToolStripMenuItem")
        Me.VisualizzaToolStripMenuItem.BackgroundImage = Nothing
        Me.VisualizzaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoggerToolStripMenuItem})
        Me.VisualizzaToolStripMenuItem.Name = "VisualizzaToolStripMenuItem"
        Me.VisualizzaToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'LoggerToolStripMenuItem
        '
        Me.LoggerToolStripMenuItem.AccessibleDescription = Nothing
        Me.LoggerToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.LoggerToolStripMenuItem, "LoggerToolStripMenuItem")
        Me.LoggerToolStripMenuItem.BackgroundImage = Nothing
        Me.LoggerToolStripMenuItem.Checked = True
        Me.LoggerToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.LoggerToolStripMenuItem.Name = "LoggerToolStripMenuItem"
        Me.LoggerToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'InformazioniToolStripMenuItem
        '
        Me.InformazioniToolStripMenuItem.AccessibleDescription = Nothing
        Me.InformazioniToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.InformazioniToolStripMenuItem, "InformazioniToolStripMenuItem")
        Me.InformazioniToolStripMenuItem.BackgroundImage = Nothing
        Me.InformazioniToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpInLineaToolStripMenuItem, Me.ControllaAggiornamentoToolStripMenuItem})
        Me.InformazioniToolStripMenuItem.Name = "InformazioniToolStripMenuItem"
        Me.InformazioniToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'HelpInLineaToolStripMenuItem
        '
        Me.HelpInLineaToolStripMenuItem.AccessibleDescription = Nothing
        Me.HelpInLineaToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.HelpInLineaToolStripMenuItem, "HelpInLineaToolStripMenuItem")
        Me.HelpInLineaToolStripMenuItem.BackgroundImage = Nothing
        Me.HelpInLineaToolStripMenuItem.Name = "HelpInLineaToolStripMenuItem"
        Me.HelpInLineaToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'ControllaAggiornamentoToolStripMenuItem
        '
        Me.ControllaAggiornamentoToolStripMenuItem.AccessibleDescription = Nothing
        Me.ControllaAggiornamentoToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.ControllaAggiornamentoToolStripMenuItem, "ControllaAggiornamentoToolStripMenuItem")
        Me.ControllaAggiornamentoToolStripMenuItem.BackgroundImage = Nothing
        Me.ControllaAggiornamentoToolStripMenuItem.Name = "ControllaAggiornamentoToolStripMenuItem"
        Me.ControllaAggiornamentoToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.AccessibleDescription = Nothing
        Me.ToolStripMenuItem1.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        Me.ToolStripMenuItem1.BackgroundImage = Nothing
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.ShortcutKeyDisplayString = Nothing
        '
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.AccessibleDescription = Nothing
        Me.AxWindowsMediaPlayer1.AccessibleName = Nothing
        resources.ApplyResources(Me.AxWindowsMediaPlayer1, "AxWindowsMediaPlayer1")
        Me.AxWindowsMediaPlayer1.Font = Nothing
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        '
        'UcProgetto1
        '
        Me.UcProgetto1.AccessibleDescription = Nothing
        Me.UcProgetto1.AccessibleName = Nothing
        resources.ApplyResources(Me.UcProgetto1, "UcProgetto1")
        Me.UcProgetto1.BackgroundImage = Nothing
        Me.UcProgetto1.Font = Nothing
        Me.UcProgetto1.Name = "UcProgetto1"
        '
        'UcDSprincipale1, UcDSdownload1, UcReport1: one part shows at a time, in the same place as UcProgetto1
        '
        Me.UcDSprincipale1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcDSprincipale1.Name = "UcDSprincipale1"
        Me.UcDSdownload1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcDSdownload1.Name = "UcDSdownload1"
        Me.UcReport1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcReport1.Name = "UcReport1"
        '
        'frmDatastore
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.UcProgetto1)
        Me.Controls.Add(Me.UcDSprincipale1)
        Me.Controls.Add(Me.UcDSdownload1)
        Me.Controls.Add(Me.UcReport1)
        Me.Controls.Add(Me.AxWindowsMediaPlayer1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmDatastore"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents EsciToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VisualizzaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoggerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InformazioniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpInLineaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ControllaAggiornamentoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinguaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UcProgetto1 As MICRO_RTU_GP_CONFIGURATOR.ucProgetto
    Friend WithEvents UcDSprincipale1 As MICRO_RTU_GP_CONFIGURATOR.ucDSprincipale
    Friend WithEvents UcDSdownload1 As MICRO_RTU_GP_CONFIGURATOR.ucDSdownload
    Friend WithEvents UcReport1 As MICRO_RTU_GP_CONFIGURATOR.ucReport
End Class
