Partial Class ucProgetto
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucProgetto))
        Me.GroupBox44.Controls.Add(Me.txtSMTP_server)
        Me.GroupBox44.Controls.Add(Me.Label168)
        Me.GroupBox44.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox44, "GroupBox44")
        Me.GroupBox44.Name = "GroupBox44"
        Me.GroupBox44.TabStop = False
        '
        'Label286
        '
        resources.ApplyResources(Me.Label286, "Label286")
        Me.Label286.ForeColor = System.Drawing.Color.White
        Me.Label286.Name = "Label286"
        '
        'btnStazioneAddEmailDS
        '
        Me.btnStazioneAddEmailDS.BackgroundImage = My.Resources.Resources.aggiungi_mittente
        resources.ApplyResources(Me.btnStazioneAddEmailDS, "btnStazioneAddEmailDS")
        Me.btnStazioneAddEmailDS.Name = "btnStazioneAddEmailDS"
        Me.btnStazioneAddEmailDS.UseVisualStyleBackColor = True
        '
        'Label177
        '
        resources.ApplyResources(Me.Label177, "Label177")
        Me.Label177.ForeColor = System.Drawing.Color.White
        Me.Label177.Name = "Label177"
        '
        'chkSMTPinvio
        '
        resources.ApplyResources(Me.chkSMTPinvio, "chkSMTPinvio")
        Me.chkSMTPinvio.Name = "chkSMTPinvio"
        Me.chkSMTPinvio.UseVisualStyleBackColor = True
        '
        'txtSMTP_tcpPort
        '
        resources.ApplyResources(Me.txtSMTP_tcpPort, "txtSMTP_tcpPort")
        Me.txtSMTP_tcpPort.Name = "txtSMTP_tcpPort"
        '
        'Label173
        '
        resources.ApplyResources(Me.Label173, "Label173")
        Me.Label173.ForeColor = System.Drawing.Color.White
        Me.Label173.Name = "Label173"
        '
        'txtSMTP_cc
        '
        Me.txtSMTP_cc.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtSMTP_cc, "txtSMTP_cc")
        Me.txtSMTP_cc.Name = "txtSMTP_cc"
        '
        'Label171
        '
        resources.ApplyResources(Me.Label171, "Label171")
        Me.Label171.ForeColor = System.Drawing.Color.White
        Me.Label171.Name = "Label171"
        '
        'txtSMTP_to
        '
        Me.txtSMTP_to.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtSMTP_to, "txtSMTP_to")
        Me.txtSMTP_to.Name = "txtSMTP_to"
        '
        'Label159
        '
        resources.ApplyResources(Me.Label159, "Label159")
        Me.Label159.ForeColor = System.Drawing.Color.White
        Me.Label159.Name = "Label159"
        '
        'txtSMTP_sender
        '
        Me.txtSMTP_sender.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtSMTP_sender, "txtSMTP_sender")
        Me.txtSMTP_sender.Name = "txtSMTP_sender"
        '
        'Label160
        '
        resources.ApplyResources(Me.Label160, "Label160")
        Me.Label160.ForeColor = System.Drawing.Color.White
        Me.Label160.Name = "Label160"
        '
        'txtSMTP_psw
        '
        Me.txtSMTP_psw.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtSMTP_psw, "txtSMTP_psw")
        Me.txtSMTP_psw.Name = "txtSMTP_psw"
        '
        'Label165
        '
        resources.ApplyResources(Me.Label165, "Label165")
        Me.Label165.ForeColor = System.Drawing.Color.White
        Me.Label165.Name = "Label165"
        '
        'txtSMTP_user
        '
        Me.txtSMTP_user.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtSMTP_user, "txtSMTP_user")
        Me.txtSMTP_user.Name = "txtSMTP_user"
        '
        'Label166
        '
        resources.ApplyResources(Me.Label166, "Label166")
        Me.Label166.ForeColor = System.Drawing.Color.White
        Me.Label166.Name = "Label166"
        '
        'txtSMTP_server
        '
        Me.txtSMTP_server.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtSMTP_server, "txtSMTP_server")
        Me.txtSMTP_server.Name = "txtSMTP_server"
        '
        'Label168
        '
        resources.ApplyResources(Me.Label168, "Label168")
        Me.Label168.ForeColor = System.Drawing.Color.White
        Me.Label168.Name = "Label168"
        '
        'TabPage38
        '
        Me.TabPage38.BackgroundImage = My.Resources.Resources.Sfondo2
        Me.TabPage38.Controls.Add(Me.Label178)
        Me.TabPage38.Controls.Add(Me.GroupBox45)
        resources.ApplyResources(Me.TabPage38, "TabPage38")
        Me.TabPage38.Name = "TabPage38"
        Me.TabPage38.UseVisualStyleBackColor = True
        '
        'Label178
        '
        resources.ApplyResources(Me.Label178, "Label178")
        Me.Label178.ForeColor = System.Drawing.Color.White
        Me.Label178.Name = "Label178"
        '
        'GroupBox45
        '
        Me.GroupBox45.Controls.Add(Me.txtFTP_tcpPort)
        Me.GroupBox45.Controls.Add(Me.Label210)
        Me.GroupBox45.Controls.Add(Me.txtFTP_path)
        Me.GroupBox45.Controls.Add(Me.Label211)
        Me.GroupBox45.Controls.Add(Me.txtFTP_psw)
        Me.GroupBox45.Controls.Add(Me.Label212)
        Me.GroupBox45.Controls.Add(Me.txtFTP_user)
        Me.GroupBox45.Controls.Add(Me.Label213)
        Me.GroupBox45.Controls.Add(Me.txtFTP_server)
        Me.GroupBox45.Controls.Add(Me.Label214)
        Me.GroupBox45.Controls.Add(Me.Label181)
        Me.GroupBox45.Controls.Add(Me.chkFTPinvio)
        Me.GroupBox45.Controls.Add(Me.txtFTP_address)
        Me.GroupBox45.Controls.Add(Me.Label180)
        Me.GroupBox45.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox45, "GroupBox45")
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.TabStop = False
        '
        'txtFTP_tcpPort
        '
        resources.ApplyResources(Me.txtFTP_tcpPort, "txtFTP_tcpPort")
        Me.txtFTP_tcpPort.Name = "txtFTP_tcpPort"
        '
        'Label210
        '
        resources.ApplyResources(Me.Label210, "Label210")
        Me.Label210.ForeColor = System.Drawing.Color.White
        Me.Label210.Name = "Label210"
        '
        'txtFTP_path
        '
        Me.txtFTP_path.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtFTP_path, "txtFTP_path")
        Me.txtFTP_path.Name = "txtFTP_path"
        '
        'Label211
        '
        resources.ApplyResources(Me.Label211, "Label211")
        Me.Label211.ForeColor = System.Drawing.Color.White
        Me.Label211.Name = "Label211"
        '
        'txtFTP_psw
        '
        Me.txtFTP_psw.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtFTP_psw, "txtFTP_psw")
        Me.txtFTP_psw.Name = "txtFTP_psw"
        '
        'Label212
        '
        resources.ApplyResources(Me.Label212, "Label212")
        Me.Label212.ForeColor = System.Drawing.Color.White
        Me.Label212.Name = "Label212"
        '
        'txtFTP_user
        '
        Me.txtFTP_user.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtFTP_user, "txtFTP_user")
        Me.txtFTP_user.Name = "txtFTP_user"
        '
        'Label213
        '
        resources.ApplyResources(Me.Label213, "Label213")
        Me.Label213.ForeColor = System.Drawing.Color.White
        Me.Label213.Name = "Label213"
        '
        'txtFTP_server
        '
        Me.txtFTP_server.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtFTP_server, "txtFTP_server")
        Me.txtFTP_server.Name = "txtFTP_server"
        '
        'Label214
        '
        resources.ApplyResources(Me.Label214, "Label214")
        Me.Label214.ForeColor = System.Drawing.Color.White
        Me.Label214.Name = "Label214"
        '
        'Label181
        '
        resources.ApplyResources(Me.Label181, "Label181")
        Me.Label181.ForeColor = System.Drawing.Color.White
        Me.Label181.Name = "Label181"
        '
        'chkFTPinvio
        '
        resources.ApplyResources(Me.chkFTPinvio, "chkFTPinvio")
        Me.chkFTPinvio.Name = "chkFTPinvio"
        Me.chkFTPinvio.UseVisualStyleBackColor = True
        '
        'txtFTP_address
        '
        Me.txtFTP_address.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtFTP_address, "txtFTP_address")
        Me.txtFTP_address.Name = "txtFTP_address"
        Me.txtFTP_address.ReadOnly = True
        '
        'Label180
        '
        resources.ApplyResources(Me.Label180, "Label180")
        Me.Label180.ForeColor = System.Drawing.Color.White
        Me.Label180.Name = "Label180"
        '
        'TabPage39
        '
        Me.TabPage39.BackgroundImage = My.Resources.Resources.Sfondo2
        Me.TabPage39.Controls.Add(Me.Label182)
        Me.TabPage39.Controls.Add(Me.GroupBox46)
        resources.ApplyResources(Me.TabPage39, "TabPage39")
        Me.TabPage39.Name = "TabPage39"
        Me.TabPage39.UseVisualStyleBackColor = True
        '
        'Label182
        '
        resources.ApplyResources(Me.Label182, "Label182")
        Me.Label182.ForeColor = System.Drawing.Color.White
        Me.Label182.Name = "Label182"
        '
        'GroupBox46
        '
        Me.GroupBox46.Controls.Add(Me.numPOP3delayLettura)
        Me.GroupBox46.Controls.Add(Me.Label215)
        Me.GroupBox46.Controls.Add(Me.Label209)
        Me.GroupBox46.Controls.Add(Me.chkStazionePop3Enable)
        Me.GroupBox46.Controls.Add(Me.Label183)
        Me.GroupBox46.Controls.Add(Me.chkPOP3_del)
        Me.GroupBox46.Controls.Add(Me.txtPOP3_tcpPort)
        Me.GroupBox46.Controls.Add(Me.Label184)
        Me.GroupBox46.Controls.Add(Me.txtPOP3_psw)
        Me.GroupBox46.Controls.Add(Me.Label204)
        Me.GroupBox46.Controls.Add(Me.txtPOP3_user)
        Me.GroupBox46.Controls.Add(Me.Label205)
        Me.GroupBox46.Controls.Add(Me.txtPOP3_server)
        Me.GroupBox46.Controls.Add(Me.Label206)
        Me.GroupBox46.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox46, "GroupBox46")
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.TabStop = False
        '
        'numPOP3delayLettura
        '
        resources.ApplyResources(Me.numPOP3delayLettura, "numPOP3delayLettura")
        Me.numPOP3delayLettura.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numPOP3delayLettura.Name = "numPOP3delayLettura"
        Me.numPOP3delayLettura.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label215
        '
        resources.ApplyResources(Me.Label215, "Label215")
        Me.Label215.ForeColor = System.Drawing.Color.White
        Me.Label215.Name = "Label215"
        '
        'Label209
        '
        resources.ApplyResources(Me.Label209, "Label209")
        Me.Label209.ForeColor = System.Drawing.Color.White
        Me.Label209.Name = "Label209"
        '
        'chkStazionePop3Enable
        '
        resources.ApplyResources(Me.chkStazionePop3Enable, "chkStazionePop3Enable")
        Me.chkStazionePop3Enable.Name = "chkStazionePop3Enable"
        Me.chkStazionePop3Enable.UseVisualStyleBackColor = True
        '
        'Label183
        '
        resources.ApplyResources(Me.Label183, "Label183")
        Me.Label183.ForeColor = System.Drawing.Color.White
        Me.Label183.Name = "Label183"
        '
        'chkPOP3_del
        '
        resources.ApplyResources(Me.chkPOP3_del, "chkPOP3_del")
        Me.chkPOP3_del.Name = "chkPOP3_del"
        Me.chkPOP3_del.UseVisualStyleBackColor = True
        '
        'txtPOP3_tcpPort
        '
        resources.ApplyResources(Me.txtPOP3_tcpPort, "txtPOP3_tcpPort")
        Me.txtPOP3_tcpPort.Name = "txtPOP3_tcpPort"
        '
        'Label184
        '
        resources.ApplyResources(Me.Label184, "Label184")
        Me.Label184.ForeColor = System.Drawing.Color.White
        Me.Label184.Name = "Label184"
        '
        'txtPOP3_psw
        '
        Me.txtPOP3_psw.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtPOP3_psw, "txtPOP3_psw")
        Me.txtPOP3_psw.Name = "txtPOP3_psw"
        '
        'Label204
        '
        resources.ApplyResources(Me.Label204, "Label204")
        Me.Label204.ForeColor = System.Drawing.Color.White
        Me.Label204.Name = "Label204"
        '
        'txtPOP3_user
        '
        Me.txtPOP3_user.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtPOP3_user, "txtPOP3_user")
        Me.txtPOP3_user.Name = "txtPOP3_user"
        '
        'Label205
        '
        resources.ApplyResources(Me.Label205, "Label205")
        Me.Label205.ForeColor = System.Drawing.Color.White
        Me.Label205.Name = "Label205"
        '
        'txtPOP3_server
        '
        Me.txtPOP3_server.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtPOP3_server, "txtPOP3_server")
        Me.txtPOP3_server.Name = "txtPOP3_server"
        '
        'Label206
        '
        resources.ApplyResources(Me.Label206, "Label206")
        Me.Label206.ForeColor = System.Drawing.Color.White
        Me.Label206.Name = "Label206"
        '
        'TabPage40
        '
        Me.TabPage40.BackgroundImage = My.Resources.Resources.Sfondo2
        Me.TabPage40.Controls.Add(Me.Label224)
        Me.TabPage40.Controls.Add(Me.GroupBox50)
        resources.ApplyResources(Me.TabPage40, "TabPage40")
        Me.TabPage40.Name = "TabPage40"
        Me.TabPage40.UseVisualStyleBackColor = True
        '
        'Label224
        '
        resources.ApplyResources(Me.Label224, "Label224")
        Me.Label224.ForeColor = System.Drawing.Color.White
        Me.Label224.Name = "Label224"
        '
        'GroupBox50
        '
        Me.GroupBox50.Controls.Add(Me.txtPOP3emailAddr)
        Me.GroupBox50.Controls.Add(Me.Label217)
        Me.GroupBox50.Controls.Add(Me.txtPOP3tcpPort)
        Me.GroupBox50.Controls.Add(Me.Label220)
        Me.GroupBox50.Controls.Add(Me.txtPOP3psw)
        Me.GroupBox50.Controls.Add(Me.Label221)
        Me.GroupBox50.Controls.Add(Me.txtPOP3user)
        Me.GroupBox50.Controls.Add(Me.Label222)
        Me.GroupBox50.Controls.Add(Me.txtPOP3server)
        Me.GroupBox50.Controls.Add(Me.Label223)
        Me.GroupBox50.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox50, "GroupBox50")
        Me.GroupBox50.Name = "GroupBox50"
        Me.GroupBox50.TabStop = False
        '
        'txtPOP3emailAddr
        '
        Me.txtPOP3emailAddr.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtPOP3emailAddr, "txtPOP3emailAddr")
        Me.txtPOP3emailAddr.Name = "txtPOP3emailAddr"
        '
        'Label217
        '
        resources.ApplyResources(Me.Label217, "Label217")
        Me.Label217.ForeColor = System.Drawing.Color.White
        Me.Label217.Name = "Label217"
        '
        'txtPOP3tcpPort
        '
        resources.ApplyResources(Me.txtPOP3tcpPort, "txtPOP3tcpPort")
        Me.txtPOP3tcpPort.Name = "txtPOP3tcpPort"
        '
        'Label220
        '
        resources.ApplyResources(Me.Label220, "Label220")
        Me.Label220.ForeColor = System.Drawing.Color.White
        Me.Label220.Name = "Label220"
        '
        'txtPOP3psw
        '
        Me.txtPOP3psw.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtPOP3psw, "txtPOP3psw")
        Me.txtPOP3psw.Name = "txtPOP3psw"
        '
        'Label221
        '
        resources.ApplyResources(Me.Label221, "Label221")
        Me.Label221.ForeColor = System.Drawing.Color.White
        Me.Label221.Name = "Label221"
        '
        'txtPOP3user
        '
        Me.txtPOP3user.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtPOP3user, "txtPOP3user")
        Me.txtPOP3user.Name = "txtPOP3user"
        '
        'Label222
        '
        resources.ApplyResources(Me.Label222, "Label222")
        Me.Label222.ForeColor = System.Drawing.Color.White
        Me.Label222.Name = "Label222"
        '
        'txtPOP3server
        '
        Me.txtPOP3server.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtPOP3server, "txtPOP3server")
        Me.txtPOP3server.Name = "txtPOP3server"
        '
        'Label223
        '
        resources.ApplyResources(Me.Label223, "Label223")
        Me.Label223.ForeColor = System.Drawing.Color.White
        Me.Label223.Name = "Label223"
        '
        'tmrModemSeriali
        '
        Me.tmrModemSeriali.Interval = 2000
        '
        'tmrLocaleSeriali
        '
        Me.tmrLocaleSeriali.Interval = 2000
        '
        'tmrTest
        '
        Me.tmrTest.Interval = 1000
        '
        'ucProgetto
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlBack)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "ucProgetto"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.pnlBack.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox52.ResumeLayout(False)
        Me.GroupBox52.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.GroupBox51.ResumeLayout(False)
        Me.GroupBox51.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.gbStazioneRemotoDataOra.ResumeLayout(False)
        Me.gbStazioneRemotoDataOra.PerformLayout()
        Me.gbStazioneLocaleDataOra.ResumeLayout(False)
        Me.gbStazioneLocaleDataOra.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.gbStazioneInviaRemoto.ResumeLayout(False)
        Me.gbStazioneInviaRemoto.PerformLayout()
        Me.gbStazioneInviaLocale.ResumeLayout(False)
        Me.gbStazioneInviaLocale.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.gbStazioneRemotoLettura.ResumeLayout(False)
        Me.gbStazioneRemotoLettura.PerformLayout()
        Me.gbStazioneLocaleLettura.ResumeLayout(False)
        Me.gbStazioneLocaleLettura.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        Me.GroupBox47.ResumeLayout(False)
        Me.GroupBox47.PerformLayout()
        CType(Me.numStazSendFileDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.numStazioneGPFile1RecStop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numStazioneGPFile1RecStart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.numStazioneGPFile0RecStop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numStazioneGPFile0RecStart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.numStazioneAIN1span, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numStazioneAIN1offset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numStazioneAIN1sogliaMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numStazioneAIN1sogliaMin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage14.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.numStazioneAIN2span, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numStazioneAIN2offset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numStazioneAIN2sogliaMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numStazioneAIN2sogliaMin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage15.ResumeLayout(False)
        Me.TabPage15.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.TabPage16.ResumeLayout(False)
        Me.TabPage16.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.TabPage17.ResumeLayout(False)
        Me.TabPage17.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        CType(Me.numStazioneTOT1div, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        CType(Me.numStazioneTOT1intFS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numStazioneTOT1intUnitaTemporale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numStazioneTOT1soglia2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numStazioneTOT1soglia1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage18.ResumeLayout(False)
        Me.TabPage18.PerformLayout()
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox38.PerformLayout()
        Me.gbStazioneBatteriaAdv.ResumeLayout(False)
        Me.gbStazioneBatteriaAdv.PerformLayout()
        CType(Me.numStazioneSogliaBatteriaScarica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage19.ResumeLayout(False)
        Me.TabPage19.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        CType(Me.numStazioneModemDurataAccensione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage20.ResumeLayout(False)
        Me.TabPage20.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.TabPage21.ResumeLayout(False)
        Me.TabPage21.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        CType(Me.numStazioneModbusAddr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage22.ResumeLayout(False)
        Me.TabPage22.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        CType(Me.numStazioneCIAfreqSave, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        CType(Me.numStazioneCIAtempoIsteresi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        CType(Me.numStazioneCIAtempoPreacc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage23.ResumeLayout(False)
        Me.TabPage23.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        CType(Me.numStazioneCODdurataImpulso, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        CType(Me.numStazioneCIDtempoIsteresiCommutazione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage24.ResumeLayout(False)
        Me.TabPage24.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        CType(Me.numStazioneTOT2div, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        CType(Me.numStazioneTOT3intFS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numStazioneTOT3intUnitaTemporale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numStazioneTOT2soglia2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numStazioneTOT2soglia1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage25.ResumeLayout(False)
        Me.TabPage25.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        CType(Me.numStazioneTOT3div, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numStazioneTOT3soglia2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numStazioneTOT3soglia1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage26.ResumeLayout(False)
        Me.TabPage26.PerformLayout()
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox34.PerformLayout()
        CType(Me.numStazioneTOT4div, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numStazioneTOT4soglia2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numStazioneTOT4soglia1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage27.ResumeLayout(False)
        Me.TabPage27.PerformLayout()
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox37.PerformLayout()
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox36.PerformLayout()
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox35.PerformLayout()
        CType(Me.numStazioneTMRsecondi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage28.ResumeLayout(False)
        Me.TabPage28.PerformLayout()
        Me.TabPage29.ResumeLayout(False)
        Me.TabPage29.PerformLayout()
        Me.TabPage30.ResumeLayout(False)
        Me.TabPage30.PerformLayout()
        Me.GroupBox40.ResumeLayout(False)
        Me.TabPage31.ResumeLayout(False)
        Me.TabPage31.PerformLayout()
        Me.GroupBox39.ResumeLayout(False)
        Me.TabPage32.ResumeLayout(False)
        Me.TabPage32.PerformLayout()
        Me.GroupBox41.ResumeLayout(False)
        Me.TabPage33.ResumeLayout(False)
        Me.TabPage33.PerformLayout()
        Me.GroupBox42.ResumeLayout(False)
        Me.TabPage34.ResumeLayout(False)
        Me.TabPage34.PerformLayout()
        Me.gbStazioneTestCSQ.ResumeLayout(False)
        Me.gbStazioneTestCSQ.PerformLayout()
        Me.gbStazioneTestSTATO.ResumeLayout(False)
        Me.gbStazioneTestSTATO.PerformLayout()
        Me.gbStazioneTestINFO.ResumeLayout(False)
        Me.gbStazioneTestINFO.PerformLayout()
        Me.gbStazioneTestDIN.ResumeLayout(False)
        Me.gbStazioneTestDIN.PerformLayout()
        Me.gbStazioneTestTOT.ResumeLayout(False)
        Me.gbStazioneTestTOT.PerformLayout()
        Me.gbStazioneTestAIN.ResumeLayout(False)
        Me.gbStazioneTestAIN.PerformLayout()
        Me.TabPage35.ResumeLayout(False)
        Me.TabPage35.PerformLayout()
        Me.GroupBox48.ResumeLayout(False)
        Me.GroupBox49.ResumeLayout(False)
        Me.TabPage36.ResumeLayout(False)
        Me.TabPage36.PerformLayout()
        Me.GroupBox43.ResumeLayout(False)
        Me.GroupBox43.PerformLayout()
        Me.TabPage37.ResumeLayout(False)
        Me.TabPage37.PerformLayout()
        Me.GroupBox44.ResumeLayout(False)
        Me.GroupBox44.PerformLayout()
        Me.TabPage38.ResumeLayout(False)
        Me.TabPage38.PerformLayout()
        Me.GroupBox45.ResumeLayout(False)
        Me.GroupBox45.PerformLayout()
        Me.TabPage39.ResumeLayout(False)
        Me.TabPage39.PerformLayout()
        Me.GroupBox46.ResumeLayout(False)
        Me.GroupBox46.PerformLayout()
        CType(Me.numPOP3delayLettura, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage40.ResumeLayout(False)
        Me.TabPage40.PerformLayout()
        Me.GroupBox50.ResumeLayout(False)
        Me.GroupBox50.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
