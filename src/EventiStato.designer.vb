<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EventiStato
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EventiStato))
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.Label199 = New System.Windows.Forms.Label()
        Me.Label198 = New System.Windows.Forms.Label()
        Me.Label205 = New System.Windows.Forms.Label()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.Label206 = New System.Windows.Forms.Label()
        Me.Label207 = New System.Windows.Forms.Label()
        Me.Label208 = New System.Windows.Forms.Label()
        Me.Label209 = New System.Windows.Forms.Label()
        Me.Label210 = New System.Windows.Forms.Label()
        Me.Label211 = New System.Windows.Forms.Label()
        Me.Label212 = New System.Windows.Forms.Label()
        Me.Label213 = New System.Windows.Forms.Label()
        Me.Label214 = New System.Windows.Forms.Label()
        Me.Label215 = New System.Windows.Forms.Label()
        Me.Label216 = New System.Windows.Forms.Label()
        Me.Label217 = New System.Windows.Forms.Label()
        Me.Label218 = New System.Windows.Forms.Label()
        Me.Label219 = New System.Windows.Forms.Label()
        Me.Label220 = New System.Windows.Forms.Label()
        Me.Label221 = New System.Windows.Forms.Label()
        Me.Label222 = New System.Windows.Forms.Label()
        Me.Label223 = New System.Windows.Forms.Label()
        Me.Label224 = New System.Windows.Forms.Label()
        Me.Label225 = New System.Windows.Forms.Label()
        Me.Label226 = New System.Windows.Forms.Label()
        Me.Label227 = New System.Windows.Forms.Label()
        Me.Label228 = New System.Windows.Forms.Label()
        Me.Label229 = New System.Windows.Forms.Label()
        Me.Label230 = New System.Windows.Forms.Label()
        Me.Label231 = New System.Windows.Forms.Label()
        Me.Label232 = New System.Windows.Forms.Label()
        Me.Label233 = New System.Windows.Forms.Label()
        Me.Label234 = New System.Windows.Forms.Label()
        Me.Label235 = New System.Windows.Forms.Label()
        Me.Label236 = New System.Windows.Forms.Label()
        Me.Label237 = New System.Windows.Forms.Label()
        Me.EventiStatoItem32 = New MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem()
        Me.EventiStatoItem31 = New MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem()
        Me.EventiStatoItem30 = New MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem()
        Me.EventiStatoItem29 = New MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem()
        Me.EventiStatoItem28 = New MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem()
        Me.EventiStatoItem27 = New MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem()
        Me.EventiStatoItem26 = New MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem()
        Me.EventiStatoItem25 = New MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem()
        Me.EventiStatoItem24 = New MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem()
        Me.EventiStatoItem23 = New MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem()
        Me.EventiStatoItem22 = New MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem()
        Me.EventiStatoItem21 = New MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem()
        Me.EventiStatoItem20 = New MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem()
        Me.EventiStatoItem19 = New MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem()
        Me.EventiStatoItem18 = New MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem()
        Me.EventiStatoItem17 = New MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem()
        Me.EventiStatoItem16 = New MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem()
        Me.EventiStatoItem15 = New MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem()
        Me.EventiStatoItem14 = New MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem()
        Me.EventiStatoItem13 = New MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem()
        Me.EventiStatoItem12 = New MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem()
        Me.EventiStatoItem11 = New MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem()
        Me.EventiStatoItem10 = New MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem()
        Me.EventiStatoItem9 = New MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem()
        Me.EventiStatoItem8 = New MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem()
        Me.EventiStatoItem7 = New MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem()
        Me.EventiStatoItem6 = New MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem()
        Me.EventiStatoItem5 = New MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem()
        Me.EventiStatoItem4 = New MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem()
        Me.EventiStatoItem3 = New MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem()
        Me.EventiStatoItem2 = New MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem()
        Me.EventiStatoItem1 = New MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.AccessibleDescription = Nothing
        Me.Panel3.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.BackgroundImage = Nothing
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label169)
        Me.Panel3.Controls.Add(Me.Label168)
        Me.Panel3.Controls.Add(Me.Label167)
        Me.Panel3.Controls.Add(Me.Label166)
        Me.Panel3.Controls.Add(Me.Label165)
        Me.Panel3.Controls.Add(Me.Label199)
        Me.Panel3.Controls.Add(Me.Label198)
        Me.Panel3.Controls.Add(Me.Label205)
        Me.Panel3.Controls.Add(Me.Label204)
        Me.Panel3.Controls.Add(Me.Label206)
        Me.Panel3.Controls.Add(Me.Label207)
        Me.Panel3.Controls.Add(Me.Label208)
        Me.Panel3.Controls.Add(Me.Label209)
        Me.Panel3.Controls.Add(Me.Label210)
        Me.Panel3.Controls.Add(Me.Label211)
        Me.Panel3.Controls.Add(Me.Label212)
        Me.Panel3.Controls.Add(Me.Label213)
        Me.Panel3.Controls.Add(Me.Label214)
        Me.Panel3.Controls.Add(Me.Label215)
        Me.Panel3.Controls.Add(Me.Label216)
        Me.Panel3.Controls.Add(Me.Label217)
        Me.Panel3.Controls.Add(Me.Label218)
        Me.Panel3.Controls.Add(Me.Label219)
        Me.Panel3.Controls.Add(Me.Label220)
        Me.Panel3.Controls.Add(Me.Label221)
        Me.Panel3.Controls.Add(Me.Label222)
        Me.Panel3.Controls.Add(Me.Label223)
        Me.Panel3.Controls.Add(Me.Label224)
        Me.Panel3.Controls.Add(Me.Label225)
        Me.Panel3.Controls.Add(Me.Label226)
        Me.Panel3.Controls.Add(Me.Label227)
        Me.Panel3.Controls.Add(Me.Label228)
        Me.Panel3.Controls.Add(Me.Label229)
        Me.Panel3.Controls.Add(Me.Label230)
        Me.Panel3.Controls.Add(Me.Label231)
        Me.Panel3.Controls.Add(Me.Label232)
        Me.Panel3.Controls.Add(Me.Label233)
        Me.Panel3.Controls.Add(Me.Label234)
        Me.Panel3.Controls.Add(Me.Label235)
        Me.Panel3.Controls.Add(Me.Label236)
        Me.Panel3.Controls.Add(Me.Label237)
        Me.Panel3.Controls.Add(Me.EventiStatoItem32)
        Me.Panel3.Controls.Add(Me.EventiStatoItem31)
        Me.Panel3.Controls.Add(Me.EventiStatoItem30)
        Me.Panel3.Controls.Add(Me.EventiStatoItem29)
        Me.Panel3.Controls.Add(Me.EventiStatoItem28)
        Me.Panel3.Controls.Add(Me.EventiStatoItem27)
        Me.Panel3.Controls.Add(Me.EventiStatoItem26)
        Me.Panel3.Controls.Add(Me.EventiStatoItem25)
        Me.Panel3.Controls.Add(Me.EventiStatoItem24)
        Me.Panel3.Controls.Add(Me.EventiStatoItem23)
        Me.Panel3.Controls.Add(Me.EventiStatoItem22)
        Me.Panel3.Controls.Add(Me.EventiStatoItem21)
        Me.Panel3.Controls.Add(Me.EventiStatoItem20)
        Me.Panel3.Controls.Add(Me.EventiStatoItem19)
        Me.Panel3.Controls.Add(Me.EventiStatoItem18)
        Me.Panel3.Controls.Add(Me.EventiStatoItem17)
        Me.Panel3.Controls.Add(Me.EventiStatoItem16)
        Me.Panel3.Controls.Add(Me.EventiStatoItem15)
        Me.Panel3.Controls.Add(Me.EventiStatoItem14)
        Me.Panel3.Controls.Add(Me.EventiStatoItem13)
        Me.Panel3.Controls.Add(Me.EventiStatoItem12)
        Me.Panel3.Controls.Add(Me.EventiStatoItem11)
        Me.Panel3.Controls.Add(Me.EventiStatoItem10)
        Me.Panel3.Controls.Add(Me.EventiStatoItem9)
        Me.Panel3.Controls.Add(Me.EventiStatoItem8)
        Me.Panel3.Controls.Add(Me.EventiStatoItem7)
        Me.Panel3.Controls.Add(Me.EventiStatoItem6)
        Me.Panel3.Controls.Add(Me.EventiStatoItem5)
        Me.Panel3.Controls.Add(Me.EventiStatoItem4)
        Me.Panel3.Controls.Add(Me.EventiStatoItem3)
        Me.Panel3.Controls.Add(Me.EventiStatoItem2)
        Me.Panel3.Controls.Add(Me.EventiStatoItem1)
        Me.Panel3.Font = Nothing
        Me.Panel3.Name = "Panel3"
        '
        'Label169
        '
        Me.Label169.AccessibleDescription = Nothing
        Me.Label169.AccessibleName = Nothing
        resources.ApplyResources(Me.Label169, "Label169")
        Me.Label169.Name = "Label169"
        '
        'Label168
        '
        Me.Label168.AccessibleDescription = Nothing
        Me.Label168.AccessibleName = Nothing
        resources.ApplyResources(Me.Label168, "Label168")
        Me.Label168.Name = "Label168"
        '
        'Label167
        '
        Me.Label167.AccessibleDescription = Nothing
        Me.Label167.AccessibleName = Nothing
        resources.ApplyResources(Me.Label167, "Label167")
        Me.Label167.Name = "Label167"
        '
        'Label166
        '
        Me.Label166.AccessibleDescription = Nothing
        Me.Label166.AccessibleName = Nothing
        resources.ApplyResources(Me.Label166, "Label166")
        Me.Label166.Name = "Label166"
        '
        'Label165
        '
        Me.Label165.AccessibleDescription = Nothing
        Me.Label165.AccessibleName = Nothing
        resources.ApplyResources(Me.Label165, "Label165")
        Me.Label165.Name = "Label165"
        '
        'Label199
        '
        Me.Label199.AccessibleDescription = Nothing
        Me.Label199.AccessibleName = Nothing
        resources.ApplyResources(Me.Label199, "Label199")
        Me.Label199.Name = "Label199"
        '
        'Label198
        '
        Me.Label198.AccessibleDescription = Nothing
        Me.Label198.AccessibleName = Nothing
        resources.ApplyResources(Me.Label198, "Label198")
        Me.Label198.Name = "Label198"
        '
        'Label205
        '
        Me.Label205.AccessibleDescription = Nothing
        Me.Label205.AccessibleName = Nothing
        resources.ApplyResources(Me.Label205, "Label205")
        Me.Label205.Name = "Label205"
        '
        'Label204
        '
        Me.Label204.AccessibleDescription = Nothing
        Me.Label204.AccessibleName = Nothing
        resources.ApplyResources(Me.Label204, "Label204")
        Me.Label204.Name = "Label204"
        '
        'Label206
        '
        Me.Label206.AccessibleDescription = Nothing
        Me.Label206.AccessibleName = Nothing
        resources.ApplyResources(Me.Label206, "Label206")
        Me.Label206.Name = "Label206"
        '
        'Label207
        '
        Me.Label207.AccessibleDescription = Nothing
        Me.Label207.AccessibleName = Nothing
        resources.ApplyResources(Me.Label207, "Label207")
        Me.Label207.Name = "Label207"
        '
        'Label208
        '
        Me.Label208.AccessibleDescription = Nothing
        Me.Label208.AccessibleName = Nothing
        resources.ApplyResources(Me.Label208, "Label208")
        Me.Label208.Name = "Label208"
        '
        'Label209
        '
        Me.Label209.AccessibleDescription = Nothing
        Me.Label209.AccessibleName = Nothing
        resources.ApplyResources(Me.Label209, "Label209")
        Me.Label209.Name = "Label209"
        '
        'Label210
        '
        Me.Label210.AccessibleDescription = Nothing
        Me.Label210.AccessibleName = Nothing
        resources.ApplyResources(Me.Label210, "Label210")
        Me.Label210.Name = "Label210"
        '
        'Label211
        '
        Me.Label211.AccessibleDescription = Nothing
        Me.Label211.AccessibleName = Nothing
        resources.ApplyResources(Me.Label211, "Label211")
        Me.Label211.Name = "Label211"
        '
        'Label212
        '
        Me.Label212.AccessibleDescription = Nothing
        Me.Label212.AccessibleName = Nothing
        resources.ApplyResources(Me.Label212, "Label212")
        Me.Label212.Name = "Label212"
        '
        'Label213
        '
        Me.Label213.AccessibleDescription = Nothing
        Me.Label213.AccessibleName = Nothing
        resources.ApplyResources(Me.Label213, "Label213")
        Me.Label213.Name = "Label213"
        '
        'Label214
        '
        Me.Label214.AccessibleDescription = Nothing
        Me.Label214.AccessibleName = Nothing
        resources.ApplyResources(Me.Label214, "Label214")
        Me.Label214.Name = "Label214"
        '
        'Label215
        '
        Me.Label215.AccessibleDescription = Nothing
        Me.Label215.AccessibleName = Nothing
        resources.ApplyResources(Me.Label215, "Label215")
        Me.Label215.Name = "Label215"
        '
        'Label216
        '
        Me.Label216.AccessibleDescription = Nothing
        Me.Label216.AccessibleName = Nothing
        resources.ApplyResources(Me.Label216, "Label216")
        Me.Label216.Name = "Label216"
        '
        'Label217
        '
        Me.Label217.AccessibleDescription = Nothing
        Me.Label217.AccessibleName = Nothing
        resources.ApplyResources(Me.Label217, "Label217")
        Me.Label217.Name = "Label217"
        '
        'Label218
        '
        Me.Label218.AccessibleDescription = Nothing
        Me.Label218.AccessibleName = Nothing
        resources.ApplyResources(Me.Label218, "Label218")
        Me.Label218.Name = "Label218"
        '
        'Label219
        '
        Me.Label219.AccessibleDescription = Nothing
        Me.Label219.AccessibleName = Nothing
        resources.ApplyResources(Me.Label219, "Label219")
        Me.Label219.Name = "Label219"
        '
        'Label220
        '
        Me.Label220.AccessibleDescription = Nothing
        Me.Label220.AccessibleName = Nothing
        resources.ApplyResources(Me.Label220, "Label220")
        Me.Label220.Name = "Label220"
        '
        'Label221
        '
        Me.Label221.AccessibleDescription = Nothing
        Me.Label221.AccessibleName = Nothing
        resources.ApplyResources(Me.Label221, "Label221")
        Me.Label221.Name = "Label221"
        '
        'Label222
        '
        Me.Label222.AccessibleDescription = Nothing
        Me.Label222.AccessibleName = Nothing
        resources.ApplyResources(Me.Label222, "Label222")
        Me.Label222.Name = "Label222"
        '
        'Label223
        '
        Me.Label223.AccessibleDescription = Nothing
        Me.Label223.AccessibleName = Nothing
        resources.ApplyResources(Me.Label223, "Label223")
        Me.Label223.Name = "Label223"
        '
        'Label224
        '
        Me.Label224.AccessibleDescription = Nothing
        Me.Label224.AccessibleName = Nothing
        resources.ApplyResources(Me.Label224, "Label224")
        Me.Label224.Name = "Label224"
        '
        'Label225
        '
        Me.Label225.AccessibleDescription = Nothing
        Me.Label225.AccessibleName = Nothing
        resources.ApplyResources(Me.Label225, "Label225")
        Me.Label225.Name = "Label225"
        '
        'Label226
        '
        Me.Label226.AccessibleDescription = Nothing
        Me.Label226.AccessibleName = Nothing
        resources.ApplyResources(Me.Label226, "Label226")
        Me.Label226.Name = "Label226"
        '
        'Label227
        '
        Me.Label227.AccessibleDescription = Nothing
        Me.Label227.AccessibleName = Nothing
        resources.ApplyResources(Me.Label227, "Label227")
        Me.Label227.Name = "Label227"
        '
        'Label228
        '
        Me.Label228.AccessibleDescription = Nothing
        Me.Label228.AccessibleName = Nothing
        resources.ApplyResources(Me.Label228, "Label228")
        Me.Label228.Name = "Label228"
        '
        'Label229
        '
        Me.Label229.AccessibleDescription = Nothing
        Me.Label229.AccessibleName = Nothing
        resources.ApplyResources(Me.Label229, "Label229")
        Me.Label229.Name = "Label229"
        '
        'Label230
        '
        Me.Label230.AccessibleDescription = Nothing
        Me.Label230.AccessibleName = Nothing
        resources.ApplyResources(Me.Label230, "Label230")
        Me.Label230.Name = "Label230"
        '
        'Label231
        '
        Me.Label231.AccessibleDescription = Nothing
        Me.Label231.AccessibleName = Nothing
        resources.ApplyResources(Me.Label231, "Label231")
        Me.Label231.Name = "Label231"
        '
        'Label232
        '
        Me.Label232.AccessibleDescription = Nothing
        Me.Label232.AccessibleName = Nothing
        resources.ApplyResources(Me.Label232, "Label232")
        Me.Label232.Name = "Label232"
        '
        'Label233
        '
        Me.Label233.AccessibleDescription = Nothing
        Me.Label233.AccessibleName = Nothing
        resources.ApplyResources(Me.Label233, "Label233")
        Me.Label233.Name = "Label233"
        '
        'Label234
        '
        Me.Label234.AccessibleDescription = Nothing
        Me.Label234.AccessibleName = Nothing
        resources.ApplyResources(Me.Label234, "Label234")
        Me.Label234.Name = "Label234"
        '
        'Label235
        '
        Me.Label235.AccessibleDescription = Nothing
        Me.Label235.AccessibleName = Nothing
        resources.ApplyResources(Me.Label235, "Label235")
        Me.Label235.Name = "Label235"
        '
        'Label236
        '
        Me.Label236.AccessibleDescription = Nothing
        Me.Label236.AccessibleName = Nothing
        resources.ApplyResources(Me.Label236, "Label236")
        Me.Label236.Name = "Label236"
        '
        'Label237
        '
        Me.Label237.AccessibleDescription = Nothing
        Me.Label237.AccessibleName = Nothing
        resources.ApplyResources(Me.Label237, "Label237")
        Me.Label237.Name = "Label237"
        '
        'EventiStatoItem32
        '
        Me.EventiStatoItem32.AccessibleDescription = Nothing
        Me.EventiStatoItem32.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiStatoItem32, "EventiStatoItem32")
        Me.EventiStatoItem32.BackgroundImage = Nothing
        Me.EventiStatoItem32.Font = Nothing
        Me.EventiStatoItem32.Name = "EventiStatoItem32"
        '
        'EventiStatoItem31
        '
        Me.EventiStatoItem31.AccessibleDescription = Nothing
        Me.EventiStatoItem31.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiStatoItem31, "EventiStatoItem31")
        Me.EventiStatoItem31.BackgroundImage = Nothing
        Me.EventiStatoItem31.Font = Nothing
        Me.EventiStatoItem31.Name = "EventiStatoItem31"
        '
        'EventiStatoItem30
        '
        Me.EventiStatoItem30.AccessibleDescription = Nothing
        Me.EventiStatoItem30.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiStatoItem30, "EventiStatoItem30")
        Me.EventiStatoItem30.BackgroundImage = Nothing
        Me.EventiStatoItem30.Font = Nothing
        Me.EventiStatoItem30.Name = "EventiStatoItem30"
        '
        'EventiStatoItem29
        '
        Me.EventiStatoItem29.AccessibleDescription = Nothing
        Me.EventiStatoItem29.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiStatoItem29, "EventiStatoItem29")
        Me.EventiStatoItem29.BackgroundImage = Nothing
        Me.EventiStatoItem29.Font = Nothing
        Me.EventiStatoItem29.Name = "EventiStatoItem29"
        '
        'EventiStatoItem28
        '
        Me.EventiStatoItem28.AccessibleDescription = Nothing
        Me.EventiStatoItem28.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiStatoItem28, "EventiStatoItem28")
        Me.EventiStatoItem28.BackgroundImage = Nothing
        Me.EventiStatoItem28.Font = Nothing
        Me.EventiStatoItem28.Name = "EventiStatoItem28"
        '
        'EventiStatoItem27
        '
        Me.EventiStatoItem27.AccessibleDescription = Nothing
        Me.EventiStatoItem27.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiStatoItem27, "EventiStatoItem27")
        Me.EventiStatoItem27.BackgroundImage = Nothing
        Me.EventiStatoItem27.Font = Nothing
        Me.EventiStatoItem27.Name = "EventiStatoItem27"
        '
        'EventiStatoItem26
        '
        Me.EventiStatoItem26.AccessibleDescription = Nothing
        Me.EventiStatoItem26.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiStatoItem26, "EventiStatoItem26")
        Me.EventiStatoItem26.BackgroundImage = Nothing
        Me.EventiStatoItem26.Font = Nothing
        Me.EventiStatoItem26.Name = "EventiStatoItem26"
        '
        'EventiStatoItem25
        '
        Me.EventiStatoItem25.AccessibleDescription = Nothing
        Me.EventiStatoItem25.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiStatoItem25, "EventiStatoItem25")
        Me.EventiStatoItem25.BackgroundImage = Nothing
        Me.EventiStatoItem25.Font = Nothing
        Me.EventiStatoItem25.Name = "EventiStatoItem25"
        '
        'EventiStatoItem24
        '
        Me.EventiStatoItem24.AccessibleDescription = Nothing
        Me.EventiStatoItem24.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiStatoItem24, "EventiStatoItem24")
        Me.EventiStatoItem24.BackgroundImage = Nothing
        Me.EventiStatoItem24.Font = Nothing
        Me.EventiStatoItem24.Name = "EventiStatoItem24"
        '
        'EventiStatoItem23
        '
        Me.EventiStatoItem23.AccessibleDescription = Nothing
        Me.EventiStatoItem23.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiStatoItem23, "EventiStatoItem23")
        Me.EventiStatoItem23.BackgroundImage = Nothing
        Me.EventiStatoItem23.Font = Nothing
        Me.EventiStatoItem23.Name = "EventiStatoItem23"
        '
        'EventiStatoItem22
        '
        Me.EventiStatoItem22.AccessibleDescription = Nothing
        Me.EventiStatoItem22.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiStatoItem22, "EventiStatoItem22")
        Me.EventiStatoItem22.BackgroundImage = Nothing
        Me.EventiStatoItem22.Font = Nothing
        Me.EventiStatoItem22.Name = "EventiStatoItem22"
        '
        'EventiStatoItem21
        '
        Me.EventiStatoItem21.AccessibleDescription = Nothing
        Me.EventiStatoItem21.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiStatoItem21, "EventiStatoItem21")
        Me.EventiStatoItem21.BackgroundImage = Nothing
        Me.EventiStatoItem21.Font = Nothing
        Me.EventiStatoItem21.Name = "EventiStatoItem21"
        '
        'EventiStatoItem20
        '
        Me.EventiStatoItem20.AccessibleDescription = Nothing
        Me.EventiStatoItem20.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiStatoItem20, "EventiStatoItem20")
        Me.EventiStatoItem20.BackgroundImage = Nothing
        Me.EventiStatoItem20.Font = Nothing
        Me.EventiStatoItem20.Name = "EventiStatoItem20"
        '
        'EventiStatoItem19
        '
        Me.EventiStatoItem19.AccessibleDescription = Nothing
        Me.EventiStatoItem19.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiStatoItem19, "EventiStatoItem19")
        Me.EventiStatoItem19.BackgroundImage = Nothing
        Me.EventiStatoItem19.Font = Nothing
        Me.EventiStatoItem19.Name = "EventiStatoItem19"
        '
        'EventiStatoItem18
        '
        Me.EventiStatoItem18.AccessibleDescription = Nothing
        Me.EventiStatoItem18.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiStatoItem18, "EventiStatoItem18")
        Me.EventiStatoItem18.BackgroundImage = Nothing
        Me.EventiStatoItem18.Font = Nothing
        Me.EventiStatoItem18.Name = "EventiStatoItem18"
        '
        'EventiStatoItem17
        '
        Me.EventiStatoItem17.AccessibleDescription = Nothing
        Me.EventiStatoItem17.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiStatoItem17, "EventiStatoItem17")
        Me.EventiStatoItem17.BackgroundImage = Nothing
        Me.EventiStatoItem17.Font = Nothing
        Me.EventiStatoItem17.Name = "EventiStatoItem17"
        '
        'EventiStatoItem16
        '
        Me.EventiStatoItem16.AccessibleDescription = Nothing
        Me.EventiStatoItem16.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiStatoItem16, "EventiStatoItem16")
        Me.EventiStatoItem16.BackgroundImage = Nothing
        Me.EventiStatoItem16.Font = Nothing
        Me.EventiStatoItem16.Name = "EventiStatoItem16"
        '
        'EventiStatoItem15
        '
        Me.EventiStatoItem15.AccessibleDescription = Nothing
        Me.EventiStatoItem15.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiStatoItem15, "EventiStatoItem15")
        Me.EventiStatoItem15.BackgroundImage = Nothing
        Me.EventiStatoItem15.Font = Nothing
        Me.EventiStatoItem15.Name = "EventiStatoItem15"
        '
        'EventiStatoItem14
        '
        Me.EventiStatoItem14.AccessibleDescription = Nothing
        Me.EventiStatoItem14.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiStatoItem14, "EventiStatoItem14")
        Me.EventiStatoItem14.BackgroundImage = Nothing
        Me.EventiStatoItem14.Font = Nothing
        Me.EventiStatoItem14.Name = "EventiStatoItem14"
        '
        'EventiStatoItem13
        '
        Me.EventiStatoItem13.AccessibleDescription = Nothing
        Me.EventiStatoItem13.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiStatoItem13, "EventiStatoItem13")
        Me.EventiStatoItem13.BackgroundImage = Nothing
        Me.EventiStatoItem13.Font = Nothing
        Me.EventiStatoItem13.Name = "EventiStatoItem13"
        '
        'EventiStatoItem12
        '
        Me.EventiStatoItem12.AccessibleDescription = Nothing
        Me.EventiStatoItem12.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiStatoItem12, "EventiStatoItem12")
        Me.EventiStatoItem12.BackgroundImage = Nothing
        Me.EventiStatoItem12.Font = Nothing
        Me.EventiStatoItem12.Name = "EventiStatoItem12"
        '
        'EventiStatoItem11
        '
        Me.EventiStatoItem11.AccessibleDescription = Nothing
        Me.EventiStatoItem11.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiStatoItem11, "EventiStatoItem11")
        Me.EventiStatoItem11.BackgroundImage = Nothing
        Me.EventiStatoItem11.Font = Nothing
        Me.EventiStatoItem11.Name = "EventiStatoItem11"
        '
        'EventiStatoItem10
        '
        Me.EventiStatoItem10.AccessibleDescription = Nothing
        Me.EventiStatoItem10.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiStatoItem10, "EventiStatoItem10")
        Me.EventiStatoItem10.BackgroundImage = Nothing
        Me.EventiStatoItem10.Font = Nothing
        Me.EventiStatoItem10.Name = "EventiStatoItem10"
        '
        'EventiStatoItem9
        '
        Me.EventiStatoItem9.AccessibleDescription = Nothing
        Me.EventiStatoItem9.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiStatoItem9, "EventiStatoItem9")
        Me.EventiStatoItem9.BackgroundImage = Nothing
        Me.EventiStatoItem9.Font = Nothing
        Me.EventiStatoItem9.Name = "EventiStatoItem9"
        '
        'EventiStatoItem8
        '
        Me.EventiStatoItem8.AccessibleDescription = Nothing
        Me.EventiStatoItem8.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiStatoItem8, "EventiStatoItem8")
        Me.EventiStatoItem8.BackgroundImage = Nothing
        Me.EventiStatoItem8.Font = Nothing
        Me.EventiStatoItem8.Name = "EventiStatoItem8"
        '
        'EventiStatoItem7
        '
        Me.EventiStatoItem7.AccessibleDescription = Nothing
        Me.EventiStatoItem7.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiStatoItem7, "EventiStatoItem7")
        Me.EventiStatoItem7.BackgroundImage = Nothing
        Me.EventiStatoItem7.Font = Nothing
        Me.EventiStatoItem7.Name = "EventiStatoItem7"
        '
        'EventiStatoItem6
        '
        Me.EventiStatoItem6.AccessibleDescription = Nothing
        Me.EventiStatoItem6.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiStatoItem6, "EventiStatoItem6")
        Me.EventiStatoItem6.BackgroundImage = Nothing
        Me.EventiStatoItem6.Font = Nothing
        Me.EventiStatoItem6.Name = "EventiStatoItem6"
        '
        'EventiStatoItem5
        '
        Me.EventiStatoItem5.AccessibleDescription = Nothing
        Me.EventiStatoItem5.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiStatoItem5, "EventiStatoItem5")
        Me.EventiStatoItem5.BackgroundImage = Nothing
        Me.EventiStatoItem5.Font = Nothing
        Me.EventiStatoItem5.Name = "EventiStatoItem5"
        '
        'EventiStatoItem4
        '
        Me.EventiStatoItem4.AccessibleDescription = Nothing
        Me.EventiStatoItem4.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiStatoItem4, "EventiStatoItem4")
        Me.EventiStatoItem4.BackgroundImage = Nothing
        Me.EventiStatoItem4.Font = Nothing
        Me.EventiStatoItem4.Name = "EventiStatoItem4"
        '
        'EventiStatoItem3
        '
        Me.EventiStatoItem3.AccessibleDescription = Nothing
        Me.EventiStatoItem3.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiStatoItem3, "EventiStatoItem3")
        Me.EventiStatoItem3.BackgroundImage = Nothing
        Me.EventiStatoItem3.Font = Nothing
        Me.EventiStatoItem3.Name = "EventiStatoItem3"
        '
        'EventiStatoItem2
        '
        Me.EventiStatoItem2.AccessibleDescription = Nothing
        Me.EventiStatoItem2.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiStatoItem2, "EventiStatoItem2")
        Me.EventiStatoItem2.BackgroundImage = Nothing
        Me.EventiStatoItem2.Font = Nothing
        Me.EventiStatoItem2.Name = "EventiStatoItem2"
        '
        'EventiStatoItem1
        '
        Me.EventiStatoItem1.AccessibleDescription = Nothing
        Me.EventiStatoItem1.AccessibleName = Nothing
        resources.ApplyResources(Me.EventiStatoItem1, "EventiStatoItem1")
        Me.EventiStatoItem1.BackgroundImage = Nothing
        Me.EventiStatoItem1.Font = Nothing
        Me.EventiStatoItem1.Name = "EventiStatoItem1"
        '
        'EventiStato
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.Panel3)
        Me.Font = Nothing
        Me.Name = "EventiStato"
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label169 As System.Windows.Forms.Label
    Friend WithEvents Label168 As System.Windows.Forms.Label
    Friend WithEvents Label167 As System.Windows.Forms.Label
    Friend WithEvents Label166 As System.Windows.Forms.Label
    Friend WithEvents Label165 As System.Windows.Forms.Label
    Friend WithEvents Label199 As System.Windows.Forms.Label
    Friend WithEvents Label198 As System.Windows.Forms.Label
    Friend WithEvents Label205 As System.Windows.Forms.Label
    Friend WithEvents Label204 As System.Windows.Forms.Label
    Friend WithEvents Label206 As System.Windows.Forms.Label
    Friend WithEvents Label207 As System.Windows.Forms.Label
    Friend WithEvents Label208 As System.Windows.Forms.Label
    Friend WithEvents Label209 As System.Windows.Forms.Label
    Friend WithEvents Label210 As System.Windows.Forms.Label
    Friend WithEvents Label211 As System.Windows.Forms.Label
    Friend WithEvents Label212 As System.Windows.Forms.Label
    Friend WithEvents Label213 As System.Windows.Forms.Label
    Friend WithEvents Label214 As System.Windows.Forms.Label
    Friend WithEvents Label215 As System.Windows.Forms.Label
    Friend WithEvents Label216 As System.Windows.Forms.Label
    Friend WithEvents Label217 As System.Windows.Forms.Label
    Friend WithEvents Label218 As System.Windows.Forms.Label
    Friend WithEvents Label219 As System.Windows.Forms.Label
    Friend WithEvents Label220 As System.Windows.Forms.Label
    Friend WithEvents Label221 As System.Windows.Forms.Label
    Friend WithEvents Label222 As System.Windows.Forms.Label
    Friend WithEvents Label223 As System.Windows.Forms.Label
    Friend WithEvents Label224 As System.Windows.Forms.Label
    Friend WithEvents Label225 As System.Windows.Forms.Label
    Friend WithEvents Label226 As System.Windows.Forms.Label
    Friend WithEvents Label227 As System.Windows.Forms.Label
    Friend WithEvents Label228 As System.Windows.Forms.Label
    Friend WithEvents Label229 As System.Windows.Forms.Label
    Friend WithEvents Label230 As System.Windows.Forms.Label
    Friend WithEvents Label231 As System.Windows.Forms.Label
    Friend WithEvents Label232 As System.Windows.Forms.Label
    Friend WithEvents Label233 As System.Windows.Forms.Label
    Friend WithEvents Label234 As System.Windows.Forms.Label
    Friend WithEvents Label235 As System.Windows.Forms.Label
    Friend WithEvents Label236 As System.Windows.Forms.Label
    Friend WithEvents Label237 As System.Windows.Forms.Label
    Friend WithEvents EventiStatoItem1 As MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem
    Friend WithEvents EventiStatoItem32 As MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem
    Friend WithEvents EventiStatoItem31 As MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem
    Friend WithEvents EventiStatoItem30 As MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem
    Friend WithEvents EventiStatoItem29 As MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem
    Friend WithEvents EventiStatoItem28 As MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem
    Friend WithEvents EventiStatoItem27 As MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem
    Friend WithEvents EventiStatoItem26 As MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem
    Friend WithEvents EventiStatoItem25 As MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem
    Friend WithEvents EventiStatoItem24 As MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem
    Friend WithEvents EventiStatoItem23 As MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem
    Friend WithEvents EventiStatoItem22 As MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem
    Friend WithEvents EventiStatoItem21 As MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem
    Friend WithEvents EventiStatoItem20 As MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem
    Friend WithEvents EventiStatoItem19 As MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem
    Friend WithEvents EventiStatoItem18 As MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem
    Friend WithEvents EventiStatoItem17 As MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem
    Friend WithEvents EventiStatoItem16 As MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem
    Friend WithEvents EventiStatoItem15 As MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem
    Friend WithEvents EventiStatoItem14 As MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem
    Friend WithEvents EventiStatoItem13 As MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem
    Friend WithEvents EventiStatoItem12 As MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem
    Friend WithEvents EventiStatoItem11 As MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem
    Friend WithEvents EventiStatoItem10 As MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem
    Friend WithEvents EventiStatoItem9 As MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem
    Friend WithEvents EventiStatoItem8 As MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem
    Friend WithEvents EventiStatoItem7 As MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem
    Friend WithEvents EventiStatoItem6 As MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem
    Friend WithEvents EventiStatoItem5 As MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem
    Friend WithEvents EventiStatoItem4 As MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem
    Friend WithEvents EventiStatoItem3 As MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem
    Friend WithEvents EventiStatoItem2 As MICRO_RTU_GP_CONFIGURATOR.EventiStatoItem

End Class
