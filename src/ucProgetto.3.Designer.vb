Partial Class ucProgetto
    Inherits System.Windows.Forms.UserControl

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata utilizzando Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucProgetto))
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.UseVisualStyleBackColor = True
        '
        'cmbStazioneCIAfreqCamp
        '
        Me.cmbStazioneCIAfreqCamp.ForeColor = System.Drawing.Color.Black
        Me.cmbStazioneCIAfreqCamp.FormattingEnabled = True
        Me.cmbStazioneCIAfreqCamp.Items.AddRange(New Object() {resources.GetString("cmbStazioneCIAfreqCamp.Items"), resources.GetString("cmbStazioneCIAfreqCamp.Items1"), resources.GetString("cmbStazioneCIAfreqCamp.Items2"), resources.GetString("cmbStazioneCIAfreqCamp.Items3"), resources.GetString("cmbStazioneCIAfreqCamp.Items4"), resources.GetString("cmbStazioneCIAfreqCamp.Items5"), resources.GetString("cmbStazioneCIAfreqCamp.Items6"), resources.GetString("cmbStazioneCIAfreqCamp.Items7"), resources.GetString("cmbStazioneCIAfreqCamp.Items8"), resources.GetString("cmbStazioneCIAfreqCamp.Items9"), resources.GetString("cmbStazioneCIAfreqCamp.Items10")})
        resources.ApplyResources(Me.cmbStazioneCIAfreqCamp, "cmbStazioneCIAfreqCamp")
        Me.cmbStazioneCIAfreqCamp.Name = "cmbStazioneCIAfreqCamp"
        '
        'Label79
        '
        resources.ApplyResources(Me.Label79, "Label79")
        Me.Label79.ForeColor = System.Drawing.Color.White
        Me.Label79.Name = "Label79"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.lblStazioneAIN1span)
        Me.GroupBox8.Controls.Add(Me.lblStazioneAIN1offset)
        Me.GroupBox8.Controls.Add(Me.numStazioneAIN1span)
        Me.GroupBox8.Controls.Add(Me.numStazioneAIN1offset)
        Me.GroupBox8.Controls.Add(Me.txtStazioneAIN1unit)
        Me.GroupBox8.Controls.Add(Me.cmbStazioneAIN1fs)
        Me.GroupBox8.Controls.Add(Me.txtStazioneAIN1descrizione)
        Me.GroupBox8.Controls.Add(Me.Label80)
        Me.GroupBox8.Controls.Add(Me.Label43)
        Me.GroupBox8.Controls.Add(Me.lblStazioneAIN1sogliaMin)
        Me.GroupBox8.Controls.Add(Me.Label44)
        Me.GroupBox8.Controls.Add(Me.Label81)
        Me.GroupBox8.Controls.Add(Me.lblStazioneAIN1sogliaMax)
        Me.GroupBox8.Controls.Add(Me.numStazioneAIN1sogliaMax)
        Me.GroupBox8.Controls.Add(Me.Label40)
        Me.GroupBox8.Controls.Add(Me.Label82)
        Me.GroupBox8.Controls.Add(Me.Label41)
        Me.GroupBox8.Controls.Add(Me.numStazioneAIN1sogliaMin)
        Me.GroupBox8.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox8, "GroupBox8")
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.TabStop = False
        '
        'lblStazioneAIN1span
        '
        resources.ApplyResources(Me.lblStazioneAIN1span, "lblStazioneAIN1span")
        Me.lblStazioneAIN1span.Name = "lblStazioneAIN1span"
        '
        'lblStazioneAIN1offset
        '
        resources.ApplyResources(Me.lblStazioneAIN1offset, "lblStazioneAIN1offset")
        Me.lblStazioneAIN1offset.Name = "lblStazioneAIN1offset"
        '
        'numStazioneAIN1span
        '
        Me.numStazioneAIN1span.DecimalPlaces = 2
        resources.ApplyResources(Me.numStazioneAIN1span, "numStazioneAIN1span")
        Me.numStazioneAIN1span.Maximum = New Decimal(New Integer() {-727379968, 232, 0, 0})
        Me.numStazioneAIN1span.Name = "numStazioneAIN1span"
        '
        'numStazioneAIN1offset
        '
        Me.numStazioneAIN1offset.DecimalPlaces = 2
        resources.ApplyResources(Me.numStazioneAIN1offset, "numStazioneAIN1offset")
        Me.numStazioneAIN1offset.Maximum = New Decimal(New Integer() {-727379968, 232, 0, 0})
        Me.numStazioneAIN1offset.Minimum = New Decimal(New Integer() {-727379968, 232, 0, -2147483648})
        Me.numStazioneAIN1offset.Name = "numStazioneAIN1offset"
        '
        'txtStazioneAIN1unit
        '
        Me.txtStazioneAIN1unit.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtStazioneAIN1unit, "txtStazioneAIN1unit")
        Me.txtStazioneAIN1unit.Name = "txtStazioneAIN1unit"
        '
        'cmbStazioneAIN1fs
        '
        Me.cmbStazioneAIN1fs.ForeColor = System.Drawing.Color.Black
        Me.cmbStazioneAIN1fs.FormattingEnabled = True
        Me.cmbStazioneAIN1fs.Items.AddRange(New Object() {resources.GetString("cmbStazioneAIN1fs.Items"), resources.GetString("cmbStazioneAIN1fs.Items1"), resources.GetString("cmbStazioneAIN1fs.Items2"), resources.GetString("cmbStazioneAIN1fs.Items3"), resources.GetString("cmbStazioneAIN1fs.Items4"), resources.GetString("cmbStazioneAIN1fs.Items5")})
        resources.ApplyResources(Me.cmbStazioneAIN1fs, "cmbStazioneAIN1fs")
        Me.cmbStazioneAIN1fs.Name = "cmbStazioneAIN1fs"
        '
        'txtStazioneAIN1descrizione
        '
        Me.txtStazioneAIN1descrizione.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtStazioneAIN1descrizione, "txtStazioneAIN1descrizione")
        Me.txtStazioneAIN1descrizione.Name = "txtStazioneAIN1descrizione"
        '
        'Label80
        '
        resources.ApplyResources(Me.Label80, "Label80")
        Me.Label80.Name = "Label80"
        '
        'Label43
        '
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.Name = "Label43"
        '
        'lblStazioneAIN1sogliaMin
        '
        resources.ApplyResources(Me.lblStazioneAIN1sogliaMin, "lblStazioneAIN1sogliaMin")
        Me.lblStazioneAIN1sogliaMin.Name = "lblStazioneAIN1sogliaMin"
        '
        'Label44
        '
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.Name = "Label44"
        '
        'Label81
        '
        resources.ApplyResources(Me.Label81, "Label81")
        Me.Label81.Name = "Label81"
        '
        'lblStazioneAIN1sogliaMax
        '
        resources.ApplyResources(Me.lblStazioneAIN1sogliaMax, "lblStazioneAIN1sogliaMax")
        Me.lblStazioneAIN1sogliaMax.Name = "lblStazioneAIN1sogliaMax"
        '
        'numStazioneAIN1sogliaMax
        '
        Me.numStazioneAIN1sogliaMax.DecimalPlaces = 2
        resources.ApplyResources(Me.numStazioneAIN1sogliaMax, "numStazioneAIN1sogliaMax")
        Me.numStazioneAIN1sogliaMax.Maximum = New Decimal(New Integer() {-727379968, 232, 0, 0})
        Me.numStazioneAIN1sogliaMax.Minimum = New Decimal(New Integer() {-727379968, 232, 0, -2147483648})
        Me.numStazioneAIN1sogliaMax.Name = "numStazioneAIN1sogliaMax"
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.Name = "Label40"
        '
        'Label82
        '
        resources.ApplyResources(Me.Label82, "Label82")
        Me.Label82.Name = "Label82"
        '
        'Label41
        '
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.Name = "Label41"
        '
        'numStazioneAIN1sogliaMin
        '
        Me.numStazioneAIN1sogliaMin.DecimalPlaces = 2
        resources.ApplyResources(Me.numStazioneAIN1sogliaMin, "numStazioneAIN1sogliaMin")
        Me.numStazioneAIN1sogliaMin.Maximum = New Decimal(New Integer() {-727379968, 232, 0, 0})
        Me.numStazioneAIN1sogliaMin.Minimum = New Decimal(New Integer() {-727379968, 232, 0, -2147483648})
        Me.numStazioneAIN1sogliaMin.Name = "numStazioneAIN1sogliaMin"
        '
        'Label42
        '
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Name = "Label42"
        '
        'TabPage14
        '
        Me.TabPage14.BackgroundImage = Global.MICRO_RTU_GP_CONFIGURATOR.My.Resources.Resources.Sfondo2
        Me.TabPage14.Controls.Add(Me.GroupBox9)
        Me.TabPage14.Controls.Add(Me.Label49)
        resources.ApplyResources(Me.TabPage14, "TabPage14")
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.lblStazioneAIN2span)
        Me.GroupBox9.Controls.Add(Me.lblStazioneAIN2offset)
        Me.GroupBox9.Controls.Add(Me.numStazioneAIN2span)
        Me.GroupBox9.Controls.Add(Me.numStazioneAIN2offset)
        Me.GroupBox9.Controls.Add(Me.txtStazioneAIN2unit)
        Me.GroupBox9.Controls.Add(Me.cmbStazioneAIN2fs)
        Me.GroupBox9.Controls.Add(Me.txtStazioneAIN2descrizione)
        Me.GroupBox9.Controls.Add(Me.Label47)
        Me.GroupBox9.Controls.Add(Me.Label48)
        Me.GroupBox9.Controls.Add(Me.lblStazioneAIN2sogliaMin)
        Me.GroupBox9.Controls.Add(Me.Label86)
        Me.GroupBox9.Controls.Add(Me.Label87)
        Me.GroupBox9.Controls.Add(Me.lblStazioneAIN2sogliaMax)
        Me.GroupBox9.Controls.Add(Me.numStazioneAIN2sogliaMax)
        Me.GroupBox9.Controls.Add(Me.Label89)
        Me.GroupBox9.Controls.Add(Me.Label90)
        Me.GroupBox9.Controls.Add(Me.Label91)
        Me.GroupBox9.Controls.Add(Me.numStazioneAIN2sogliaMin)
        Me.GroupBox9.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox9, "GroupBox9")
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.TabStop = False
        '
        'lblStazioneAIN2span
        '
        resources.ApplyResources(Me.lblStazioneAIN2span, "lblStazioneAIN2span")
        Me.lblStazioneAIN2span.Name = "lblStazioneAIN2span"
        '
        'lblStazioneAIN2offset
        '
        resources.ApplyResources(Me.lblStazioneAIN2offset, "lblStazioneAIN2offset")
        Me.lblStazioneAIN2offset.Name = "lblStazioneAIN2offset"
        '
        'numStazioneAIN2span
        '
        Me.numStazioneAIN2span.DecimalPlaces = 2
        resources.ApplyResources(Me.numStazioneAIN2span, "numStazioneAIN2span")
        Me.numStazioneAIN2span.Maximum = New Decimal(New Integer() {-727379968, 232, 0, 0})
        Me.numStazioneAIN2span.Name = "numStazioneAIN2span"
        '
        'numStazioneAIN2offset
        '
        Me.numStazioneAIN2offset.DecimalPlaces = 2
        resources.ApplyResources(Me.numStazioneAIN2offset, "numStazioneAIN2offset")
        Me.numStazioneAIN2offset.Maximum = New Decimal(New Integer() {-727379968, 232, 0, 0})
        Me.numStazioneAIN2offset.Minimum = New Decimal(New Integer() {-727379968, 232, 0, -2147483648})
        Me.numStazioneAIN2offset.Name = "numStazioneAIN2offset"
        '
        'txtStazioneAIN2unit
        '
        Me.txtStazioneAIN2unit.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtStazioneAIN2unit, "txtStazioneAIN2unit")
        Me.txtStazioneAIN2unit.Name = "txtStazioneAIN2unit"
        '
        'cmbStazioneAIN2fs
        '
        Me.cmbStazioneAIN2fs.ForeColor = System.Drawing.Color.Black
        Me.cmbStazioneAIN2fs.FormattingEnabled = True
        Me.cmbStazioneAIN2fs.Items.AddRange(New Object() {resources.GetString("cmbStazioneAIN2fs.Items"), resources.GetString("cmbStazioneAIN2fs.Items1"), resources.GetString("cmbStazioneAIN2fs.Items2"), resources.GetString("cmbStazioneAIN2fs.Items3"), resources.GetString("cmbStazioneAIN2fs.Items4"), resources.GetString("cmbStazioneAIN2fs.Items5")})
        resources.ApplyResources(Me.cmbStazioneAIN2fs, "cmbStazioneAIN2fs")
        Me.cmbStazioneAIN2fs.Name = "cmbStazioneAIN2fs"
        '
        'txtStazioneAIN2descrizione
        '
        Me.txtStazioneAIN2descrizione.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtStazioneAIN2descrizione, "txtStazioneAIN2descrizione")
        Me.txtStazioneAIN2descrizione.Name = "txtStazioneAIN2descrizione"
        '
        'Label47
        '
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.Name = "Label47"
        '
        'Label48
        '
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.Name = "Label48"
        '
        'lblStazioneAIN2sogliaMin
        '
        resources.ApplyResources(Me.lblStazioneAIN2sogliaMin, "lblStazioneAIN2sogliaMin")
        Me.lblStazioneAIN2sogliaMin.Name = "lblStazioneAIN2sogliaMin"
        '
        'Label86
        '
        resources.ApplyResources(Me.Label86, "Label86")
        Me.Label86.Name = "Label86"
        '
        'Label87
        '
        resources.ApplyResources(Me.Label87, "Label87")
        Me.Label87.Name = "Label87"
        '
        'lblStazioneAIN2sogliaMax
        '
        resources.ApplyResources(Me.lblStazioneAIN2sogliaMax, "lblStazioneAIN2sogliaMax")
        Me.lblStazioneAIN2sogliaMax.Name = "lblStazioneAIN2sogliaMax"
        '
        'numStazioneAIN2sogliaMax
        '
        Me.numStazioneAIN2sogliaMax.DecimalPlaces = 2
        resources.ApplyResources(Me.numStazioneAIN2sogliaMax, "numStazioneAIN2sogliaMax")
        Me.numStazioneAIN2sogliaMax.Maximum = New Decimal(New Integer() {-727379968, 232, 0, 0})
        Me.numStazioneAIN2sogliaMax.Minimum = New Decimal(New Integer() {-727379968, 232, 0, -2147483648})
        Me.numStazioneAIN2sogliaMax.Name = "numStazioneAIN2sogliaMax"
        '
        'Label89
        '
        resources.ApplyResources(Me.Label89, "Label89")
        Me.Label89.Name = "Label89"
        '
        'Label90
        '
        resources.ApplyResources(Me.Label90, "Label90")
        Me.Label90.Name = "Label90"
        '
        'Label91
        '
        resources.ApplyResources(Me.Label91, "Label91")
        Me.Label91.Name = "Label91"
        '
        'numStazioneAIN2sogliaMin
        '
        Me.numStazioneAIN2sogliaMin.DecimalPlaces = 2
        resources.ApplyResources(Me.numStazioneAIN2sogliaMin, "numStazioneAIN2sogliaMin")
        Me.numStazioneAIN2sogliaMin.Maximum = New Decimal(New Integer() {-727379968, 232, 0, 0})
        Me.numStazioneAIN2sogliaMin.Minimum = New Decimal(New Integer() {-727379968, 232, 0, -2147483648})
        Me.numStazioneAIN2sogliaMin.Name = "numStazioneAIN2sogliaMin"
        '
        'Label49
        '
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.ForeColor = System.Drawing.Color.White
        Me.Label49.Name = "Label49"
        '
        'TabPage15
        '
        Me.TabPage15.BackgroundImage = Global.MICRO_RTU_GP_CONFIGURATOR.My.Resources.Resources.Sfondo2
        Me.TabPage15.Controls.Add(Me.GroupBox13)
        Me.TabPage15.Controls.Add(Me.GroupBox12)
        Me.TabPage15.Controls.Add(Me.GroupBox11)
        Me.TabPage15.Controls.Add(Me.GroupBox10)
        Me.TabPage15.Controls.Add(Me.Label54)
        resources.ApplyResources(Me.TabPage15, "TabPage15")
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.txtStazioneDIN4descr)
        Me.GroupBox13.Controls.Add(Me.Label53)
        Me.GroupBox13.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox13, "GroupBox13")
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.TabStop = False
        '
        'txtStazioneDIN4descr
        '
        Me.txtStazioneDIN4descr.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtStazioneDIN4descr, "txtStazioneDIN4descr")
        Me.txtStazioneDIN4descr.Name = "txtStazioneDIN4descr"
        '
        'Label53
        '
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.Name = "Label53"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.txtStazioneDIN3descr)
        Me.GroupBox12.Controls.Add(Me.Label52)
        Me.GroupBox12.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox12, "GroupBox12")
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.TabStop = False
        '
        'txtStazioneDIN3descr
        '
        Me.txtStazioneDIN3descr.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtStazioneDIN3descr, "txtStazioneDIN3descr")
        Me.txtStazioneDIN3descr.Name = "txtStazioneDIN3descr"
        '
        'Label52
        '
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.Name = "Label52"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.txtStazioneDIN2descr)
        Me.GroupBox11.Controls.Add(Me.Label50)
        Me.GroupBox11.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox11, "GroupBox11")
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.TabStop = False
        '
        'txtStazioneDIN2descr
        '
        Me.txtStazioneDIN2descr.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtStazioneDIN2descr, "txtStazioneDIN2descr")
        Me.txtStazioneDIN2descr.Name = "txtStazioneDIN2descr"
        '
        'Label50
        '
        resources.ApplyResources(Me.Label50, "Label50")
        Me.Label50.Name = "Label50"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.txtStazioneDIN1descr)
        Me.GroupBox10.Controls.Add(Me.Label51)
        Me.GroupBox10.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox10, "GroupBox10")
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.TabStop = False
        '
        'txtStazioneDIN1descr
        '
        Me.txtStazioneDIN1descr.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtStazioneDIN1descr, "txtStazioneDIN1descr")
        Me.txtStazioneDIN1descr.Name = "txtStazioneDIN1descr"
        '
        'Label51
        '
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.Name = "Label51"
        '
        'Label54
        '
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.ForeColor = System.Drawing.Color.White
        Me.Label54.Name = "Label54"
        '
        'TabPage16
        '
        Me.TabPage16.BackgroundImage = Global.MICRO_RTU_GP_CONFIGURATOR.My.Resources.Resources.Sfondo2
        Me.TabPage16.Controls.Add(Me.GroupBox14)
        Me.TabPage16.Controls.Add(Me.GroupBox15)
        Me.TabPage16.Controls.Add(Me.Label57)
        resources.ApplyResources(Me.TabPage16, "TabPage16")
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.txtStazioneDOUT2descr)
        Me.GroupBox14.Controls.Add(Me.Label55)
        Me.GroupBox14.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox14, "GroupBox14")
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.TabStop = False
        '
        'txtStazioneDOUT2descr
        '
        Me.txtStazioneDOUT2descr.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtStazioneDOUT2descr, "txtStazioneDOUT2descr")
        Me.txtStazioneDOUT2descr.Name = "txtStazioneDOUT2descr"
        '
        'Label55
        '
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.Name = "Label55"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.txtStazioneDOUT1descr)
        Me.GroupBox15.Controls.Add(Me.Label56)
        Me.GroupBox15.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox15, "GroupBox15")
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.TabStop = False
        '
        'txtStazioneDOUT1descr
        '
        Me.txtStazioneDOUT1descr.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtStazioneDOUT1descr, "txtStazioneDOUT1descr")
        Me.txtStazioneDOUT1descr.Name = "txtStazioneDOUT1descr"
        '
        'Label56
        '
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.Name = "Label56"
        '
        'Label57
        '
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.ForeColor = System.Drawing.Color.White
        Me.Label57.Name = "Label57"
        '
        'TabPage17
        '
        Me.TabPage17.BackgroundImage = Global.MICRO_RTU_GP_CONFIGURATOR.My.Resources.Resources.Sfondo2
        Me.TabPage17.Controls.Add(Me.GroupBox17)
        Me.TabPage17.Controls.Add(Me.Label60)
        resources.ApplyResources(Me.TabPage17, "TabPage17")
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Label288)
        Me.GroupBox17.Controls.Add(Me.numStazioneTOT1div)
        Me.GroupBox17.Controls.Add(Me.lblStazioneTot1Soglia2)
        Me.GroupBox17.Controls.Add(Me.lblStazioneTot1Soglia1)
        Me.GroupBox17.Controls.Add(Me.GroupBox16)
        Me.GroupBox17.Controls.Add(Me.Label63)
        Me.GroupBox17.Controls.Add(Me.numStazioneTOT1soglia2)
        Me.GroupBox17.Controls.Add(Me.Label62)
        Me.GroupBox17.Controls.Add(Me.numStazioneTOT1soglia1)
        Me.GroupBox17.Controls.Add(Me.txtStazioneTOT1unit)
        Me.GroupBox17.Controls.Add(Me.Label58)
        Me.GroupBox17.Controls.Add(Me.txtStazioneTOT1descr)
        Me.GroupBox17.Controls.Add(Me.Label59)
        Me.GroupBox17.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox17, "GroupBox17")
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.TabStop = False
        '
        'Label288
        '
        resources.ApplyResources(Me.Label288, "Label288")
        Me.Label288.Name = "Label288"
        '
        'numStazioneTOT1div
        '
        Me.numStazioneTOT1div.DecimalPlaces = 3
        resources.ApplyResources(Me.numStazioneTOT1div, "numStazioneTOT1div")
        Me.numStazioneTOT1div.Maximum = New Decimal(New Integer() {1661992960, 1808227885, 5, 0})
        Me.numStazioneTOT1div.Minimum = New Decimal(New Integer() {1, 0, 0, 1310720})
        Me.numStazioneTOT1div.Name = "numStazioneTOT1div"
        Me.numStazioneTOT1div.Value = New Decimal(New Integer() {1, 0, 0, 1310720})
        '
        'lblStazioneTot1Soglia2
        '
        resources.ApplyResources(Me.lblStazioneTot1Soglia2, "lblStazioneTot1Soglia2")
        Me.lblStazioneTot1Soglia2.Name = "lblStazioneTot1Soglia2"
        '
        'lblStazioneTot1Soglia1
        '
        resources.ApplyResources(Me.lblStazioneTot1Soglia1, "lblStazioneTot1Soglia1")
        Me.lblStazioneTot1Soglia1.Name = "lblStazioneTot1Soglia1"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.lblStazioneTOT1IntFSunit)
        Me.GroupBox16.Controls.Add(Me.Label126)
        Me.GroupBox16.Controls.Add(Me.Label65)
        Me.GroupBox16.Controls.Add(Me.numStazioneTOT1intFS)
        Me.GroupBox16.Controls.Add(Me.Label66)
        Me.GroupBox16.Controls.Add(Me.numStazioneTOT1intUnitaTemporale)
        Me.GroupBox16.Controls.Add(Me.chkStazioneTOT1integratoreAttivo)
        Me.GroupBox16.Controls.Add(Me.Label64)
        Me.GroupBox16.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox16, "GroupBox16")
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.TabStop = False
        '
        'lblStazioneTOT1IntFSunit
        '
        resources.ApplyResources(Me.lblStazioneTOT1IntFSunit, "lblStazioneTOT1IntFSunit")
        Me.lblStazioneTOT1IntFSunit.Name = "lblStazioneTOT1IntFSunit"
        '
        'Label126
        '
        resources.ApplyResources(Me.Label126, "Label126")
        Me.Label126.Name = "Label126"
        '
        'Label65
        '
        resources.ApplyResources(Me.Label65, "Label65")
        Me.Label65.Name = "Label65"
        '
        'numStazioneTOT1intFS
        '
        Me.numStazioneTOT1intFS.DecimalPlaces = 2
        resources.ApplyResources(Me.numStazioneTOT1intFS, "numStazioneTOT1intFS")
        Me.numStazioneTOT1intFS.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numStazioneTOT1intFS.Name = "numStazioneTOT1intFS"
        '
        'Label66
        '
        resources.ApplyResources(Me.Label66, "Label66")
        Me.Label66.Name = "Label66"
        '
        'numStazioneTOT1intUnitaTemporale
        '
        Me.numStazioneTOT1intUnitaTemporale.DecimalPlaces = 2
        resources.ApplyResources(Me.numStazioneTOT1intUnitaTemporale, "numStazioneTOT1intUnitaTemporale")
        Me.numStazioneTOT1intUnitaTemporale.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numStazioneTOT1intUnitaTemporale.Name = "numStazioneTOT1intUnitaTemporale"
        '
        'chkStazioneTOT1integratoreAttivo
        '
        resources.ApplyResources(Me.chkStazioneTOT1integratoreAttivo, "chkStazioneTOT1integratoreAttivo")
        Me.chkStazioneTOT1integratoreAttivo.Name = "chkStazioneTOT1integratoreAttivo"
        Me.chkStazioneTOT1integratoreAttivo.UseVisualStyleBackColor = True
        '
        'Label64
        '
        resources.ApplyResources(Me.Label64, "Label64")
        Me.Label64.Name = "Label64"
        '
        'Label63
        '
        resources.ApplyResources(Me.Label63, "Label63")
        Me.Label63.Name = "Label63"
        '
        'numStazioneTOT1soglia2
        '
        resources.ApplyResources(Me.numStazioneTOT1soglia2, "numStazioneTOT1soglia2")
        Me.numStazioneTOT1soglia2.Maximum = New Decimal(New Integer() {-1, 0, 0, 0})
        Me.numStazioneTOT1soglia2.Name = "numStazioneTOT1soglia2"
        '
        'Label62
        '
        resources.ApplyResources(Me.Label62, "Label62")
        Me.Label62.Name = "Label62"
        '
        'numStazioneTOT1soglia1
        '
        resources.ApplyResources(Me.numStazioneTOT1soglia1, "numStazioneTOT1soglia1")
        Me.numStazioneTOT1soglia1.Maximum = New Decimal(New Integer() {-1, 0, 0, 0})
        Me.numStazioneTOT1soglia1.Name = "numStazioneTOT1soglia1"
        '
        'txtStazioneTOT1unit
        '
        Me.txtStazioneTOT1unit.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtStazioneTOT1unit, "txtStazioneTOT1unit")
        Me.txtStazioneTOT1unit.Name = "txtStazioneTOT1unit"
        '
        'Label58
        '
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.Name = "Label58"
        '
        'txtStazioneTOT1descr
        '
        Me.txtStazioneTOT1descr.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtStazioneTOT1descr, "txtStazioneTOT1descr")
        Me.txtStazioneTOT1descr.Name = "txtStazioneTOT1descr"
        '
        'Label59
        '
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.Name = "Label59"
        '
        'Label60
        '
        resources.ApplyResources(Me.Label60, "Label60")
        Me.Label60.ForeColor = System.Drawing.Color.White
        Me.Label60.Name = "Label60"
        '
        'TabPage18
        '
        Me.TabPage18.BackgroundImage = Global.MICRO_RTU_GP_CONFIGURATOR.My.Resources.Resources.Sfondo2
        Me.TabPage18.Controls.Add(Me.GroupBox38)
        Me.TabPage18.Controls.Add(Me.Label70)
        resources.ApplyResources(Me.TabPage18, "TabPage18")
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.UseVisualStyleBackColor = True
        '
        'GroupBox38
        '
        Me.GroupBox38.Controls.Add(Me.gbStazioneBatteriaAdv)
        Me.GroupBox38.Controls.Add(Me.Label228)
        Me.GroupBox38.Controls.Add(Me.cmbStazioneBatteria)
        Me.GroupBox38.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox38, "GroupBox38")
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.TabStop = False
        '
        'gbStazioneBatteriaAdv
        '
        Me.gbStazioneBatteriaAdv.Controls.Add(Me.Label216)
        Me.gbStazioneBatteriaAdv.Controls.Add(Me.cmbStazioneTipoBatteria)
        Me.gbStazioneBatteriaAdv.Controls.Add(Me.numStazioneSogliaBatteriaScarica)
        Me.gbStazioneBatteriaAdv.Controls.Add(Me.Label69)
        Me.gbStazioneBatteriaAdv.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.gbStazioneBatteriaAdv, "gbStazioneBatteriaAdv")
        Me.gbStazioneBatteriaAdv.Name = "gbStazioneBatteriaAdv"
        Me.gbStazioneBatteriaAdv.TabStop = False
        '
        'Label216
        '
        resources.ApplyResources(Me.Label216, "Label216")
        Me.Label216.Name = "Label216"
        '
        'cmbStazioneTipoBatteria
        '
        Me.cmbStazioneTipoBatteria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStazioneTipoBatteria.ForeColor = System.Drawing.Color.Black
        Me.cmbStazioneTipoBatteria.FormattingEnabled = True
        Me.cmbStazioneTipoBatteria.Items.AddRange(New Object() {resources.GetString("cmbStazioneTipoBatteria.Items"), resources.GetString("cmbStazioneTipoBatteria.Items1")})
        resources.ApplyResources(Me.cmbStazioneTipoBatteria, "cmbStazioneTipoBatteria")
        Me.cmbStazioneTipoBatteria.Name = "cmbStazioneTipoBatteria"
        '
        'numStazioneSogliaBatteriaScarica
        '
        Me.numStazioneSogliaBatteriaScarica.DecimalPlaces = 1
        resources.ApplyResources(Me.numStazioneSogliaBatteriaScarica, "numStazioneSogliaBatteriaScarica")
        Me.numStazioneSogliaBatteriaScarica.Name = "numStazioneSogliaBatteriaScarica"
        Me.numStazioneSogliaBatteriaScarica.Value = New Decimal(New Integer() {144, 0, 0, 65536})
        '
        'Label69
        '
        resources.ApplyResources(Me.Label69, "Label69")
        Me.Label69.Name = "Label69"
        '
        'Label228
        '
        resources.ApplyResources(Me.Label228, "Label228")
        Me.Label228.Name = "Label228"
        '
        'cmbStazioneBatteria
        '
        Me.cmbStazioneBatteria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStazioneBatteria.ForeColor = System.Drawing.Color.Black
        Me.cmbStazioneBatteria.FormattingEnabled = True
        Me.cmbStazioneBatteria.Items.AddRange(New Object() {resources.GetString("cmbStazioneBatteria.Items"), resources.GetString("cmbStazioneBatteria.Items1"), resources.GetString("cmbStazioneBatteria.Items2"), resources.GetString("cmbStazioneBatteria.Items3"), resources.GetString("cmbStazioneBatteria.Items4")})
        resources.ApplyResources(Me.cmbStazioneBatteria, "cmbStazioneBatteria")
        Me.cmbStazioneBatteria.Name = "cmbStazioneBatteria"
        '
        'Label70
        '
        resources.ApplyResources(Me.Label70, "Label70")
        Me.Label70.ForeColor = System.Drawing.Color.White
        Me.Label70.Name = "Label70"
        '
        'TabPage19
        '
        Me.TabPage19.BackgroundImage = Global.MICRO_RTU_GP_CONFIGURATOR.My.Resources.Resources.Sfondo2
        Me.TabPage19.Controls.Add(Me.GroupBox21)
        Me.TabPage19.Controls.Add(Me.GroupBox22)
        Me.TabPage19.Controls.Add(Me.GroupBox20)
        Me.TabPage19.Controls.Add(Me.Label78)
        resources.ApplyResources(Me.TabPage19, "TabPage19")
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.UseVisualStyleBackColor = True
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.Label72)
        Me.GroupBox21.Controls.Add(Me.chkStazioneModemCentroServizi)
        Me.GroupBox21.Controls.Add(Me.Label73)
        Me.GroupBox21.Controls.Add(Me.Label74)
        Me.GroupBox21.Controls.Add(Me.txtStazioneModemCentroServiziNumTel)
        Me.GroupBox21.Controls.Add(Me.cmbOperatoreTelefonico)
        Me.GroupBox21.Controls.Add(Me.txtStazioneModemCentroServiziPrefisso)
        Me.GroupBox21.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox21, "GroupBox21")
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.TabStop = False
        '
        'Label72
        '
        resources.ApplyResources(Me.Label72, "Label72")
        Me.Label72.Name = "Label72"
        '
        'chkStazioneModemCentroServizi
        '
        resources.ApplyResources(Me.chkStazioneModemCentroServizi, "chkStazioneModemCentroServizi")
        Me.chkStazioneModemCentroServizi.Name = "chkStazioneModemCentroServizi"
        Me.chkStazioneModemCentroServizi.UseVisualStyleBackColor = True
        '
        'Label73
        '
        resources.ApplyResources(Me.Label73, "Label73")
        Me.Label73.Name = "Label73"
        '
        'Label74
        '
        resources.ApplyResources(Me.Label74, "Label74")
        Me.Label74.Name = "Label74"
        '
        'txtStazioneModemCentroServiziNumTel
        '
        Me.txtStazioneModemCentroServiziNumTel.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtStazioneModemCentroServiziNumTel, "txtStazioneModemCentroServiziNumTel")
        Me.txtStazioneModemCentroServiziNumTel.Name = "txtStazioneModemCentroServiziNumTel"
        '
        'cmbOperatoreTelefonico
        '
        Me.cmbOperatoreTelefonico.ForeColor = System.Drawing.Color.Black
        Me.cmbOperatoreTelefonico.FormattingEnabled = True
        Me.cmbOperatoreTelefonico.Items.AddRange(New Object() {resources.GetString("cmbOperatoreTelefonico.Items"), resources.GetString("cmbOperatoreTelefonico.Items1"), resources.GetString("cmbOperatoreTelefonico.Items2"), resources.GetString("cmbOperatoreTelefonico.Items3"), resources.GetString("cmbOperatoreTelefonico.Items4")})
        resources.ApplyResources(Me.cmbOperatoreTelefonico, "cmbOperatoreTelefonico")
        Me.cmbOperatoreTelefonico.Name = "cmbOperatoreTelefonico"
        '
        'txtStazioneModemCentroServiziPrefisso
        '
        Me.txtStazioneModemCentroServiziPrefisso.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtStazioneModemCentroServiziPrefisso, "txtStazioneModemCentroServiziPrefisso")
        Me.txtStazioneModemCentroServiziPrefisso.Name = "txtStazioneModemCentroServiziPrefisso"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.txtStazioneModemPIN)
        Me.GroupBox22.Controls.Add(Me.chkStazioneModemPIN)
        Me.GroupBox22.Controls.Add(Me.Label92)
        Me.GroupBox22.Controls.Add(Me.Label93)
        Me.GroupBox22.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox22, "GroupBox22")
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.TabStop = False
        '
        'txtStazioneModemPIN
        '
        Me.txtStazioneModemPIN.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtStazioneModemPIN, "txtStazioneModemPIN")
        Me.txtStazioneModemPIN.Name = "txtStazioneModemPIN"
        '
        'chkStazioneModemPIN
        '
        resources.ApplyResources(Me.chkStazioneModemPIN, "chkStazioneModemPIN")
        Me.chkStazioneModemPIN.Name = "chkStazioneModemPIN"
        Me.chkStazioneModemPIN.UseVisualStyleBackColor = True
        '
        'Label92
        '
        resources.ApplyResources(Me.Label92, "Label92")
        Me.Label92.Name = "Label92"
        '
        'Label93
        '
        resources.ApplyResources(Me.Label93, "Label93")
        Me.Label93.Name = "Label93"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.Label61)
        Me.GroupBox20.Controls.Add(Me.Label100)
        Me.GroupBox20.Controls.Add(Me.chkStazioneGSMon)
        Me.GroupBox20.Controls.Add(Me.timeStazioneModemOraAccensione)
        Me.GroupBox20.Controls.Add(Me.Label77)
        Me.GroupBox20.Controls.Add(Me.Label71)
        Me.GroupBox20.Controls.Add(Me.Label76)
        Me.GroupBox20.Controls.Add(Me.numStazioneModemDurataAccensione)
        Me.GroupBox20.Controls.Add(Me.Label75)
        Me.GroupBox20.Controls.Add(Me.cmbStazioneModemFreqInvio)
        Me.GroupBox20.Controls.Add(Me.cmbStazioneModemFreqAcc)
        Me.GroupBox20.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox20, "GroupBox20")
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.TabStop = False
        '
        'Label61
        '
        resources.ApplyResources(Me.Label61, "Label61")
        Me.Label61.Name = "Label61"
        '
        'Label100
        '
        resources.ApplyResources(Me.Label100, "Label100")
        Me.Label100.Name = "Label100"
        '
        'chkStazioneGSMon
        '
        resources.ApplyResources(Me.chkStazioneGSMon, "chkStazioneGSMon")
        Me.chkStazioneGSMon.Name = "chkStazioneGSMon"
        Me.chkStazioneGSMon.UseVisualStyleBackColor = True
        '
        'timeStazioneModemOraAccensione
        '
        resources.ApplyResources(Me.timeStazioneModemOraAccensione, "timeStazioneModemOraAccensione")
        Me.timeStazioneModemOraAccensione.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.timeStazioneModemOraAccensione.Name = "timeStazioneModemOraAccensione"
        Me.timeStazioneModemOraAccensione.ShowUpDown = True
        '
        'Label77
        '
        resources.ApplyResources(Me.Label77, "Label77")
        Me.Label77.Name = "Label77"
        '
        'Label71
        '
        resources.ApplyResources(Me.Label71, "Label71")
        Me.Label71.Name = "Label71"
        '
        'Label76
        '
        resources.ApplyResources(Me.Label76, "Label76")
        Me.Label76.Name = "Label76"
        '
        'numStazioneModemDurataAccensione
        '
        resources.ApplyResources(Me.numStazioneModemDurataAccensione, "numStazioneModemDurataAccensione")
        Me.numStazioneModemDurataAccensione.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numStazioneModemDurataAccensione.Name = "numStazioneModemDurataAccensione"
        '
        'Label75
        '
        resources.ApplyResources(Me.Label75, "Label75")
        Me.Label75.Name = "Label75"
        '
        'cmbStazioneModemFreqInvio
        '
        Me.cmbStazioneModemFreqInvio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStazioneModemFreqInvio.ForeColor = System.Drawing.Color.Black
        Me.cmbStazioneModemFreqInvio.FormattingEnabled = True
        Me.cmbStazioneModemFreqInvio.Items.AddRange(New Object() {resources.GetString("cmbStazioneModemFreqInvio.Items"), resources.GetString("cmbStazioneModemFreqInvio.Items1"), resources.GetString("cmbStazioneModemFreqInvio.Items2"), resources.GetString("cmbStazioneModemFreqInvio.Items3")})
        resources.ApplyResources(Me.cmbStazioneModemFreqInvio, "cmbStazioneModemFreqInvio")
        Me.cmbStazioneModemFreqInvio.Name = "cmbStazioneModemFreqInvio"
        '
        'cmbStazioneModemFreqAcc
        '
        Me.cmbStazioneModemFreqAcc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStazioneModemFreqAcc.ForeColor = System.Drawing.Color.Black
        Me.cmbStazioneModemFreqAcc.FormattingEnabled = True
        Me.cmbStazioneModemFreqAcc.Items.AddRange(New Object() {resources.GetString("cmbStazioneModemFreqAcc.Items"), resources.GetString("cmbStazioneModemFreqAcc.Items1"), resources.GetString("cmbStazioneModemFreqAcc.Items2"), resources.GetString("cmbStazioneModemFreqAcc.Items3")})
        resources.ApplyResources(Me.cmbStazioneModemFreqAcc, "cmbStazioneModemFreqAcc")
        Me.cmbStazioneModemFreqAcc.Name = "cmbStazioneModemFreqAcc"
        '
        'Label78
        '
        resources.ApplyResources(Me.Label78, "Label78")
        Me.Label78.ForeColor = System.Drawing.Color.White
        Me.Label78.Name = "Label78"
        '
        'TabPage20
        '
        Me.TabPage20.BackgroundImage = Global.MICRO_RTU_GP_CONFIGURATOR.My.Resources.Resources.Sfondo2
        Me.TabPage20.Controls.Add(Me.Label185)
        Me.TabPage20.Controls.Add(Me.chkSMSinvio)
        Me.TabPage20.Controls.Add(Me.Label98)
        Me.TabPage20.Controls.Add(Me.GroupBox24)
        Me.TabPage20.Controls.Add(Me.GroupBox23)
        resources.ApplyResources(Me.TabPage20, "TabPage20")
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.UseVisualStyleBackColor = True
        '
        'Label185
        '
        resources.ApplyResources(Me.Label185, "Label185")
        Me.Label185.ForeColor = System.Drawing.Color.White
        Me.Label185.Name = "Label185"
        '
        'chkSMSinvio
        '
        resources.ApplyResources(Me.chkSMSinvio, "chkSMSinvio")
        Me.chkSMSinvio.ForeColor = System.Drawing.Color.White
        Me.chkSMSinvio.Name = "chkSMSinvio"
        Me.chkSMSinvio.UseVisualStyleBackColor = True
        '
        'Label98
        '
        resources.ApplyResources(Me.Label98, "Label98")
        Me.Label98.ForeColor = System.Drawing.Color.White
        Me.Label98.Name = "Label98"
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.Label99)
        Me.GroupBox24.Controls.Add(Me.chkStazioneNumTel2)
        Me.GroupBox24.Controls.Add(Me.txtStazioneNumTel2)
        Me.GroupBox24.Controls.Add(Me.txtStazioneNumTel2Prefisso)
        Me.GroupBox24.Controls.Add(Me.Label97)
        Me.GroupBox24.Controls.Add(Me.Label96)
        Me.GroupBox24.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox24, "GroupBox24")
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.TabStop = False
        '
        'Label99
        '
        resources.ApplyResources(Me.Label99, "Label99")
        Me.Label99.Name = "Label99"
        '
        'chkStazioneNumTel2
        '
        resources.ApplyResources(Me.chkStazioneNumTel2, "chkStazioneNumTel2")
        Me.chkStazioneNumTel2.Name = "chkStazioneNumTel2"
        Me.chkStazioneNumTel2.UseVisualStyleBackColor = True
        '
        'txtStazioneNumTel2
        '
        Me.txtStazioneNumTel2.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtStazioneNumTel2, "txtStazioneNumTel2")
        Me.txtStazioneNumTel2.Name = "txtStazioneNumTel2"
        '
        'txtStazioneNumTel2Prefisso
        '
        Me.txtStazioneNumTel2Prefisso.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtStazioneNumTel2Prefisso, "txtStazioneNumTel2Prefisso")
        Me.txtStazioneNumTel2Prefisso.Name = "txtStazioneNumTel2Prefisso"
        '
        'Label97
        '
        resources.ApplyResources(Me.Label97, "Label97")
        Me.Label97.Name = "Label97"
        '
        'Label96
        '
        resources.ApplyResources(Me.Label96, "Label96")
        Me.Label96.Name = "Label96"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.txtStazioneNumTel1)
        Me.GroupBox23.Controls.Add(Me.txtStazioneNumTel1Prefisso)
        Me.GroupBox23.Controls.Add(Me.Label94)
        Me.GroupBox23.Controls.Add(Me.Label95)
        Me.GroupBox23.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox23, "GroupBox23")
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.TabStop = False
        '
        'txtStazioneNumTel1
        '
        Me.txtStazioneNumTel1.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtStazioneNumTel1, "txtStazioneNumTel1")
        Me.txtStazioneNumTel1.Name = "txtStazioneNumTel1"
        '
        'txtStazioneNumTel1Prefisso
        '
        Me.txtStazioneNumTel1Prefisso.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtStazioneNumTel1Prefisso, "txtStazioneNumTel1Prefisso")
        Me.txtStazioneNumTel1Prefisso.Name = "txtStazioneNumTel1Prefisso"
        '
        'Label94
        '
        resources.ApplyResources(Me.Label94, "Label94")
        Me.Label94.Name = "Label94"
        '
        'Label95
        '
        resources.ApplyResources(Me.Label95, "Label95")
        Me.Label95.Name = "Label95"
        '
        'TabPage21
        '
        Me.TabPage21.BackgroundImage = Global.MICRO_RTU_GP_CONFIGURATOR.My.Resources.Resources.Sfondo2
        Me.TabPage21.Controls.Add(Me.GroupBox27)
        Me.TabPage21.Controls.Add(Me.Label104)
        resources.ApplyResources(Me.TabPage21, "TabPage21")
        Me.TabPage21.Name = "TabPage21"
        Me.TabPage21.UseVisualStyleBackColor = True
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.Label101)
        Me.GroupBox27.Controls.Add(Me.Label103)
        Me.GroupBox27.Controls.Add(Me.Label102)
        Me.GroupBox27.Controls.Add(Me.cmbStazioneModbusParity)
        Me.GroupBox27.Controls.Add(Me.numStazioneModbusAddr)
        Me.GroupBox27.Controls.Add(Me.cmbStazioneModbusBaud)
        Me.GroupBox27.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox27, "GroupBox27")
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.TabStop = False
        '
        'Label101
        '
        resources.ApplyResources(Me.Label101, "Label101")
        Me.Label101.Name = "Label101"
        '
        'Label103
        '
        resources.ApplyResources(Me.Label103, "Label103")
        Me.Label103.Name = "Label103"
        '
        'Label102
        '
        resources.ApplyResources(Me.Label102, "Label102")
        Me.Label102.Name = "Label102"
        '
        'cmbStazioneModbusParity
        '
        Me.cmbStazioneModbusParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStazioneModbusParity.ForeColor = System.Drawing.Color.Black
        Me.cmbStazioneModbusParity.FormattingEnabled = True
        Me.cmbStazioneModbusParity.Items.AddRange(New Object() {resources.GetString("cmbStazioneModbusParity.Items"), resources.GetString("cmbStazioneModbusParity.Items1"), resources.GetString("cmbStazioneModbusParity.Items2")})
        resources.ApplyResources(Me.cmbStazioneModbusParity, "cmbStazioneModbusParity")
        Me.cmbStazioneModbusParity.Name = "cmbStazioneModbusParity"
        '
        'numStazioneModbusAddr
        '
        resources.ApplyResources(Me.numStazioneModbusAddr, "numStazioneModbusAddr")
        Me.numStazioneModbusAddr.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numStazioneModbusAddr.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numStazioneModbusAddr.Name = "numStazioneModbusAddr"
        Me.numStazioneModbusAddr.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cmbStazioneModbusBaud
        '
        Me.cmbStazioneModbusBaud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStazioneModbusBaud.ForeColor = System.Drawing.Color.Black
        Me.cmbStazioneModbusBaud.FormattingEnabled = True
        Me.cmbStazioneModbusBaud.Items.AddRange(New Object() {resources.GetString("cmbStazioneModbusBaud.Items"), resources.GetString("cmbStazioneModbusBaud.Items1"), resources.GetString("cmbStazioneModbusBaud.Items2"), resources.GetString("cmbStazioneModbusBaud.Items3"), resources.GetString("cmbStazioneModbusBaud.Items4"), resources.GetString("cmbStazioneModbusBaud.Items5"), resources.GetString("cmbStazioneModbusBaud.Items6"), resources.GetString("cmbStazioneModbusBaud.Items7")})
        resources.ApplyResources(Me.cmbStazioneModbusBaud, "cmbStazioneModbusBaud")
        Me.cmbStazioneModbusBaud.Name = "cmbStazioneModbusBaud"
        '
        'Label104
        '
        resources.ApplyResources(Me.Label104, "Label104")
        Me.Label104.ForeColor = System.Drawing.Color.White
        Me.Label104.Name = "Label104"
        '
        'TabPage22
        '
        Me.TabPage22.BackgroundImage = Global.MICRO_RTU_GP_CONFIGURATOR.My.Resources.Resources.Sfondo2
        Me.TabPage22.Controls.Add(Me.GroupBox30)
        Me.TabPage22.Controls.Add(Me.GroupBox29)
        Me.TabPage22.Controls.Add(Me.GroupBox28)
        Me.TabPage22.Controls.Add(Me.GroupBox26)
        Me.TabPage22.Controls.Add(Me.Label114)
        Me.TabPage22.Controls.Add(Me.GroupBox25)
        resources.ApplyResources(Me.TabPage22, "TabPage22")
        Me.TabPage22.Name = "TabPage22"
        Me.TabPage22.UseVisualStyleBackColor = True
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.numStazioneCIAfreqSave)
        Me.GroupBox30.Controls.Add(Me.Label119)
        Me.GroupBox30.Controls.Add(Me.Label120)
        Me.GroupBox30.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox30, "GroupBox30")
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.TabStop = False
        '
        'numStazioneCIAfreqSave
        '
        resources.ApplyResources(Me.numStazioneCIAfreqSave, "numStazioneCIAfreqSave")
        Me.numStazioneCIAfreqSave.Maximum = New Decimal(New Integer() {256, 0, 0, 0})
        Me.numStazioneCIAfreqSave.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numStazioneCIAfreqSave.Name = "numStazioneCIAfreqSave"
        Me.numStazioneCIAfreqSave.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label119
        '
        resources.ApplyResources(Me.Label119, "Label119")
        Me.Label119.Name = "Label119"
        '
        'Label120
        '
        resources.ApplyResources(Me.Label120, "Label120")
        Me.Label120.Name = "Label120"
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.Label88)
        Me.GroupBox29.Controls.Add(Me.chkStazioneCIAtempoIsteresi)
        Me.GroupBox29.Controls.Add(Me.numStazioneCIAtempoIsteresi)
        Me.GroupBox29.Controls.Add(Me.Label115)
        Me.GroupBox29.Controls.Add(Me.Label118)
        Me.GroupBox29.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox29, "GroupBox29")
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.TabStop = False
        '
        'Label88
        '
        resources.ApplyResources(Me.Label88, "Label88")
        Me.Label88.Name = "Label88"
        '
        'chkStazioneCIAtempoIsteresi
        '
        resources.ApplyResources(Me.chkStazioneCIAtempoIsteresi, "chkStazioneCIAtempoIsteresi")
        Me.chkStazioneCIAtempoIsteresi.Name = "chkStazioneCIAtempoIsteresi"
        Me.chkStazioneCIAtempoIsteresi.UseVisualStyleBackColor = True
        '
        'numStazioneCIAtempoIsteresi
        '
        resources.ApplyResources(Me.numStazioneCIAtempoIsteresi, "numStazioneCIAtempoIsteresi")
        Me.numStazioneCIAtempoIsteresi.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numStazioneCIAtempoIsteresi.Name = "numStazioneCIAtempoIsteresi"
        '
        'Label115
        '
        resources.ApplyResources(Me.Label115, "Label115")
        Me.Label115.Name = "Label115"
        '
        'Label118
        '
        resources.ApplyResources(Me.Label118, "Label118")
        Me.Label118.Name = "Label118"
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.NumericUpDown9)
        Me.GroupBox28.Controls.Add(Me.Label113)
        Me.GroupBox28.Controls.Add(Me.Label112)
        Me.GroupBox28.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox28, "GroupBox28")
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.TabStop = False
        '
        'NumericUpDown9
        '
        resources.ApplyResources(Me.NumericUpDown9, "NumericUpDown9")
        Me.NumericUpDown9.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.NumericUpDown9.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        Me.NumericUpDown9.Name = "NumericUpDown9"
        '
        'Label113
        '
        resources.ApplyResources(Me.Label113, "Label113")
        Me.Label113.Name = "Label113"
        '
        'Label112
        '
        resources.ApplyResources(Me.Label112, "Label112")
        Me.Label112.Name = "Label112"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.NumericUpDown8)
        Me.GroupBox26.Controls.Add(Me.Label116)
        Me.GroupBox26.Controls.Add(Me.Label117)
        Me.GroupBox26.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox26, "GroupBox26")
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.TabStop = False
        '
        'NumericUpDown8
        '
        resources.ApplyResources(Me.NumericUpDown8, "NumericUpDown8")
        Me.NumericUpDown8.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.NumericUpDown8.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        Me.NumericUpDown8.Name = "NumericUpDown8"
        '
        'Label116
        '
        resources.ApplyResources(Me.Label116, "Label116")
        Me.Label116.Name = "Label116"
        '
        'Label117
        '
        resources.ApplyResources(Me.Label117, "Label117")
        Me.Label117.Name = "Label117"
        '
        'Label114
        '
        resources.ApplyResources(Me.Label114, "Label114")
        Me.Label114.ForeColor = System.Drawing.Color.White
        Me.Label114.Name = "Label114"
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.cmbStazioneCIAuscita2alta)
        Me.GroupBox25.Controls.Add(Me.cmbStazioneCIAuscita1alta)
        Me.GroupBox25.Controls.Add(Me.Label111)
        Me.GroupBox25.Controls.Add(Me.chkStazioneCIAuscita2)
        Me.GroupBox25.Controls.Add(Me.numStazioneCIAtempoPreacc)
        Me.GroupBox25.Controls.Add(Me.Label108)
        Me.GroupBox25.Controls.Add(Me.Label106)
        Me.GroupBox25.Controls.Add(Me.chkStazioneCIAuscita1)
        Me.GroupBox25.Controls.Add(Me.Label107)
        Me.GroupBox25.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox25, "GroupBox25")
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.TabStop = False
        '
        'cmbStazioneCIAuscita2alta
        '
        Me.cmbStazioneCIAuscita2alta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStazioneCIAuscita2alta.ForeColor = System.Drawing.Color.Black
        Me.cmbStazioneCIAuscita2alta.FormattingEnabled = True
        Me.cmbStazioneCIAuscita2alta.Items.AddRange(New Object() {resources.GetString("cmbStazioneCIAuscita2alta.Items"), resources.GetString("cmbStazioneCIAuscita2alta.Items1")})
        resources.ApplyResources(Me.cmbStazioneCIAuscita2alta, "cmbStazioneCIAuscita2alta")
        Me.cmbStazioneCIAuscita2alta.Name = "cmbStazioneCIAuscita2alta"
        '
        'cmbStazioneCIAuscita1alta
        '
        Me.cmbStazioneCIAuscita1alta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStazioneCIAuscita1alta.ForeColor = System.Drawing.Color.Black
        Me.cmbStazioneCIAuscita1alta.FormattingEnabled = True
        Me.cmbStazioneCIAuscita1alta.Items.AddRange(New Object() {resources.GetString("cmbStazioneCIAuscita1alta.Items"), resources.GetString("cmbStazioneCIAuscita1alta.Items1")})
        resources.ApplyResources(Me.cmbStazioneCIAuscita1alta, "cmbStazioneCIAuscita1alta")
        Me.cmbStazioneCIAuscita1alta.Name = "cmbStazioneCIAuscita1alta"
        '
        'Label111
        '
        resources.ApplyResources(Me.Label111, "Label111")
        Me.Label111.Name = "Label111"
        '
        'chkStazioneCIAuscita2
        '
        resources.ApplyResources(Me.chkStazioneCIAuscita2, "chkStazioneCIAuscita2")
        Me.chkStazioneCIAuscita2.Name = "chkStazioneCIAuscita2"
        Me.chkStazioneCIAuscita2.UseVisualStyleBackColor = True
        '
        'numStazioneCIAtempoPreacc
        '
        resources.ApplyResources(Me.numStazioneCIAtempoPreacc, "numStazioneCIAtempoPreacc")
        Me.numStazioneCIAtempoPreacc.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numStazioneCIAtempoPreacc.Name = "numStazioneCIAtempoPreacc"
        '
        'Label108
        '
        resources.ApplyResources(Me.Label108, "Label108")
        Me.Label108.Name = "Label108"
        '
        'Label106
        '
        resources.ApplyResources(Me.Label106, "Label106")
        Me.Label106.Name = "Label106"
        '
        'chkStazioneCIAuscita1
        '
        resources.ApplyResources(Me.chkStazioneCIAuscita1, "chkStazioneCIAuscita1")
        Me.chkStazioneCIAuscita1.Name = "chkStazioneCIAuscita1"
        Me.chkStazioneCIAuscita1.UseVisualStyleBackColor = True
        '
        'Label107
        '
        resources.ApplyResources(Me.Label107, "Label107")
        Me.Label107.Name = "Label107"
        '
        'TabPage23
        '
        Me.TabPage23.BackgroundImage = Global.MICRO_RTU_GP_CONFIGURATOR.My.Resources.Resources.Sfondo2
        Me.TabPage23.Controls.Add(Me.GroupBox32)
        Me.TabPage23.Controls.Add(Me.GroupBox31)
        Me.TabPage23.Controls.Add(Me.Label123)
        resources.ApplyResources(Me.TabPage23, "TabPage23")
        Me.TabPage23.Name = "TabPage23"
        Me.TabPage23.UseVisualStyleBackColor = True
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.numStazioneCODdurataImpulso)
        Me.GroupBox32.Controls.Add(Me.Label124)
        Me.GroupBox32.Controls.Add(Me.Label125)
        Me.GroupBox32.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox32, "GroupBox32")
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.TabStop = False
        '
        'numStazioneCODdurataImpulso
        '
        resources.ApplyResources(Me.numStazioneCODdurataImpulso, "numStazioneCODdurataImpulso")
        Me.numStazioneCODdurataImpulso.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numStazioneCODdurataImpulso.Name = "numStazioneCODdurataImpulso"
        '
        'Label124
        '
        resources.ApplyResources(Me.Label124, "Label124")
        Me.Label124.Name = "Label124"
        '
        'Label125
        '
        resources.ApplyResources(Me.Label125, "Label125")
        Me.Label125.Name = "Label125"
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.numStazioneCIDtempoIsteresiCommutazione)
        Me.GroupBox31.Controls.Add(Me.Label121)
        Me.GroupBox31.Controls.Add(Me.Label122)
        Me.GroupBox31.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox31, "GroupBox31")
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.TabStop = False
        '
        'numStazioneCIDtempoIsteresiCommutazione
        '
        resources.ApplyResources(Me.numStazioneCIDtempoIsteresiCommutazione, "numStazioneCIDtempoIsteresiCommutazione")
    End Sub

End Class
