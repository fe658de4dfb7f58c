<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EventiAbilitazione
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EventiAbilitazione))
        Me.pnl1 = New System.Windows.Forms.Panel()
        Me.EventiAbilitazioneItem32 = New MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem()
        Me.EventiAbilitazioneItem31 = New MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem()
        Me.EventiAbilitazioneItem30 = New MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem()
        Me.EventiAbilitazioneItem29 = New MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem()
        Me.EventiAbilitazioneItem28 = New MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem()
        Me.EventiAbilitazioneItem27 = New MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem()
        Me.EventiAbilitazioneItem26 = New MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem()
        Me.EventiAbilitazioneItem25 = New MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem()
        Me.EventiAbilitazioneItem24 = New MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem()
        Me.EventiAbilitazioneItem23 = New MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem()
        Me.EventiAbilitazioneItem22 = New MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem()
        Me.EventiAbilitazioneItem21 = New MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem()
        Me.EventiAbilitazioneItem20 = New MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem()
        Me.EventiAbilitazioneItem19 = New MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem()
        Me.EventiAbilitazioneItem18 = New MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem()
        Me.EventiAbilitazioneItem17 = New MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem()
        Me.EventiAbilitazioneItem16 = New MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem()
        Me.EventiAbilitazioneItem15 = New MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem()
        Me.EventiAbilitazioneItem14 = New MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem()
        Me.EventiAbilitazioneItem13 = New MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem()
        Me.EventiAbilitazioneItem12 = New MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem()
        Me.EventiAbilitazioneItem11 = New MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem()
        Me.EventiAbilitazioneItem10 = New MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem()
        Me.EventiAbilitazioneItem9 = New MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem()
        Me.EventiAbilitazioneItem8 = New MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem()
        Me.EventiAbilitazioneItem7 = New MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem()
        Me.EventiAbilitazioneItem6 = New MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem()
        Me.EventiAbilitazioneItem5 = New MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem()
        Me.EventiAbilitazioneItem4 = New MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem()
        Me.EventiAbilitazioneItem3 = New MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem()
        Me.EventiAbilitazioneItem2 = New MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem()
        Me.EventiAbilitazioneItem1 = New MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem()
        Me.Label239 = New System.Windows.Forms.Label()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.Label238 = New System.Windows.Forms.Label()
        Me.Label241 = New System.Windows.Forms.Label()
        Me.Label242 = New System.Windows.Forms.Label()
        Me.Label243 = New System.Windows.Forms.Label()
        Me.Label244 = New System.Windows.Forms.Label()
        Me.Label245 = New System.Windows.Forms.Label()
        Me.Label246 = New System.Windows.Forms.Label()
        Me.Label247 = New System.Windows.Forms.Label()
        Me.Label248 = New System.Windows.Forms.Label()
        Me.Label249 = New System.Windows.Forms.Label()
        Me.Label250 = New System.Windows.Forms.Label()
        Me.Label251 = New System.Windows.Forms.Label()
        Me.Label252 = New System.Windows.Forms.Label()
        Me.Label253 = New System.Windows.Forms.Label()
        Me.Label254 = New System.Windows.Forms.Label()
        Me.Label255 = New System.Windows.Forms.Label()
        Me.Label256 = New System.Windows.Forms.Label()
        Me.Label257 = New System.Windows.Forms.Label()
        Me.Label258 = New System.Windows.Forms.Label()
        Me.Label259 = New System.Windows.Forms.Label()
        Me.Label260 = New System.Windows.Forms.Label()
        Me.Label261 = New System.Windows.Forms.Label()
        Me.Label262 = New System.Windows.Forms.Label()
        Me.Label263 = New System.Windows.Forms.Label()
        Me.Label264 = New System.Windows.Forms.Label()
        Me.Label265 = New System.Windows.Forms.Label()
        Me.Label266 = New System.Windows.Forms.Label()
        Me.Label267 = New System.Windows.Forms.Label()
        Me.Label268 = New System.Windows.Forms.Label()
        Me.Label269 = New System.Windows.Forms.Label()
        Me.Label270 = New System.Windows.Forms.Label()
        Me.Label271 = New System.Windows.Forms.Label()
        Me.Label272 = New System.Windows.Forms.Label()
        Me.Label273 = New System.Windows.Forms.Label()
        Me.pnl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl1
        '
        Me.pnl1.AccessibleDescription = Nothing
        Me.pnl1.AccessibleName = Nothing
        resources.ApplyResources(Me.pnl1, "pnl1")
        Me.pnl1.BackgroundImage = Nothing
        Me.pnl1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl1.Controls.Add(Me.EventiAbilitazioneItem32)
        Me.pnl1.Controls.Add(Me.EventiAbilitazioneItem31)
        Me.pnl1.Controls.Add(Me.EventiAbilitazioneItem30)
        Me.pnl1.Controls.Add(Me.EventiAbilitazioneItem29)
        Me.pnl1.Controls.Add(Me.EventiAbilitazioneItem28)
        Me.pnl1.Controls.Add(Me.EventiAbilitazioneItem27)
        Me.pnl1.Controls.Add(Me.EventiAbilitazioneItem26)
        Me.pnl1.Controls.Add(Me.EventiAbilitazioneItem25)
        Me.pnl1.Controls.Add(Me.EventiAbilitazioneItem24)
        Me.pnl1.Controls.Add(Me.EventiAbilitazioneItem23)
        Me.pnl1.Controls.Add(Me.EventiAbilitazioneItem22)
        Me.pnl1.Controls.Add(Me.EventiAbilitazioneItem21)
        Me.pnl1.Controls.Add(Me.EventiAbilitazioneItem20)
        Me.pnl1.Controls.Add(Me.EventiAbilitazioneItem19)
        Me.pnl1.Controls.Add(Me.EventiAbilitazioneItem18)
        Me.pnl1.Controls.Add(Me.EventiAbilitazioneItem17)
        Me.pnl1.Controls.Add(Me.EventiAbilitazioneItem16)
        Me.pnl1.Controls.Add(Me.EventiAbilitazioneItem15)
        Me.pnl1.Controls.Add(Me.EventiAbilitazioneItem14)
        Me.pnl1.Controls.Add(Me.EventiAbilitazioneItem13)
        Me.pnl1.Controls.Add(Me.EventiAbilitazioneItem12)
        Me.pnl1.Controls.Add(Me.EventiAbilitazioneItem11)
        Me.pnl1.Controls.Add(Me.EventiAbilitazioneItem10)
        Me.pnl1.Controls.Add(Me.EventiAbilitazioneItem9)
        Me.pnl1.Controls.Add(Me.EventiAbilitazioneItem8)
        Me.pnl1.Controls.Add(Me.EventiAbilitazioneItem7)
        Me.pnl1.Controls.Add(Me.EventiAbilitazioneItem6)
        Me.pnl1.Controls.Add(Me.EventiAbilitazioneItem5)
        Me.pnl1.Controls.Add(Me.EventiAbilitazioneItem4)
        Me.pnl1.Controls.Add(Me.EventiAbilitazioneItem3)
        Me.pnl1.Controls.Add(Me.EventiAbilitazioneItem2)
        Me.pnl1.Controls.Add(Me.EventiAbilitazioneItem1)
        Me.pnl1.Controls.Add(Me.Label239)
        Me.pnl1.Controls.Add(Me.Label203)
        Me.pnl1.Controls.Add(Me.Label171)
        Me.pnl1.Controls.Add(Me.Label200)
        Me.pnl1.Controls.Add(Me.Label201)
        Me.pnl1.Controls.Add(Me.Label202)
        Me.pnl1.Controls.Add(Me.Label238)
        Me.pnl1.Controls.Add(Me.Label241)
        Me.pnl1.Controls.Add(Me.Label242)
        Me.pnl1.Controls.Add(Me.Label243)
        Me.pnl1.Controls.Add(Me.Label244)
        Me.pnl1.Controls.Add(Me.Label245)
        Me.pnl1.Controls.Add(Me.Label246)
        Me.pnl1.Controls.Add(Me.Label247)
        Me.pnl1.Controls.Add(Me.Label248)
        Me.pnl1.Controls.Add(Me.Label249)
        Me.pnl1.Controls.Add(Me.Label250)
        Me.pnl1.Controls.Add(Me.Label251)
        Me.pnl1.Controls.Add(Me.Label252)
        Me.pnl1.Controls.Add(Me.Label253)
        Me.pnl1.Controls.Add(Me.Label254)
        Me.pnl1.Controls.Add(Me.Label255)
        Me.pnl1.Controls.Add(Me.Label256)
        Me.pnl1.Controls.Add(Me.Label257)
        Me.pnl1.Controls.Add(Me.Label258)
        Me.pnl1.Controls.Add(Me.Label259)
        Me.pnl1.Controls.Add(Me.Label260)
        Me.pnl1.Controls.Add(Me.Label261)
        Me.pnl1.Controls.Add(Me.Label262)
        Me.pnl1.Controls.Add(Me.Label263)
        Me.pnl1.Controls.Add(Me.Label264)
        Me.pnl1.Controls.Add(Me.Label265)
        Me.pnl1.Controls.Add(Me.Label266)
        Me.pnl1.Controls.Add(Me.Label267)
        Me.pnl1.Controls.Add(Me.Label268)
        Me.pnl1.Controls.Add(Me.Label269)
        Me.pnl1.Controls.Add(Me.Label270)
        Me.pnl1.Controls.Add(Me.Label271)
        Me.pnl1.Controls.Add(Me.Label272)
        Me.pnl1.Controls.Add(Me.Label273)
        Me.pnl1.Font = Nothing
        Me.pnl1.Name = "pnl1"
        '
        'EventiAbilitazioneItem32
        '
        Me.EventiAbilitazioneItem32.AccessibleDescription = Nothing
        Me.EventiAbilitazioneItem32.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiAbilitazioneItem32, "EventiAbilitazioneItem32")
        Me.EventiAbilitazioneItem32.BackgroundImage = Nothing
        Me.EventiAbilitazioneItem32.Font = Nothing
        Me.EventiAbilitazioneItem32.Name = "EventiAbilitazioneItem32"
        '
        'EventiAbilitazioneItem31
        '
        Me.EventiAbilitazioneItem31.AccessibleDescription = Nothing
        Me.EventiAbilitazioneItem31.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiAbilitazioneItem31, "EventiAbilitazioneItem31")
        Me.EventiAbilitazioneItem31.BackgroundImage = Nothing
        Me.EventiAbilitazioneItem31.Font = Nothing
        Me.EventiAbilitazioneItem31.Name = "EventiAbilitazioneItem31"
        '
        'EventiAbilitazioneItem30
        '
        Me.EventiAbilitazioneItem30.AccessibleDescription = Nothing
        Me.EventiAbilitazioneItem30.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiAbilitazioneItem30, "EventiAbilitazioneItem30")
        Me.EventiAbilitazioneItem30.BackgroundImage = Nothing
        Me.EventiAbilitazioneItem30.Font = Nothing
        Me.EventiAbilitazioneItem30.Name = "EventiAbilitazioneItem30"
        '
        'EventiAbilitazioneItem29
        '
        Me.EventiAbilitazioneItem29.AccessibleDescription = Nothing
        Me.EventiAbilitazioneItem29.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiAbilitazioneItem29, "EventiAbilitazioneItem29")
        Me.EventiAbilitazioneItem29.BackgroundImage = Nothing
        Me.EventiAbilitazioneItem29.Font = Nothing
        Me.EventiAbilitazioneItem29.Name = "EventiAbilitazioneItem29"
        '
        'EventiAbilitazioneItem28
        '
        Me.EventiAbilitazioneItem28.AccessibleDescription = Nothing
        Me.EventiAbilitazioneItem28.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiAbilitazioneItem28, "EventiAbilitazioneItem28")
        Me.EventiAbilitazioneItem28.BackgroundImage = Nothing
        Me.EventiAbilitazioneItem28.Font = Nothing
        Me.EventiAbilitazioneItem28.Name = "EventiAbilitazioneItem28"
        '
        'EventiAbilitazioneItem27
        '
        Me.EventiAbilitazioneItem27.AccessibleDescription = Nothing
        Me.EventiAbilitazioneItem27.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiAbilitazioneItem27, "EventiAbilitazioneItem27")
        Me.EventiAbilitazioneItem27.BackgroundImage = Nothing
        Me.EventiAbilitazioneItem27.Font = Nothing
        Me.EventiAbilitazioneItem27.Name = "EventiAbilitazioneItem27"
        '
        'EventiAbilitazioneItem26
        '
        Me.EventiAbilitazioneItem26.AccessibleDescription = Nothing
        Me.EventiAbilitazioneItem26.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiAbilitazioneItem26, "EventiAbilitazioneItem26")
        Me.EventiAbilitazioneItem26.BackgroundImage = Nothing
        Me.EventiAbilitazioneItem26.Font = Nothing
        Me.EventiAbilitazioneItem26.Name = "EventiAbilitazioneItem26"
        '
        'EventiAbilitazioneItem25
        '
        Me.EventiAbilitazioneItem25.AccessibleDescription = Nothing
        Me.EventiAbilitazioneItem25.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiAbilitazioneItem25, "EventiAbilitazioneItem25")
        Me.EventiAbilitazioneItem25.BackgroundImage = Nothing
        Me.EventiAbilitazioneItem25.Font = Nothing
        Me.EventiAbilitazioneItem25.Name = "EventiAbilitazioneItem25"
        '
        'EventiAbilitazioneItem24
        '
        Me.EventiAbilitazioneItem24.AccessibleDescription = Nothing
        Me.EventiAbilitazioneItem24.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiAbilitazioneItem24, "EventiAbilitazioneItem24")
        Me.EventiAbilitazioneItem24.BackgroundImage = Nothing
        Me.EventiAbilitazioneItem24.Font = Nothing
        Me.EventiAbilitazioneItem24.Name = "EventiAbilitazioneItem24"
        '
        'EventiAbilitazioneItem23
        '
        Me.EventiAbilitazioneItem23.AccessibleDescription = Nothing
        Me.EventiAbilitazioneItem23.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiAbilitazioneItem23, "EventiAbilitazioneItem23")
        Me.EventiAbilitazioneItem23.BackgroundImage = Nothing
        Me.EventiAbilitazioneItem23.Font = Nothing
        Me.EventiAbilitazioneItem23.Name = "EventiAbilitazioneItem23"
        '
        'EventiAbilitazioneItem22
        '
        Me.EventiAbilitazioneItem22.AccessibleDescription = Nothing
        Me.EventiAbilitazioneItem22.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiAbilitazioneItem22, "EventiAbilitazioneItem22")
        Me.EventiAbilitazioneItem22.BackgroundImage = Nothing
        Me.EventiAbilitazioneItem22.Font = Nothing
        Me.EventiAbilitazioneItem22.Name = "EventiAbilitazioneItem22"
        '
        'EventiAbilitazioneItem21
        '
        Me.EventiAbilitazioneItem21.AccessibleDescription = Nothing
        Me.EventiAbilitazioneItem21.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiAbilitazioneItem21, "EventiAbilitazioneItem21")
        Me.EventiAbilitazioneItem21.BackgroundImage = Nothing
        Me.EventiAbilitazioneItem21.Font = Nothing
        Me.EventiAbilitazioneItem21.Name = "EventiAbilitazioneItem21"
        '
        'EventiAbilitazioneItem20
        '
        Me.EventiAbilitazioneItem20.AccessibleDescription = Nothing
        Me.EventiAbilitazioneItem20.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiAbilitazioneItem20, "EventiAbilitazioneItem20")
        Me.EventiAbilitazioneItem20.BackgroundImage = Nothing
        Me.EventiAbilitazioneItem20.Font = Nothing
        Me.EventiAbilitazioneItem20.Name = "EventiAbilitazioneItem20"
        '
        'EventiAbilitazioneItem19
        '
        Me.EventiAbilitazioneItem19.AccessibleDescription = Nothing
        Me.EventiAbilitazioneItem19.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiAbilitazioneItem19, "EventiAbilitazioneItem19")
        Me.EventiAbilitazioneItem19.BackgroundImage = Nothing
        Me.EventiAbilitazioneItem19.Font = Nothing
        Me.EventiAbilitazioneItem19.Name = "EventiAbilitazioneItem19"
        '
        'EventiAbilitazioneItem18
        '
        Me.EventiAbilitazioneItem18.AccessibleDescription = Nothing
        Me.EventiAbilitazioneItem18.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiAbilitazioneItem18, "EventiAbilitazioneItem18")
        Me.EventiAbilitazioneItem18.BackgroundImage = Nothing
        Me.EventiAbilitazioneItem18.Font = Nothing
        Me.EventiAbilitazioneItem18.Name = "EventiAbilitazioneItem18"
        '
        'EventiAbilitazioneItem17
        '
        Me.EventiAbilitazioneItem17.AccessibleDescription = Nothing
        Me.EventiAbilitazioneItem17.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiAbilitazioneItem17, "EventiAbilitazioneItem17")
        Me.EventiAbilitazioneItem17.BackgroundImage = Nothing
        Me.EventiAbilitazioneItem17.Font = Nothing
        Me.EventiAbilitazioneItem17.Name = "EventiAbilitazioneItem17"
        '
        'EventiAbilitazioneItem16
        '
        Me.EventiAbilitazioneItem16.AccessibleDescription = Nothing
        Me.EventiAbilitazioneItem16.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiAbilitazioneItem16, "EventiAbilitazioneItem16")
        Me.EventiAbilitazioneItem16.BackgroundImage = Nothing
        Me.EventiAbilitazioneItem16.Font = Nothing
        Me.EventiAbilitazioneItem16.Name = "EventiAbilitazioneItem16"
        '
        'EventiAbilitazioneItem15
        '
        Me.EventiAbilitazioneItem15.AccessibleDescription = Nothing
        Me.EventiAbilitazioneItem15.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiAbilitazioneItem15, "EventiAbilitazioneItem15")
        Me.EventiAbilitazioneItem15.BackgroundImage = Nothing
        Me.EventiAbilitazioneItem15.Font = Nothing
        Me.EventiAbilitazioneItem15.Name = "EventiAbilitazioneItem15"
        '
        'EventiAbilitazioneItem14
        '
        Me.EventiAbilitazioneItem14.AccessibleDescription = Nothing
        Me.EventiAbilitazioneItem14.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiAbilitazioneItem14, "EventiAbilitazioneItem14")
        Me.EventiAbilitazioneItem14.BackgroundImage = Nothing
        Me.EventiAbilitazioneItem14.Font = Nothing
        Me.EventiAbilitazioneItem14.Name = "EventiAbilitazioneItem14"
        '
        'EventiAbilitazioneItem13
        '
        Me.EventiAbilitazioneItem13.AccessibleDescription = Nothing
        Me.EventiAbilitazioneItem13.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiAbilitazioneItem13, "EventiAbilitazioneItem13")
        Me.EventiAbilitazioneItem13.BackgroundImage = Nothing
        Me.EventiAbilitazioneItem13.Font = Nothing
        Me.EventiAbilitazioneItem13.Name = "EventiAbilitazioneItem13"
        '
        'EventiAbilitazioneItem12
        '
        Me.EventiAbilitazioneItem12.AccessibleDescription = Nothing
        Me.EventiAbilitazioneItem12.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiAbilitazioneItem12, "EventiAbilitazioneItem12")
        Me.EventiAbilitazioneItem12.BackgroundImage = Nothing
        Me.EventiAbilitazioneItem12.Font = Nothing
        Me.EventiAbilitazioneItem12.Name = "EventiAbilitazioneItem12"
        '
        'EventiAbilitazioneItem11
        '
        Me.EventiAbilitazioneItem11.AccessibleDescription = Nothing
        Me.EventiAbilitazioneItem11.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiAbilitazioneItem11, "EventiAbilitazioneItem11")
        Me.EventiAbilitazioneItem11.BackgroundImage = Nothing
        Me.EventiAbilitazioneItem11.Font = Nothing
        Me.EventiAbilitazioneItem11.Name = "EventiAbilitazioneItem11"
        '
        'EventiAbilitazioneItem10
        '
        Me.EventiAbilitazioneItem10.AccessibleDescription = Nothing
        Me.EventiAbilitazioneItem10.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiAbilitazioneItem10, "EventiAbilitazioneItem10")
        Me.EventiAbilitazioneItem10.BackgroundImage = Nothing
        Me.EventiAbilitazioneItem10.Font = Nothing
        Me.EventiAbilitazioneItem10.Name = "EventiAbilitazioneItem10"
        '
        'EventiAbilitazioneItem9
        '
        Me.EventiAbilitazioneItem9.AccessibleDescription = Nothing
        Me.EventiAbilitazioneItem9.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiAbilitazioneItem9, "EventiAbilitazioneItem9")
        Me.EventiAbilitazioneItem9.BackgroundImage = Nothing
        Me.EventiAbilitazioneItem9.Font = Nothing
        Me.EventiAbilitazioneItem9.Name = "EventiAbilitazioneItem9"
        '
        'EventiAbilitazioneItem8
        '
        Me.EventiAbilitazioneItem8.AccessibleDescription = Nothing
        Me.EventiAbilitazioneItem8.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiAbilitazioneItem8, "EventiAbilitazioneItem8")
        Me.EventiAbilitazioneItem8.BackgroundImage = Nothing
        Me.EventiAbilitazioneItem8.Font = Nothing
        Me.EventiAbilitazioneItem8.Name = "EventiAbilitazioneItem8"
        '
        'EventiAbilitazioneItem7
        '
        Me.EventiAbilitazioneItem7.AccessibleDescription = Nothing
        Me.EventiAbilitazioneItem7.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiAbilitazioneItem7, "EventiAbilitazioneItem7")
        Me.EventiAbilitazioneItem7.BackgroundImage = Nothing
        Me.EventiAbilitazioneItem7.Font = Nothing
        Me.EventiAbilitazioneItem7.Name = "EventiAbilitazioneItem7"
        '
        'EventiAbilitazioneItem6
        '
        Me.EventiAbilitazioneItem6.AccessibleDescription = Nothing
        Me.EventiAbilitazioneItem6.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiAbilitazioneItem6, "EventiAbilitazioneItem6")
        Me.EventiAbilitazioneItem6.BackgroundImage = Nothing
        Me.EventiAbilitazioneItem6.Font = Nothing
        Me.EventiAbilitazioneItem6.Name = "EventiAbilitazioneItem6"
        '
        'EventiAbilitazioneItem5
        '
        Me.EventiAbilitazioneItem5.AccessibleDescription = Nothing
        Me.EventiAbilitazioneItem5.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiAbilitazioneItem5, "EventiAbilitazioneItem5")
        Me.EventiAbilitazioneItem5.BackgroundImage = Nothing
        Me.EventiAbilitazioneItem5.Font = Nothing
        Me.EventiAbilitazioneItem5.Name = "EventiAbilitazioneItem5"
        '
        'EventiAbilitazioneItem4
        '
        Me.EventiAbilitazioneItem4.AccessibleDescription = Nothing
        Me.EventiAbilitazioneItem4.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiAbilitazioneItem4, "EventiAbilitazioneItem4")
        Me.EventiAbilitazioneItem4.BackgroundImage = Nothing
        Me.EventiAbilitazioneItem4.Font = Nothing
        Me.EventiAbilitazioneItem4.Name = "EventiAbilitazioneItem4"
        '
        'EventiAbilitazioneItem3
        '
        Me.EventiAbilitazioneItem3.AccessibleDescription = Nothing
        Me.EventiAbilitazioneItem3.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiAbilitazioneItem3, "EventiAbilitazioneItem3")
        Me.EventiAbilitazioneItem3.BackgroundImage = Nothing
        Me.EventiAbilitazioneItem3.Font = Nothing
        Me.EventiAbilitazioneItem3.Name = "EventiAbilitazioneItem3"
        '
        'EventiAbilitazioneItem2
        '
        Me.EventiAbilitazioneItem2.AccessibleDescription = Nothing
        Me.EventiAbilitazioneItem2.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiAbilitazioneItem2, "EventiAbilitazioneItem2")
        Me.EventiAbilitazioneItem2.BackgroundImage = Nothing
        Me.EventiAbilitazioneItem2.Font = Nothing
        Me.EventiAbilitazioneItem2.Name = "EventiAbilitazioneItem2"
        '
        'EventiAbilitazioneItem1
        '
        Me.EventiAbilitazioneItem1.AccessibleDescription = Nothing
        Me.EventiAbilitazioneItem1.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiAbilitazioneItem1, "EventiAbilitazioneItem1")
        Me.EventiAbilitazioneItem1.BackgroundImage = Nothing
        Me.EventiAbilitazioneItem1.Font = Nothing
        Me.EventiAbilitazioneItem1.Name = "EventiAbilitazioneItem1"
        '
        'Label239
        '
        Me.Label239.AccessibleDescription = Nothing
        Me.Label239.AccessibleName = Nothing
        resources.ApplyResources(Me.Label239, "Label239")
        Me.Label239.Name = "Label239"
        '
        'Label203
        '
        Me.Label203.AccessibleDescription = Nothing
        Me.Label203.AccessibleName = Nothing
        resources.ApplyResources(Me.Label203, "Label203")
        Me.Label203.Name = "Label203"
        '
        'Label171
        '
        Me.Label171.AccessibleDescription = Nothing
        Me.Label171.AccessibleName = Nothing
        resources.ApplyResources(Me.Label171, "Label171")
        Me.Label171.Name = "Label171"
        '
        'Label200
        '
        Me.Label200.AccessibleDescription = Nothing
        Me.Label200.AccessibleName = Nothing
        resources.ApplyResources(Me.Label200, "Label200")
        Me.Label200.Name = "Label200"
        '
        'Label201
        '
        Me.Label201.AccessibleDescription = Nothing
        Me.Label201.AccessibleName = Nothing
        resources.ApplyResources(Me.Label201, "Label201")
        Me.Label201.Name = "Label201"
        '
        'Label202
        '
        Me.Label202.AccessibleDescription = Nothing
        Me.Label202.AccessibleName = Nothing
        resources.ApplyResources(Me.Label202, "Label202")
        Me.Label202.Name = "Label202"
        '
        'Label238
        '
        Me.Label238.AccessibleDescription = Nothing
        Me.Label238.AccessibleName = Nothing
        resources.ApplyResources(Me.Label238, "Label238")
        Me.Label238.Name = "Label238"
        '
        'Label241
        '
        Me.Label241.AccessibleDescription = Nothing
        Me.Label241.AccessibleName = Nothing
        resources.ApplyResources(Me.Label241, "Label241")
        Me.Label241.Name = "Label241"
        '
        'Label242
        '
        Me.Label242.AccessibleDescription = Nothing
        Me.Label242.AccessibleName = Nothing
        resources.ApplyResources(Me.Label242, "Label242")
        Me.Label242.Name = "Label242"
        '
        'Label243
        '
        Me.Label243.AccessibleDescription = Nothing
        Me.Label243.AccessibleName = Nothing
        resources.ApplyResources(Me.Label243, "Label243")
        Me.Label243.Name = "Label243"
        '
        'Label244
        '
        Me.Label244.AccessibleDescription = Nothing
        Me.Label244.AccessibleName = Nothing
        resources.ApplyResources(Me.Label244, "Label244")
        Me.Label244.Name = "Label244"
        '
        'Label245
        '
        Me.Label245.AccessibleDescription = Nothing
        Me.Label245.AccessibleName = Nothing
        resources.ApplyResources(Me.Label245, "Label245")
        Me.Label245.Name = "Label245"
        '
        'Label246
        '
        Me.Label246.AccessibleDescription = Nothing
        Me.Label246.AccessibleName = Nothing
        resources.ApplyResources(Me.Label246, "Label246")
        Me.Label246.Name = "Label246"
        '
        'Label247
        '
        Me.Label247.AccessibleDescription = Nothing
        Me.Label247.AccessibleName = Nothing
        resources.ApplyResources(Me.Label247, "Label247")
        Me.Label247.Name = "Label247"
        '
        'Label248
        '
        Me.Label248.AccessibleDescription = Nothing
        Me.Label248.AccessibleName = Nothing
        resources.ApplyResources(Me.Label248, "Label248")
        Me.Label248.Name = "Label248"
        '
        'Label249
        '
        Me.Label249.AccessibleDescription = Nothing
        Me.Label249.AccessibleName = Nothing
        resources.ApplyResources(Me.Label249, "Label249")
        Me.Label249.Name = "Label249"
        '
        'Label250
        '
        Me.Label250.AccessibleDescription = Nothing
        Me.Label250.AccessibleName = Nothing
        resources.ApplyResources(Me.Label250, "Label250")
        Me.Label250.Name = "Label250"
        '
        'Label251
        '
        Me.Label251.AccessibleDescription = Nothing
        Me.Label251.AccessibleName = Nothing
        resources.ApplyResources(Me.Label251, "Label251")
        Me.Label251.Name = "Label251"
        '
        'Label252
        '
        Me.Label252.AccessibleDescription = Nothing
        Me.Label252.AccessibleName = Nothing
        resources.ApplyResources(Me.Label252, "Label252")
        Me.Label252.Name = "Label252"
        '
        'Label253
        '
        Me.Label253.AccessibleDescription = Nothing
        Me.Label253.AccessibleName = Nothing
        resources.ApplyResources(Me.Label253, "Label253")
        Me.Label253.Name = "Label253"
        '
        'Label254
        '
        Me.Label254.AccessibleDescription = Nothing
        Me.Label254.AccessibleName = Nothing
        resources.ApplyResources(Me.Label254, "Label254")
        Me.Label254.Name = "Label254"
        '
        'Label255
        '
        Me.Label255.AccessibleDescription = Nothing
        Me.Label255.AccessibleName = Nothing
        resources.ApplyResources(Me.Label255, "Label255")
        Me.Label255.Name = "Label255"
        '
        'Label256
        '
        Me.Label256.AccessibleDescription = Nothing
        Me.Label256.AccessibleName = Nothing
        resources.ApplyResources(Me.Label256, "Label256")
        Me.Label256.Name = "Label256"
        '
        'Label257
        '
        Me.Label257.AccessibleDescription = Nothing
        Me.Label257.AccessibleName = Nothing
        resources.ApplyResources(Me.Label257, "Label257")
        Me.Label257.Name = "Label257"
        '
        'Label258
        '
        Me.Label258.AccessibleDescription = Nothing
        Me.Label258.AccessibleName = Nothing
        resources.ApplyResources(Me.Label258, "Label258")
        Me.Label258.Name = "Label258"
        '
        'Label259
        '
        Me.Label259.AccessibleDescription = Nothing
        Me.Label259.AccessibleName = Nothing
        resources.ApplyResources(Me.Label259, "Label259")
        Me.Label259.Name = "Label259"
        '
        'Label260
        '
        Me.Label260.AccessibleDescription = Nothing
        Me.Label260.AccessibleName = Nothing
        resources.ApplyResources(Me.Label260, "Label260")
        Me.Label260.Name = "Label260"
        '
        'Label261
        '
        Me.Label261.AccessibleDescription = Nothing
        Me.Label261.AccessibleName = Nothing
        resources.ApplyResources(Me.Label261, "Label261")
        Me.Label261.Name = "Label261"
        '
        'Label262
        '
        Me.Label262.AccessibleDescription = Nothing
        Me.Label262.AccessibleName = Nothing
        resources.ApplyResources(Me.Label262, "Label262")
        Me.Label262.Name = "Label262"
        '
        'Label263
        '
        Me.Label263.AccessibleDescription = Nothing
        Me.Label263.AccessibleName = Nothing
        resources.ApplyResources(Me.Label263, "Label263")
        Me.Label263.Name = "Label263"
        '
        'Label264
        '
        Me.Label264.AccessibleDescription = Nothing
        Me.Label264.AccessibleName = Nothing
        resources.ApplyResources(Me.Label264, "Label264")
        Me.Label264.Name = "Label264"
        '
        'Label265
        '
        Me.Label265.AccessibleDescription = Nothing
        Me.Label265.AccessibleName = Nothing
        resources.ApplyResources(Me.Label265, "Label265")
        Me.Label265.Name = "Label265"
        '
        'Label266
        '
        Me.Label266.AccessibleDescription = Nothing
        Me.Label266.AccessibleName = Nothing
        resources.ApplyResources(Me.Label266, "Label266")
        Me.Label266.Name = "Label266"
        '
        'Label267
        '
        Me.Label267.AccessibleDescription = Nothing
        Me.Label267.AccessibleName = Nothing
        resources.ApplyResources(Me.Label267, "Label267")
        Me.Label267.Name = "Label267"
        '
        'Label268
        '
        Me.Label268.AccessibleDescription = Nothing
        Me.Label268.AccessibleName = Nothing
        resources.ApplyResources(Me.Label268, "Label268")
        Me.Label268.Name = "Label268"
        '
        'Label269
        '
        Me.Label269.AccessibleDescription = Nothing
        Me.Label269.AccessibleName = Nothing
        resources.ApplyResources(Me.Label269, "Label269")
        Me.Label269.Name = "Label269"
        '
        'Label270
        '
        Me.Label270.AccessibleDescription = Nothing
        Me.Label270.AccessibleName = Nothing
        resources.ApplyResources(Me.Label270, "Label270")
        Me.Label270.Name = "Label270"
        '
        'Label271
        '
        Me.Label271.AccessibleDescription = Nothing
        Me.Label271.AccessibleName = Nothing
        resources.ApplyResources(Me.Label271, "Label271")
        Me.Label271.Name = "Label271"
        '
        'Label272
        '
        Me.Label272.AccessibleDescription = Nothing
        Me.Label272.AccessibleName = Nothing
        resources.ApplyResources(Me.Label272, "Label272")
        Me.Label272.Name = "Label272"
        '
        'Label273
        '
        Me.Label273.AccessibleDescription = Nothing
        Me.Label273.AccessibleName = Nothing
        resources.ApplyResources(Me.Label273, "Label273")
        Me.Label273.Name = "Label273"
        '
        'EventiAbilitazione
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.pnl1)
        Me.Font = Nothing
        Me.Name = "EventiAbilitazione"
        Me.pnl1.ResumeLayout(False)
        Me.pnl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl1 As System.Windows.Forms.Panel
    Friend WithEvents Label239 As System.Windows.Forms.Label
    Friend WithEvents Label203 As System.Windows.Forms.Label
    Friend WithEvents Label171 As System.Windows.Forms.Label
    Friend WithEvents Label200 As System.Windows.Forms.Label
    Friend WithEvents Label201 As System.Windows.Forms.Label
    Friend WithEvents Label202 As System.Windows.Forms.Label
    Friend WithEvents Label238 As System.Windows.Forms.Label
    Friend WithEvents Label241 As System.Windows.Forms.Label
    Friend WithEvents Label242 As System.Windows.Forms.Label
    Friend WithEvents Label243 As System.Windows.Forms.Label
    Friend WithEvents Label244 As System.Windows.Forms.Label
    Friend WithEvents Label245 As System.Windows.Forms.Label
    Friend WithEvents Label246 As System.Windows.Forms.Label
    Friend WithEvents Label247 As System.Windows.Forms.Label
    Friend WithEvents Label248 As System.Windows.Forms.Label
    Friend WithEvents Label249 As System.Windows.Forms.Label
    Friend WithEvents Label250 As System.Windows.Forms.Label
    Friend WithEvents Label251 As System.Windows.Forms.Label
    Friend WithEvents Label252 As System.Windows.Forms.Label
    Friend WithEvents Label253 As System.Windows.Forms.Label
    Friend WithEvents Label254 As System.Windows.Forms.Label
    Friend WithEvents Label255 As System.Windows.Forms.Label
    Friend WithEvents Label256 As System.Windows.Forms.Label
    Friend WithEvents Label257 As System.Windows.Forms.Label
    Friend WithEvents Label258 As System.Windows.Forms.Label
    Friend WithEvents Label259 As System.Windows.Forms.Label
    Friend WithEvents Label260 As System.Windows.Forms.Label
    Friend WithEvents Label261 As System.Windows.Forms.Label
    Friend WithEvents Label262 As System.Windows.Forms.Label
    Friend WithEvents Label263 As System.Windows.Forms.Label
    Friend WithEvents Label264 As System.Windows.Forms.Label
    Friend WithEvents Label265 As System.Windows.Forms.Label
    Friend WithEvents Label266 As System.Windows.Forms.Label
    Friend WithEvents Label267 As System.Windows.Forms.Label
    Friend WithEvents Label268 As System.Windows.Forms.Label
    Friend WithEvents Label269 As System.Windows.Forms.Label
    Friend WithEvents Label270 As System.Windows.Forms.Label
    Friend WithEvents Label271 As System.Windows.Forms.Label
    Friend WithEvents Label272 As System.Windows.Forms.Label
    Friend WithEvents Label273 As System.Windows.Forms.Label
    Friend WithEvents EventiAbilitazioneItem32 As MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem
    Friend WithEvents EventiAbilitazioneItem31 As MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem
    Friend WithEvents EventiAbilitazioneItem30 As MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem
    Friend WithEvents EventiAbilitazioneItem29 As MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem
    Friend WithEvents EventiAbilitazioneItem28 As MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem
    Friend WithEvents EventiAbilitazioneItem27 As MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem
    Friend WithEvents EventiAbilitazioneItem26 As MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem
    Friend WithEvents EventiAbilitazioneItem25 As MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem
    Friend WithEvents EventiAbilitazioneItem24 As MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem
    Friend WithEvents EventiAbilitazioneItem23 As MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem
    Friend WithEvents EventiAbilitazioneItem22 As MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem
    Friend WithEvents EventiAbilitazioneItem21 As MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem
    Friend WithEvents EventiAbilitazioneItem20 As MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem
    Friend WithEvents EventiAbilitazioneItem19 As MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem
    Friend WithEvents EventiAbilitazioneItem18 As MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem
    Friend WithEvents EventiAbilitazioneItem17 As MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem
    Friend WithEvents EventiAbilitazioneItem16 As MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem
    Friend WithEvents EventiAbilitazioneItem15 As MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem
    Friend WithEvents EventiAbilitazioneItem14 As MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem
    Friend WithEvents EventiAbilitazioneItem13 As MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem
    Friend WithEvents EventiAbilitazioneItem12 As MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem
    Friend WithEvents EventiAbilitazioneItem11 As MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem
    Friend WithEvents EventiAbilitazioneItem10 As MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem
    Friend WithEvents EventiAbilitazioneItem9 As MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem
    Friend WithEvents EventiAbilitazioneItem8 As MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem
    Friend WithEvents EventiAbilitazioneItem7 As MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem
    Friend WithEvents EventiAbilitazioneItem6 As MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem
    Friend WithEvents EventiAbilitazioneItem5 As MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem
    Friend WithEvents EventiAbilitazioneItem4 As MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem
    Friend WithEvents EventiAbilitazioneItem3 As MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem
    Friend WithEvents EventiAbilitazioneItem2 As MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem
    Friend WithEvents EventiAbilitazioneItem1 As MICRO_RTU_GP_CONFIGURATOR.EventiAbilitazioneItem

End Class
