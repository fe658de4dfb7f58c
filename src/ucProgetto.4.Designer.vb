Partial Class ucProgetto
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucProgetto))
        numStazioneCIDtempoIsteresiCommutazione.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        numStazioneCIDtempoIsteresiCommutazione.Name = "numStazioneCIDtempoIsteresiCommutazione"
        resources.ApplyResources(Label121, "Label121")
        Label121.Name = "Label121"
        resources.ApplyResources(Label122, "Label122")
        Label122.Name = "Label122"
        resources.ApplyResources(Label123, "Label123")
        Label123.ForeColor = System.Drawing.Color.White
        Label123.Name = "Label123"
        TabPage24.BackgroundImage = My.Resources.Resources.Sfondo2
        TabPage24.Controls.Add(GroupBox18)
        TabPage24.Controls.Add(Label137)
        resources.ApplyResources(TabPage24, "TabPage24")
        TabPage24.Name = "TabPage24"
        TabPage24.UseVisualStyleBackColor = True
        GroupBox18.Controls.Add(Label290)
        GroupBox18.Controls.Add(numStazioneTOT2div)
        GroupBox18.Controls.Add(lblStazioneTot2Soglia2)
        GroupBox18.Controls.Add(lblStazioneTot2Soglia1)
        GroupBox18.Controls.Add(GroupBox33)
        GroupBox18.Controls.Add(Label133)
        GroupBox18.Controls.Add(numStazioneTOT2soglia2)
        GroupBox18.Controls.Add(Label134)
        GroupBox18.Controls.Add(numStazioneTOT2soglia1)
        GroupBox18.Controls.Add(txtStazioneTOT2unit)
        GroupBox18.Controls.Add(Label135)
        GroupBox18.Controls.Add(txtStazioneTOT2descr)
        GroupBox18.Controls.Add(Label136)
        GroupBox18.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(GroupBox18, "GroupBox18")
        GroupBox18.Name = "GroupBox18"
        GroupBox18.TabStop = False
        resources.ApplyResources(Label290, "Label290")
        Label290.Name = "Label290"
        numStazioneTOT2div.DecimalPlaces = 3
        resources.ApplyResources(numStazioneTOT2div, "numStazioneTOT2div")
        numStazioneTOT2div.Maximum = New Decimal(New Integer() {1661992960, 1808227885, 5, 0})
        numStazioneTOT2div.Minimum = New Decimal(New Integer() {1, 0, 0, 1310720})
        numStazioneTOT2div.Name = "numStazioneTOT2div"
        numStazioneTOT2div.Value = New Decimal(New Integer() {1, 0, 0, 1310720})
        resources.ApplyResources(lblStazioneTot2Soglia2, "lblStazioneTot2Soglia2")
        lblStazioneTot2Soglia2.Name = "lblStazioneTot2Soglia2"
        resources.ApplyResources(lblStazioneTot2Soglia1, "lblStazioneTot2Soglia1")
        lblStazioneTot2Soglia1.Name = "lblStazioneTot2Soglia1"
        GroupBox33.Controls.Add(lblStazioneTOT3IntFSunit)
        GroupBox33.Controls.Add(Label129)
        GroupBox33.Controls.Add(Label130)
        GroupBox33.Controls.Add(numStazioneTOT3intFS)
        GroupBox33.Controls.Add(Label131)
        GroupBox33.Controls.Add(numStazioneTOT3intUnitaTemporale)
        GroupBox33.Controls.Add(chkStazioneTOT3integratoreAttivo)
        GroupBox33.Controls.Add(Label132)
        GroupBox33.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(GroupBox33, "GroupBox33")
        GroupBox33.Name = "GroupBox33"
        GroupBox33.TabStop = False
        resources.ApplyResources(lblStazioneTOT3IntFSunit, "lblStazioneTOT3IntFSunit")
        lblStazioneTOT3IntFSunit.Name = "lblStazioneTOT3IntFSunit"
        resources.ApplyResources(Label129, "Label129")
        Label129.Name = "Label129"
        resources.ApplyResources(Label130, "Label130")
        Label130.Name = "Label130"
        numStazioneTOT3intFS.DecimalPlaces = 2
        resources.ApplyResources(numStazioneTOT3intFS, "numStazioneTOT3intFS")
        numStazioneTOT3intFS.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        numStazioneTOT3intFS.Name = "numStazioneTOT3intFS"
        resources.ApplyResources(Label131, "Label131")
        Label131.Name = "Label131"
        numStazioneTOT3intUnitaTemporale.DecimalPlaces = 2
        resources.ApplyResources(numStazioneTOT3intUnitaTemporale, "numStazioneTOT3intUnitaTemporale")
        numStazioneTOT3intUnitaTemporale.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        numStazioneTOT3intUnitaTemporale.Name = "numStazioneTOT3intUnitaTemporale"
        resources.ApplyResources(chkStazioneTOT3integratoreAttivo, "chkStazioneTOT3integratoreAttivo")
        chkStazioneTOT3integratoreAttivo.Name = "chkStazioneTOT3integratoreAttivo"
        chkStazioneTOT3integratoreAttivo.UseVisualStyleBackColor = True
        resources.ApplyResources(Label132, "Label132")
        Label132.Name = "Label132"
        resources.ApplyResources(Label133, "Label133")
        Label133.Name = "Label133"
        resources.ApplyResources(numStazioneTOT2soglia2, "numStazioneTOT2soglia2")
        numStazioneTOT2soglia2.Maximum = New Decimal(New Integer() {-1, 0, 0, 0})
        numStazioneTOT2soglia2.Name = "numStazioneTOT2soglia2"
        resources.ApplyResources(Label134, "Label134")
        Label134.Name = "Label134"
        resources.ApplyResources(numStazioneTOT2soglia1, "numStazioneTOT2soglia1")
        numStazioneTOT2soglia1.Maximum = New Decimal(New Integer() {-1, 0, 0, 0})
        numStazioneTOT2soglia1.Name = "numStazioneTOT2soglia1"
        txtStazioneTOT2unit.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(txtStazioneTOT2unit, "txtStazioneTOT2unit")
        txtStazioneTOT2unit.Name = "txtStazioneTOT2unit"
        resources.ApplyResources(Label135, "Label135")
        Label135.Name = "Label135"
        txtStazioneTOT2descr.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(txtStazioneTOT2descr, "txtStazioneTOT2descr")
        txtStazioneTOT2descr.Name = "txtStazioneTOT2descr"
        resources.ApplyResources(Label136, "Label136")
        Label136.Name = "Label136"
        resources.ApplyResources(Label137, "Label137")
        Label137.ForeColor = System.Drawing.Color.White
        Label137.Name = "Label137"
        TabPage25.BackgroundImage = My.Resources.Resources.Sfondo2
        TabPage25.Controls.Add(GroupBox19)
        TabPage25.Controls.Add(Label142)
        resources.ApplyResources(TabPage25, "TabPage25")
        TabPage25.Name = "TabPage25"
        TabPage25.UseVisualStyleBackColor = True
        GroupBox19.Controls.Add(Label291)
        GroupBox19.Controls.Add(numStazioneTOT3div)
        GroupBox19.Controls.Add(lblStazioneTot3Soglia2)
        GroupBox19.Controls.Add(lblStazioneTot3Soglia1)
        GroupBox19.Controls.Add(Label138)
        GroupBox19.Controls.Add(numStazioneTOT3soglia2)
        GroupBox19.Controls.Add(Label139)
        GroupBox19.Controls.Add(numStazioneTOT3soglia1)
        GroupBox19.Controls.Add(txtStazioneTOT3unit)
        GroupBox19.Controls.Add(Label140)
        GroupBox19.Controls.Add(txtStazioneTOT3descr)
        GroupBox19.Controls.Add(Label141)
        GroupBox19.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(GroupBox19, "GroupBox19")
        GroupBox19.Name = "GroupBox19"
        GroupBox19.TabStop = False
        resources.ApplyResources(Label291, "Label291")
        Label291.Name = "Label291"
        numStazioneTOT3div.DecimalPlaces = 3
        resources.ApplyResources(numStazioneTOT3div, "numStazioneTOT3div")
        numStazioneTOT3div.Maximum = New Decimal(New Integer() {1661992960, 1808227885, 5, 0})
        numStazioneTOT3div.Minimum = New Decimal(New Integer() {1, 0, 0, 1310720})
        numStazioneTOT3div.Name = "numStazioneTOT3div"
        numStazioneTOT3div.Value = New Decimal(New Integer() {1, 0, 0, 1310720})
        resources.ApplyResources(lblStazioneTot3Soglia2, "lblStazioneTot3Soglia2")
        lblStazioneTot3Soglia2.Name = "lblStazioneTot3Soglia2"
        resources.ApplyResources(lblStazioneTot3Soglia1, "lblStazioneTot3Soglia1")
        lblStazioneTot3Soglia1.Name = "lblStazioneTot3Soglia1"
        resources.ApplyResources(Label138, "Label138")
        Label138.Name = "Label138"
        resources.ApplyResources(numStazioneTOT3soglia2, "numStazioneTOT3soglia2")
        numStazioneTOT3soglia2.Maximum = New Decimal(New Integer() {0, 1, 0, 0})
        numStazioneTOT3soglia2.Name = "numStazioneTOT3soglia2"
        resources.ApplyResources(Label139, "Label139")
        Label139.Name = "Label139"
        resources.ApplyResources(numStazioneTOT3soglia1, "numStazioneTOT3soglia1")
        numStazioneTOT3soglia1.Maximum = New Decimal(New Integer() {0, 1, 0, 0})
        numStazioneTOT3soglia1.Name = "numStazioneTOT3soglia1"
        txtStazioneTOT3unit.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(txtStazioneTOT3unit, "txtStazioneTOT3unit")
        txtStazioneTOT3unit.Name = "txtStazioneTOT3unit"
        resources.ApplyResources(Label140, "Label140")
        Label140.Name = "Label140"
        txtStazioneTOT3descr.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(txtStazioneTOT3descr, "txtStazioneTOT3descr")
        txtStazioneTOT3descr.Name = "txtStazioneTOT3descr"
        resources.ApplyResources(Label141, "Label141")
        Label141.Name = "Label141"
        resources.ApplyResources(Label142, "Label142")
        Label142.ForeColor = System.Drawing.Color.White
        Label142.Name = "Label142"
        TabPage26.BackgroundImage = My.Resources.Resources.Sfondo2
        TabPage26.Controls.Add(GroupBox34)
        TabPage26.Controls.Add(Label152)
        resources.ApplyResources(TabPage26, "TabPage26")
        TabPage26.Name = "TabPage26"
        TabPage26.UseVisualStyleBackColor = True
        GroupBox34.Controls.Add(Label292)
        GroupBox34.Controls.Add(numStazioneTOT4div)
        GroupBox34.Controls.Add(lblStazioneTot4Soglia2)
        GroupBox34.Controls.Add(lblStazioneTot4Soglia1)
        GroupBox34.Controls.Add(Label148)
        GroupBox34.Controls.Add(numStazioneTOT4soglia2)
        GroupBox34.Controls.Add(Label149)
        GroupBox34.Controls.Add(numStazioneTOT4soglia1)
        GroupBox34.Controls.Add(txtStazioneTOT4unit)
        GroupBox34.Controls.Add(Label150)
        GroupBox34.Controls.Add(txtStazioneTOT4descr)
        GroupBox34.Controls.Add(Label151)
        GroupBox34.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(GroupBox34, "GroupBox34")
        GroupBox34.Name = "GroupBox34"
        GroupBox34.TabStop = False
        resources.ApplyResources(Label292, "Label292")
        Label292.Name = "Label292"
        numStazioneTOT4div.DecimalPlaces = 3
        resources.ApplyResources(numStazioneTOT4div, "numStazioneTOT4div")
        numStazioneTOT4div.Maximum = New Decimal(New Integer() {1661992960, 1808227885, 5, 0})
        numStazioneTOT4div.Minimum = New Decimal(New Integer() {1, 0, 0, 1310720})
        numStazioneTOT4div.Name = "numStazioneTOT4div"
        numStazioneTOT4div.Value = New Decimal(New Integer() {1, 0, 0, 1310720})
        resources.ApplyResources(lblStazioneTot4Soglia2, "lblStazioneTot4Soglia2")
        lblStazioneTot4Soglia2.Name = "lblStazioneTot4Soglia2"
        resources.ApplyResources(lblStazioneTot4Soglia1, "lblStazioneTot4Soglia1")
        lblStazioneTot4Soglia1.Name = "lblStazioneTot4Soglia1"
        resources.ApplyResources(Label148, "Label148")
        Label148.Name = "Label148"
        resources.ApplyResources(numStazioneTOT4soglia2, "numStazioneTOT4soglia2")
        numStazioneTOT4soglia2.Maximum = New Decimal(New Integer() {0, 1, 0, 0})
        numStazioneTOT4soglia2.Name = "numStazioneTOT4soglia2"
        resources.ApplyResources(Label149, "Label149")
        Label149.Name = "Label149"
        resources.ApplyResources(numStazioneTOT4soglia1, "numStazioneTOT4soglia1")
        numStazioneTOT4soglia1.Maximum = New Decimal(New Integer() {0, 1, 0, 0})
        numStazioneTOT4soglia1.Name = "numStazioneTOT4soglia1"
        txtStazioneTOT4unit.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(txtStazioneTOT4unit, "txtStazioneTOT4unit")
        txtStazioneTOT4unit.Name = "txtStazioneTOT4unit"
        resources.ApplyResources(Label150, "Label150")
        Label150.Name = "Label150"
        txtStazioneTOT4descr.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(txtStazioneTOT4descr, "txtStazioneTOT4descr")
        txtStazioneTOT4descr.Name = "txtStazioneTOT4descr"
        resources.ApplyResources(Label151, "Label151")
        Label151.Name = "Label151"
        resources.ApplyResources(Label152, "Label152")
        Label152.ForeColor = System.Drawing.Color.White
        Label152.Name = "Label152"
        TabPage27.BackgroundImage = My.Resources.Resources.Sfondo2
        TabPage27.Controls.Add(GroupBox37)
        TabPage27.Controls.Add(GroupBox36)
        TabPage27.Controls.Add(GroupBox35)
        TabPage27.Controls.Add(Label145)
        resources.ApplyResources(TabPage27, "TabPage27")
        TabPage27.Name = "TabPage27"
        TabPage27.UseVisualStyleBackColor = True
        GroupBox37.Controls.Add(Label153)
        GroupBox37.Controls.Add(cmbStazioneTMR2)
        GroupBox37.Controls.Add(timeStazioneTMR2)
        GroupBox37.Controls.Add(Label154)
        GroupBox37.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(GroupBox37, "GroupBox37")
        GroupBox37.Name = "GroupBox37"
        GroupBox37.TabStop = False
        resources.ApplyResources(Label153, "Label153")
        Label153.Name = "Label153"
        cmbStazioneTMR2.ForeColor = System.Drawing.Color.Black
        cmbStazioneTMR2.FormattingEnabled = True
        cmbStazioneTMR2.Items.AddRange(New Object() {resources.GetString("cmbStazioneTMR2.Items"), resources.GetString("cmbStazioneTMR2.Items1"), resources.GetString("cmbStazioneTMR2.Items2"), resources.GetString("cmbStazioneTMR2.Items3"), resources.GetString("cmbStazioneTMR2.Items4"), resources.GetString("cmbStazioneTMR2.Items5"), resources.GetString("cmbStazioneTMR2.Items6"), resources.GetString("cmbStazioneTMR2.Items7"), resources.GetString("cmbStazioneTMR2.Items8")})
        resources.ApplyResources(cmbStazioneTMR2, "cmbStazioneTMR2")
        cmbStazioneTMR2.Name = "cmbStazioneTMR2"
        resources.ApplyResources(timeStazioneTMR2, "timeStazioneTMR2")
        timeStazioneTMR2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        timeStazioneTMR2.Name = "timeStazioneTMR2"
        timeStazioneTMR2.ShowUpDown = True
        resources.ApplyResources(Label154, "Label154")
        Label154.Name = "Label154"
        GroupBox36.Controls.Add(Label147)
        GroupBox36.Controls.Add(cmbStazioneTMR1)
        GroupBox36.Controls.Add(timeStazioneTMR1)
        GroupBox36.Controls.Add(Label146)
        GroupBox36.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(GroupBox36, "GroupBox36")
        GroupBox36.Name = "GroupBox36"
        GroupBox36.TabStop = False
        resources.ApplyResources(Label147, "Label147")
        Label147.Name = "Label147"
        cmbStazioneTMR1.ForeColor = System.Drawing.Color.Black
        cmbStazioneTMR1.FormattingEnabled = True
        cmbStazioneTMR1.Items.AddRange(New Object() {resources.GetString("cmbStazioneTMR1.Items"), resources.GetString("cmbStazioneTMR1.Items1"), resources.GetString("cmbStazioneTMR1.Items2"), resources.GetString("cmbStazioneTMR1.Items3"), resources.GetString("cmbStazioneTMR1.Items4"), resources.GetString("cmbStazioneTMR1.Items5"), resources.GetString("cmbStazioneTMR1.Items6"), resources.GetString("cmbStazioneTMR1.Items7"), resources.GetString("cmbStazioneTMR1.Items8")})
        resources.ApplyResources(cmbStazioneTMR1, "cmbStazioneTMR1")
        cmbStazioneTMR1.Name = "cmbStazioneTMR1"
        resources.ApplyResources(timeStazioneTMR1, "timeStazioneTMR1")
        timeStazioneTMR1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        timeStazioneTMR1.Name = "timeStazioneTMR1"
        timeStazioneTMR1.ShowUpDown = True
        resources.ApplyResources(Label146, "Label146")
        Label146.Name = "Label146"
        GroupBox35.Controls.Add(numStazioneTMRsecondi)
        GroupBox35.Controls.Add(Label143)
        GroupBox35.Controls.Add(Label144)
        GroupBox35.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(GroupBox35, "GroupBox35")
        GroupBox35.Name = "GroupBox35"
        GroupBox35.TabStop = False
        resources.ApplyResources(numStazioneTMRsecondi, "numStazioneTMRsecondi")
        numStazioneTMRsecondi.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        numStazioneTMRsecondi.Name = "numStazioneTMRsecondi"
        resources.ApplyResources(Label143, "Label143")
        Label143.Name = "Label143"
        resources.ApplyResources(Label144, "Label144")
        Label144.Name = "Label144"
        resources.ApplyResources(Label145, "Label145")
        Label145.ForeColor = System.Drawing.Color.White
        Label145.Name = "Label145"
        TabPage28.BackgroundImage = My.Resources.Resources.Sfondo2
        TabPage28.Controls.Add(StazioneEventiLabel)
        TabPage28.Controls.Add(Label155)
        resources.ApplyResources(TabPage28, "TabPage28")
        TabPage28.Name = "TabPage28"
        TabPage28.UseVisualStyleBackColor = True
        StazioneEventiLabel.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(StazioneEventiLabel, "StazioneEventiLabel")
        StazioneEventiLabel.Name = "StazioneEventiLabel"
        resources.ApplyResources(Label155, "Label155")
        Label155.ForeColor = System.Drawing.Color.White
        Label155.Name = "Label155"
        TabPage29.BackgroundImage = My.Resources.Resources.Sfondo2
        TabPage29.Controls.Add(StazioneEventiAbilitazione1)
        TabPage29.Controls.Add(Label170)
        resources.ApplyResources(TabPage29, "TabPage29")
        TabPage29.Name = "TabPage29"
        TabPage29.UseVisualStyleBackColor = True
        StazioneEventiAbilitazione1.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(StazioneEventiAbilitazione1, "StazioneEventiAbilitazione1")
        StazioneEventiAbilitazione1.Name = "StazioneEventiAbilitazione1"
        resources.ApplyResources(Label170, "Label170")
        Label170.ForeColor = System.Drawing.Color.White
        Label170.Name = "Label170"
        TabPage30.BackgroundImage = My.Resources.Resources.Sfondo2
        TabPage30.Controls.Add(Label197)
        TabPage30.Controls.Add(GroupBox40)
        resources.ApplyResources(TabPage30, "TabPage30")
        TabPage30.Name = "TabPage30"
        TabPage30.UseVisualStyleBackColor = True
        resources.ApplyResources(Label197, "Label197")
        Label197.ForeColor = System.Drawing.Color.White
        Label197.Name = "Label197"
        GroupBox40.Controls.Add(StazioneEventiStato1)
        GroupBox40.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(GroupBox40, "GroupBox40")
        GroupBox40.Name = "GroupBox40"
        GroupBox40.TabStop = False
        StazioneEventiStato1.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(StazioneEventiStato1, "StazioneEventiStato1")
        StazioneEventiStato1.Name = "StazioneEventiStato1"
        TabPage31.BackgroundImage = My.Resources.Resources.Sfondo2
        TabPage31.Controls.Add(Label4)
        TabPage31.Controls.Add(GroupBox39)
        resources.ApplyResources(TabPage31, "TabPage31")
        TabPage31.Name = "TabPage31"
        TabPage31.UseVisualStyleBackColor = True
        resources.ApplyResources(Label4, "Label4")
        Label4.ForeColor = System.Drawing.Color.White
        Label4.Name = "Label4"
        GroupBox39.Controls.Add(StazioneEventiStato2)
        GroupBox39.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(GroupBox39, "GroupBox39")
        GroupBox39.Name = "GroupBox39"
        GroupBox39.TabStop = False
        StazioneEventiStato2.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(StazioneEventiStato2, "StazioneEventiStato2")
        StazioneEventiStato2.Name = "StazioneEventiStato2"
        TabPage32.BackgroundImage = My.Resources.Resources.Sfondo2
        TabPage32.Controls.Add(Label21)
        TabPage32.Controls.Add(GroupBox41)
        resources.ApplyResources(TabPage32, "TabPage32")
        TabPage32.Name = "TabPage32"
        TabPage32.UseVisualStyleBackColor = True
        resources.ApplyResources(Label21, "Label21")
        Label21.ForeColor = System.Drawing.Color.White
        Label21.Name = "Label21"
        GroupBox41.Controls.Add(StazioneEventiStato3)
        GroupBox41.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(GroupBox41, "GroupBox41")
        GroupBox41.Name = "GroupBox41"
        GroupBox41.TabStop = False
        StazioneEventiStato3.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(StazioneEventiStato3, "StazioneEventiStato3")
        StazioneEventiStato3.Name = "StazioneEventiStato3"
        TabPage33.BackgroundImage = My.Resources.Resources.Sfondo2
        TabPage33.Controls.Add(Label22)
        TabPage33.Controls.Add(GroupBox42)
        resources.ApplyResources(TabPage33, "TabPage33")
        TabPage33.Name = "TabPage33"
        TabPage33.UseVisualStyleBackColor = True
        resources.ApplyResources(Label22, "Label22")
        Label22.ForeColor = System.Drawing.Color.White
        Label22.Name = "Label22"
        GroupBox42.Controls.Add(StazioneEventiStato4)
        GroupBox42.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(GroupBox42, "GroupBox42")
        GroupBox42.Name = "GroupBox42"
        GroupBox42.TabStop = False
        StazioneEventiStato4.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(StazioneEventiStato4, "StazioneEventiStato4")
        StazioneEventiStato4.Name = "StazioneEventiStato4"
        TabPage34.BackgroundImage = My.Resources.Resources.Sfondo2
        TabPage34.Controls.Add(gbStazioneTestCSQ)
        TabPage34.Controls.Add(pbStazioneTestGP)
        TabPage34.Controls.Add(btnStazioneTestGPferma)
        TabPage34.Controls.Add(btnStazioneTestGPavvia)
        TabPage34.Controls.Add(gbStazioneTestSTATO)
        TabPage34.Controls.Add(gbStazioneTestINFO)
        TabPage34.Controls.Add(gbStazioneTestDIN)
        TabPage34.Controls.Add(gbStazioneTestTOT)
        TabPage34.Controls.Add(gbStazioneTestAIN)
        TabPage34.Controls.Add(Label45)
        TabPage34.Controls.Add(indStazioneTestGPconnessione)
        resources.ApplyResources(TabPage34, "TabPage34")
        TabPage34.Name = "TabPage34"
        TabPage34.UseVisualStyleBackColor = True
        gbStazioneTestCSQ.Controls.Add(txtStazioneTestCSQmax)
        gbStazioneTestCSQ.Controls.Add(Label227)
        gbStazioneTestCSQ.Controls.Add(txtStazioneTestCSQmed)
        gbStazioneTestCSQ.Controls.Add(Label226)
        gbStazioneTestCSQ.Controls.Add(txtStazioneTestCSQmin)
        gbStazioneTestCSQ.Controls.Add(Label225)
        gbStazioneTestCSQ.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(gbStazioneTestCSQ, "gbStazioneTestCSQ")
        gbStazioneTestCSQ.Name = "gbStazioneTestCSQ"
        gbStazioneTestCSQ.TabStop = False
        txtStazioneTestCSQmax.BackColor = System.Drawing.Color.White
        txtStazioneTestCSQmax.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(txtStazioneTestCSQmax, "txtStazioneTestCSQmax")
        txtStazioneTestCSQmax.Name = "txtStazioneTestCSQmax"
        txtStazioneTestCSQmax.ReadOnly = True
        resources.ApplyResources(Label227, "Label227")
        Label227.Name = "Label227"
        txtStazioneTestCSQmed.BackColor = System.Drawing.Color.White
        txtStazioneTestCSQmed.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(txtStazioneTestCSQmed, "txtStazioneTestCSQmed")
        txtStazioneTestCSQmed.Name = "txtStazioneTestCSQmed"
        txtStazioneTestCSQmed.ReadOnly = True
        resources.ApplyResources(Label226, "Label226")
        Label226.Name = "Label226"
        txtStazioneTestCSQmin.BackColor = System.Drawing.Color.White
        txtStazioneTestCSQmin.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(txtStazioneTestCSQmin, "txtStazioneTestCSQmin")
        txtStazioneTestCSQmin.Name = "txtStazioneTestCSQmin"
        txtStazioneTestCSQmin.ReadOnly = True
        resources.ApplyResources(Label225, "Label225")
        Label225.Name = "Label225"
        pbStazioneTestGP.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(pbStazioneTestGP, "pbStazioneTestGP")
        pbStazioneTestGP.Name = "pbStazioneTestGP"
        resources.ApplyResources(btnStazioneTestGPferma, "btnStazioneTestGPferma")
        btnStazioneTestGPferma.Name = "btnStazioneTestGPferma"
        btnStazioneTestGPferma.UseVisualStyleBackColor = True
        resources.ApplyResources(btnStazioneTestGPavvia, "btnStazioneTestGPavvia")
        btnStazioneTestGPavvia.Name = "btnStazioneTestGPavvia"
        btnStazioneTestGPavvia.UseVisualStyleBackColor = True
        gbStazioneTestSTATO.Controls.Add(txtStazioneTestGPstatoRTU)
        gbStazioneTestSTATO.Controls.Add(Label161)
        gbStazioneTestSTATO.Controls.Add(txtStazioneTestGPtemp)
        gbStazioneTestSTATO.Controls.Add(Label196)
        gbStazioneTestSTATO.Controls.Add(Label198)
        gbStazioneTestSTATO.Controls.Add(txtStazioneTestGPtensBatteria)
        gbStazioneTestSTATO.Controls.Add(Label194)
        gbStazioneTestSTATO.Controls.Add(Label195)
        gbStazioneTestSTATO.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(gbStazioneTestSTATO, "gbStazioneTestSTATO")
        gbStazioneTestSTATO.Name = "gbStazioneTestSTATO"
        gbStazioneTestSTATO.TabStop = False
        txtStazioneTestGPstatoRTU.BackColor = System.Drawing.Color.White
        txtStazioneTestGPstatoRTU.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(txtStazioneTestGPstatoRTU, "txtStazioneTestGPstatoRTU")
        txtStazioneTestGPstatoRTU.Name = "txtStazioneTestGPstatoRTU"
        txtStazioneTestGPstatoRTU.ReadOnly = True
        resources.ApplyResources(Label161, "Label161")
        Label161.Name = "Label161"
        txtStazioneTestGPtemp.BackColor = System.Drawing.Color.White
        txtStazioneTestGPtemp.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(txtStazioneTestGPtemp, "txtStazioneTestGPtemp")
        txtStazioneTestGPtemp.Name = "txtStazioneTestGPtemp"
        txtStazioneTestGPtemp.ReadOnly = True
        resources.ApplyResources(Label196, "Label196")
        Label196.Name = "Label196"
        resources.ApplyResources(Label198, "Label198")
        Label198.Name = "Label198"
        txtStazioneTestGPtensBatteria.BackColor = System.Drawing.Color.White
        txtStazioneTestGPtensBatteria.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(txtStazioneTestGPtensBatteria, "txtStazioneTestGPtensBatteria")
        txtStazioneTestGPtensBatteria.Name = "txtStazioneTestGPtensBatteria"
        txtStazioneTestGPtensBatteria.ReadOnly = True
        resources.ApplyResources(Label194, "Label194")
        Label194.Name = "Label194"
        resources.ApplyResources(Label195, "Label195")
        Label195.Name = "Label195"
        gbStazioneTestINFO.Controls.Add(txtStazioneTestGPversFirmware)
        gbStazioneTestINFO.Controls.Add(Label201)
        gbStazioneTestINFO.Controls.Add(txtStazioneTestGPcodFornitore)
        gbStazioneTestINFO.Controls.Add(Label199)
        gbStazioneTestINFO.Controls.Add(txtStazioneTestGPgiorniFunz)
        gbStazioneTestINFO.Controls.Add(Label200)
        gbStazioneTestINFO.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(gbStazioneTestINFO, "gbStazioneTestINFO")
        gbStazioneTestINFO.Name = "gbStazioneTestINFO"
        gbStazioneTestINFO.TabStop = False
        txtStazioneTestGPversFirmware.BackColor = System.Drawing.Color.White
        txtStazioneTestGPversFirmware.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(txtStazioneTestGPversFirmware, "txtStazioneTestGPversFirmware")
        txtStazioneTestGPversFirmware.Name = "txtStazioneTestGPversFirmware"
        txtStazioneTestGPversFirmware.ReadOnly = True
        resources.ApplyResources(Label201, "Label201")
        Label201.Name = "Label201"
        txtStazioneTestGPcodFornitore.BackColor = System.Drawing.Color.White
        txtStazioneTestGPcodFornitore.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(txtStazioneTestGPcodFornitore, "txtStazioneTestGPcodFornitore")
        txtStazioneTestGPcodFornitore.Name = "txtStazioneTestGPcodFornitore"
        txtStazioneTestGPcodFornitore.ReadOnly = True
        resources.ApplyResources(Label199, "Label199")
        Label199.Name = "Label199"
        txtStazioneTestGPgiorniFunz.BackColor = System.Drawing.Color.White
        txtStazioneTestGPgiorniFunz.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(txtStazioneTestGPgiorniFunz, "txtStazioneTestGPgiorniFunz")
        txtStazioneTestGPgiorniFunz.Name = "txtStazioneTestGPgiorniFunz"
        txtStazioneTestGPgiorniFunz.ReadOnly = True
        resources.ApplyResources(Label200, "Label200")
        Label200.Name = "Label200"
        gbStazioneTestDIN.Controls.Add(indStazioneTestGPout2)
        gbStazioneTestDIN.Controls.Add(indStazioneTestGPout1)
        gbStazioneTestDIN.Controls.Add(indStazioneTestGPinp4)
        gbStazioneTestDIN.Controls.Add(indStazioneTestGPinp3)
        gbStazioneTestDIN.Controls.Add(indStazioneTestGPinp2)
        gbStazioneTestDIN.Controls.Add(Label193)
        gbStazioneTestDIN.Controls.Add(Label191)
        gbStazioneTestDIN.Controls.Add(indStazioneTestGPinp1)
        gbStazioneTestDIN.Controls.Add(Label192)
        gbStazioneTestDIN.Controls.Add(Label190)
        gbStazioneTestDIN.Controls.Add(Label189)
        gbStazioneTestDIN.Controls.Add(Label187)
        gbStazioneTestDIN.Controls.Add(Label186)
        gbStazioneTestDIN.Controls.Add(Label188)
        gbStazioneTestDIN.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(gbStazioneTestDIN, "gbStazioneTestDIN")
        gbStazioneTestDIN.Name = "gbStazioneTestDIN"
        gbStazioneTestDIN.TabStop = False
        indStazioneTestGPout2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(indStazioneTestGPout2, "indStazioneTestGPout2")
        indStazioneTestGPout2.Name = "indStazioneTestGPout2"
        indStazioneTestGPout2.textOnOff = "1"
        indStazioneTestGPout1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(indStazioneTestGPout1, "indStazioneTestGPout1")
        indStazioneTestGPout1.Name = "indStazioneTestGPout1"
        indStazioneTestGPout1.textOnOff = "1"
        indStazioneTestGPinp4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(indStazioneTestGPinp4, "indStazioneTestGPinp4")
        indStazioneTestGPinp4.Name = "indStazioneTestGPinp4"
        indStazioneTestGPinp4.textOnOff = "1"
        indStazioneTestGPinp3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(indStazioneTestGPinp3, "indStazioneTestGPinp3")
        indStazioneTestGPinp3.Name = "indStazioneTestGPinp3"
        indStazioneTestGPinp3.textOnOff = "1"
        indStazioneTestGPinp2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(indStazioneTestGPinp2, "indStazioneTestGPinp2")
        indStazioneTestGPinp2.Name = "indStazioneTestGPinp2"
        indStazioneTestGPinp2.textOnOff = "1"
        resources.ApplyResources(Label193, "Label193")
        Label193.Name = "Label193"
        resources.ApplyResources(Label191, "Label191")
        Label191.Name = "Label191"
        indStazioneTestGPinp1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(indStazioneTestGPinp1, "indStazioneTestGPinp1")
        indStazioneTestGPinp1.Name = "indStazioneTestGPinp1"
        indStazioneTestGPinp1.textOnOff = "1"
        resources.ApplyResources(Label192, "Label192")
        Label192.Name = "Label192"
        resources.ApplyResources(Label190, "Label190")
        Label190.Name = "Label190"
        resources.ApplyResources(Label189, "Label189")
        Label189.Name = "Label189"
        resources.ApplyResources(Label187, "Label187")
        Label187.Name = "Label187"
        resources.ApplyResources(Label186, "Label186")
        Label186.Name = "Label186"
        resources.ApplyResources(Label188, "Label188")
        Label188.Name = "Label188"
        gbStazioneTestTOT.Controls.Add(lblStazioneTestGPtot4unit)
        gbStazioneTestTOT.Controls.Add(lblStazioneTestGPtot2unit)
        gbStazioneTestTOT.Controls.Add(indStazioneTestGPtot4Soglia2)
        gbStazioneTestTOT.Controls.Add(indStazioneTestGPtot4Soglia1)
        gbStazioneTestTOT.Controls.Add(indStazioneTestGPtot3Soglia2)
        gbStazioneTestTOT.Controls.Add(indStazioneTestGPtot3Soglia1)
        gbStazioneTestTOT.Controls.Add(indStazioneTestGPtot2Soglia2)
        gbStazioneTestTOT.Controls.Add(indStazioneTestGPtot2Soglia1)
        gbStazioneTestTOT.Controls.Add(indStazioneTestGPtot1Soglia2)
        gbStazioneTestTOT.Controls.Add(txtStazioneTestGPtot4)
        gbStazioneTestTOT.Controls.Add(indStazioneTestGPtot1Soglia1)
        gbStazioneTestTOT.Controls.Add(txtStazioneTestGPtot3)
        gbStazioneTestTOT.Controls.Add(txtStazioneTestGPtot2)
        gbStazioneTestTOT.Controls.Add(Label179)
        gbStazioneTestTOT.Controls.Add(lblStazioneTestGPtot3unit)
        gbStazioneTestTOT.Controls.Add(txtStazioneTestGPtot1)
        gbStazioneTestTOT.Controls.Add(Label175)
        gbStazioneTestTOT.Controls.Add(Label164)
        gbStazioneTestTOT.Controls.Add(Label167)
        gbStazioneTestTOT.Controls.Add(lblStazioneTestGPtot1unit)
        gbStazioneTestTOT.Controls.Add(Label169)
        gbStazioneTestTOT.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(gbStazioneTestTOT, "gbStazioneTestTOT")
        gbStazioneTestTOT.Name = "gbStazioneTestTOT"
        gbStazioneTestTOT.TabStop = False
        resources.ApplyResources(lblStazioneTestGPtot4unit, "lblStazioneTestGPtot4unit")
        lblStazioneTestGPtot4unit.Name = "lblStazioneTestGPtot4unit"
        resources.ApplyResources(lblStazioneTestGPtot2unit, "lblStazioneTestGPtot2unit")
        lblStazioneTestGPtot2unit.Name = "lblStazioneTestGPtot2unit"
        indStazioneTestGPtot4Soglia2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(indStazioneTestGPtot4Soglia2, "indStazioneTestGPtot4Soglia2")
        indStazioneTestGPtot4Soglia2.Name = "indStazioneTestGPtot4Soglia2"
        indStazioneTestGPtot4Soglia2.textOnOff = "2"
        indStazioneTestGPtot4Soglia1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(indStazioneTestGPtot4Soglia1, "indStazioneTestGPtot4Soglia1")
        indStazioneTestGPtot4Soglia1.Name = "indStazioneTestGPtot4Soglia1"
        indStazioneTestGPtot4Soglia1.textOnOff = "1"
        indStazioneTestGPtot3Soglia2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(indStazioneTestGPtot3Soglia2, "indStazioneTestGPtot3Soglia2")
        indStazioneTestGPtot3Soglia2.Name = "indStazioneTestGPtot3Soglia2"
        indStazioneTestGPtot3Soglia2.textOnOff = "2"
        indStazioneTestGPtot3Soglia1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(indStazioneTestGPtot3Soglia1, "indStazioneTestGPtot3Soglia1")
        indStazioneTestGPtot3Soglia1.Name = "indStazioneTestGPtot3Soglia1"
        indStazioneTestGPtot3Soglia1.textOnOff = "1"
        indStazioneTestGPtot2Soglia2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(indStazioneTestGPtot2Soglia2, "indStazioneTestGPtot2Soglia2")
        indStazioneTestGPtot2Soglia2.Name = "indStazioneTestGPtot2Soglia2"
        indStazioneTestGPtot2Soglia2.textOnOff = "2"
        indStazioneTestGPtot2Soglia1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(indStazioneTestGPtot2Soglia1, "indStazioneTestGPtot2Soglia1")
        indStazioneTestGPtot2Soglia1.Name = "indStazioneTestGPtot2Soglia1"
        indStazioneTestGPtot2Soglia1.textOnOff = "1"
        indStazioneTestGPtot1Soglia2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(indStazioneTestGPtot1Soglia2, "indStazioneTestGPtot1Soglia2")
        indStazioneTestGPtot1Soglia2.Name = "indStazioneTestGPtot1Soglia2"
        indStazioneTestGPtot1Soglia2.textOnOff = "2"
        txtStazioneTestGPtot4.BackColor = System.Drawing.Color.White
        txtStazioneTestGPtot4.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(txtStazioneTestGPtot4, "txtStazioneTestGPtot4")
        txtStazioneTestGPtot4.Name = "txtStazioneTestGPtot4"
        txtStazioneTestGPtot4.ReadOnly = True
        indStazioneTestGPtot1Soglia1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(indStazioneTestGPtot1Soglia1, "indStazioneTestGPtot1Soglia1")
        indStazioneTestGPtot1Soglia1.Name = "indStazioneTestGPtot1Soglia1"
        indStazioneTestGPtot1Soglia1.textOnOff = "1"
        txtStazioneTestGPtot3.BackColor = System.Drawing.Color.White
        txtStazioneTestGPtot3.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(txtStazioneTestGPtot3, "txtStazioneTestGPtot3")
        txtStazioneTestGPtot3.Name = "txtStazioneTestGPtot3"
        txtStazioneTestGPtot3.ReadOnly = True
        txtStazioneTestGPtot2.BackColor = System.Drawing.Color.White
        txtStazioneTestGPtot2.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(txtStazioneTestGPtot2, "txtStazioneTestGPtot2")
        txtStazioneTestGPtot2.Name = "txtStazioneTestGPtot2"
        txtStazioneTestGPtot2.ReadOnly = True
        resources.ApplyResources(Label179, "Label179")
        Label179.Name = "Label179"
        resources.ApplyResources(lblStazioneTestGPtot3unit, "lblStazioneTestGPtot3unit")
        lblStazioneTestGPtot3unit.Name = "lblStazioneTestGPtot3unit"
        txtStazioneTestGPtot1.BackColor = System.Drawing.Color.White
        txtStazioneTestGPtot1.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(txtStazioneTestGPtot1, "txtStazioneTestGPtot1")
        txtStazioneTestGPtot1.Name = "txtStazioneTestGPtot1"
        txtStazioneTestGPtot1.ReadOnly = True
        resources.ApplyResources(Label175, "Label175")
        Label175.Name = "Label175"
        resources.ApplyResources(Label164, "Label164")
        Label164.Name = "Label164"
        resources.ApplyResources(Label167, "Label167")
        Label167.Name = "Label167"
        resources.ApplyResources(lblStazioneTestGPtot1unit, "lblStazioneTestGPtot1unit")
        lblStazioneTestGPtot1unit.Name = "lblStazioneTestGPtot1unit"
        resources.ApplyResources(Label169, "Label169")
        Label169.Name = "Label169"
        gbStazioneTestAIN.Controls.Add(indStazioneTestGPain2SogliaMin)
        gbStazioneTestAIN.Controls.Add(indStazioneTestGPain2SogliaMax)
        gbStazioneTestAIN.Controls.Add(indStazioneTestGPain1SogliaMin)
        gbStazioneTestAIN.Controls.Add(indStazioneTestGPain1SogliaMax)
        gbStazioneTestAIN.Controls.Add(txtStazioneTestGPain2)
        gbStazioneTestAIN.Controls.Add(txtStazioneTestGPain1)
        gbStazioneTestAIN.Controls.Add(lblStazioneTestAin2)
        gbStazioneTestAIN.Controls.Add(Label158)
        gbStazioneTestAIN.Controls.Add(Label84)
        gbStazioneTestAIN.Controls.Add(lblStazioneTestAin1)
        gbStazioneTestAIN.Controls.Add(Label83)
        gbStazioneTestAIN.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(gbStazioneTestAIN, "gbStazioneTestAIN")
        gbStazioneTestAIN.Name = "gbStazioneTestAIN"
        gbStazioneTestAIN.TabStop = False
        indStazioneTestGPain2SogliaMin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(indStazioneTestGPain2SogliaMin, "indStazioneTestGPain2SogliaMin")
        indStazioneTestGPain2SogliaMin.Name = "indStazioneTestGPain2SogliaMin"
        indStazioneTestGPain2SogliaMin.textOnOff = "MIN"
        indStazioneTestGPain2SogliaMax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(indStazioneTestGPain2SogliaMax, "indStazioneTestGPain2SogliaMax")
        indStazioneTestGPain2SogliaMax.Name = "indStazioneTestGPain2SogliaMax"
        indStazioneTestGPain2SogliaMax.textOnOff = "MAX"
        indStazioneTestGPain1SogliaMin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(indStazioneTestGPain1SogliaMin, "indStazioneTestGPain1SogliaMin")
        indStazioneTestGPain1SogliaMin.Name = "indStazioneTestGPain1SogliaMin"
        indStazioneTestGPain1SogliaMin.textOnOff = "MIN"
        indStazioneTestGPain1SogliaMax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(indStazioneTestGPain1SogliaMax, "indStazioneTestGPain1SogliaMax")
        indStazioneTestGPain1SogliaMax.Name = "indStazioneTestGPain1SogliaMax"
        indStazioneTestGPain1SogliaMax.textOnOff = "MAX"
        txtStazioneTestGPain2.BackColor = System.Drawing.Color.White
        txtStazioneTestGPain2.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(txtStazioneTestGPain2, "txtStazioneTestGPain2")
        txtStazioneTestGPain2.Name = "txtStazioneTestGPain2"
        txtStazioneTestGPain2.ReadOnly = True
        txtStazioneTestGPain1.BackColor = System.Drawing.Color.White
        txtStazioneTestGPain1.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(txtStazioneTestGPain1, "txtStazioneTestGPain1")
        txtStazioneTestGPain1.Name = "txtStazioneTestGPain1"
        txtStazioneTestGPain1.ReadOnly = True
        resources.ApplyResources(lblStazioneTestAin2, "lblStazioneTestAin2")
        lblStazioneTestAin2.Name = "lblStazioneTestAin2"
        resources.ApplyResources(Label158, "Label158")
        Label158.Name = "Label158"
        resources.ApplyResources(Label84, "Label84")
        Label84.Name = "Label84"
        resources.ApplyResources(lblStazioneTestAin1, "lblStazioneTestAin1")
        lblStazioneTestAin1.Name = "lblStazioneTestAin1"
        resources.ApplyResources(Label83, "Label83")
        Label83.Name = "Label83"
        resources.ApplyResources(Label45, "Label45")
        Label45.ForeColor = System.Drawing.Color.White
        Label45.Name = "Label45"
        indStazioneTestGPconnessione.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        indStazioneTestGPconnessione.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(indStazioneTestGPconnessione, "indStazioneTestGPconnessione")
        indStazioneTestGPconnessione.Name = "indStazioneTestGPconnessione"
        indStazioneTestGPconnessione.textOnOff = "Connesso da 0:15"
        TabPage35.BackgroundImage = My.Resources.Resources.Sfondo2
        TabPage35.Controls.Add(GroupBox48)
        TabPage35.Controls.Add(GroupBox49)
        TabPage35.Controls.Add(Label46)
        resources.ApplyResources(TabPage35, "TabPage35")
        TabPage35.Name = "TabPage35"
        TabPage35.UseVisualStyleBackColor = True
        GroupBox48.Controls.Add(btnStazioneTestRemoto)
        GroupBox48.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(GroupBox48, "GroupBox48")
        GroupBox48.Name = "GroupBox48"
        GroupBox48.TabStop = False
        btnStazioneTestRemoto.BackgroundImage = My.Resources.Resources.test_stazione
        resources.ApplyResources(btnStazioneTestRemoto, "btnStazioneTestRemoto")
        btnStazioneTestRemoto.ForeColor = System.Drawing.Color.Black
        btnStazioneTestRemoto.Name = "btnStazioneTestRemoto"
        btnStazioneTestRemoto.UseVisualStyleBackColor = True
        GroupBox49.Controls.Add(btnStazioneTestLocale)
        GroupBox49.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(GroupBox49, "GroupBox49")
        GroupBox49.Name = "GroupBox49"
        GroupBox49.TabStop = False
        btnStazioneTestLocale.BackgroundImage = My.Resources.Resources.test_stazione1
        resources.ApplyResources(btnStazioneTestLocale, "btnStazioneTestLocale")
        btnStazioneTestLocale.ForeColor = System.Drawing.Color.Black
        btnStazioneTestLocale.Name = "btnStazioneTestLocale"
        btnStazioneTestLocale.UseVisualStyleBackColor = True
        resources.ApplyResources(Label46, "Label46")
        Label46.ForeColor = System.Drawing.Color.White
        Label46.Name = "Label46"
        TabPage36.BackgroundImage = My.Resources.Resources.Sfondo2
        TabPage36.Controls.Add(GroupBox43)
        TabPage36.Controls.Add(Label109)
        resources.ApplyResources(TabPage36, "TabPage36")
        TabPage36.Name = "TabPage36"
        TabPage36.UseVisualStyleBackColor = True
        GroupBox43.Controls.Add(Label176)
        GroupBox43.Controls.Add(cmbOperatoreGPRS)
        GroupBox43.Controls.Add(txtGPRS_dns2)
        GroupBox43.Controls.Add(Label127)
        GroupBox43.Controls.Add(txtGPRS_dns1)
        GroupBox43.Controls.Add(Label110)
        GroupBox43.Controls.Add(txtGPRS_psw)
        GroupBox43.Controls.Add(Label157)
        GroupBox43.Controls.Add(txtGPRS_user)
        GroupBox43.Controls.Add(Label156)
        GroupBox43.Controls.Add(txtGPRS_APN)
        GroupBox43.Controls.Add(Label128)
        GroupBox43.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(GroupBox43, "GroupBox43")
        GroupBox43.Name = "GroupBox43"
        GroupBox43.TabStop = False
        resources.ApplyResources(Label176, "Label176")
        Label176.ForeColor = System.Drawing.Color.White
        Label176.Name = "Label176"
        cmbOperatoreGPRS.ForeColor = System.Drawing.Color.Black
        cmbOperatoreGPRS.FormattingEnabled = True
        cmbOperatoreGPRS.Items.AddRange(New Object() {resources.GetString("cmbOperatoreGPRS.Items"), resources.GetString("cmbOperatoreGPRS.Items1"), resources.GetString("cmbOperatoreGPRS.Items2"), resources.GetString("cmbOperatoreGPRS.Items3"), resources.GetString("cmbOperatoreGPRS.Items4")})
        resources.ApplyResources(cmbOperatoreGPRS, "cmbOperatoreGPRS")
        cmbOperatoreGPRS.Name = "cmbOperatoreGPRS"
        resources.ApplyResources(txtGPRS_dns2, "txtGPRS_dns2")
        txtGPRS_dns2.Name = "txtGPRS_dns2"
        resources.ApplyResources(Label127, "Label127")
        Label127.ForeColor = System.Drawing.Color.White
        Label127.Name = "Label127"
        resources.ApplyResources(txtGPRS_dns1, "txtGPRS_dns1")
        txtGPRS_dns1.Name = "txtGPRS_dns1"
        resources.ApplyResources(Label110, "Label110")
        Label110.ForeColor = System.Drawing.Color.White
        Label110.Name = "Label110"
        txtGPRS_psw.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(txtGPRS_psw, "txtGPRS_psw")
        txtGPRS_psw.Name = "txtGPRS_psw"
        resources.ApplyResources(Label157, "Label157")
        Label157.ForeColor = System.Drawing.Color.White
        Label157.Name = "Label157"
        txtGPRS_user.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(txtGPRS_user, "txtGPRS_user")
        txtGPRS_user.Name = "txtGPRS_user"
        resources.ApplyResources(Label156, "Label156")
        Label156.ForeColor = System.Drawing.Color.White
        Label156.Name = "Label156"
        txtGPRS_APN.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(txtGPRS_APN, "txtGPRS_APN")
        txtGPRS_APN.Name = "txtGPRS_APN"
        resources.ApplyResources(Label128, "Label128")
        Label128.ForeColor = System.Drawing.Color.White
        Label128.Name = "Label128"
        resources.ApplyResources(Label109, "Label109")
        Label109.ForeColor = System.Drawing.Color.White
        Label109.Name = "Label109"
        TabPage37.BackgroundImage = My.Resources.Resources.Sfondo2
        TabPage37.Controls.Add(Label174)
        TabPage37.Controls.Add(GroupBox44)
        resources.ApplyResources(TabPage37, "TabPage37")
        TabPage37.Name = "TabPage37"
        TabPage37.UseVisualStyleBackColor = True
        resources.ApplyResources(Label174, "Label174")
        Label174.ForeColor = System.Drawing.Color.White
        Label174.Name = "Label174"
        GroupBox44.Controls.Add(Label286)
        GroupBox44.Controls.Add(btnStazioneAddEmailDS)
        GroupBox44.Controls.Add(Label177)
        GroupBox44.Controls.Add(chkSMTPinvio)
        GroupBox44.Controls.Add(txtSMTP_tcpPort)
        GroupBox44.Controls.Add(Label173)
        GroupBox44.Controls.Add(txtSMTP_cc)
        GroupBox44.Controls.Add(Label171)
        GroupBox44.Controls.Add(txtSMTP_to)
        GroupBox44.Controls.Add(Label159)
        GroupBox44.Controls.Add(txtSMTP_sender)
        GroupBox44.Controls.Add(Label160)
        GroupBox44.Controls.Add(txtSMTP_psw)
        GroupBox44.Controls.Add(Label165)
        GroupBox44.Controls.Add(txtSMTP_user)
        GroupBox44.Controls.Add(Label166)
    End Sub
End Class
