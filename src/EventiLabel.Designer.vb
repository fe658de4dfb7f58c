<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EventiLabel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EventiLabel))
        Me.pnl1 = New System.Windows.Forms.Panel
        Me.Label189 = New System.Windows.Forms.Label
        Me.txt32 = New System.Windows.Forms.TextBox
        Me.Label190 = New System.Windows.Forms.Label
        Me.txt31 = New System.Windows.Forms.TextBox
        Me.Label191 = New System.Windows.Forms.Label
        Me.txt30 = New System.Windows.Forms.TextBox
        Me.Label192 = New System.Windows.Forms.Label
        Me.txt29 = New System.Windows.Forms.TextBox
        Me.Label193 = New System.Windows.Forms.Label
        Me.txt28 = New System.Windows.Forms.TextBox
        Me.Label194 = New System.Windows.Forms.Label
        Me.txt27 = New System.Windows.Forms.TextBox
        Me.Label195 = New System.Windows.Forms.Label
        Me.txt26 = New System.Windows.Forms.TextBox
        Me.Label196 = New System.Windows.Forms.Label
        Me.txt25 = New System.Windows.Forms.TextBox
        Me.Label181 = New System.Windows.Forms.Label
        Me.Label173 = New System.Windows.Forms.Label
        Me.txt16 = New System.Windows.Forms.TextBox
        Me.txt24 = New System.Windows.Forms.TextBox
        Me.Label174 = New System.Windows.Forms.Label
        Me.txt15 = New System.Windows.Forms.TextBox
        Me.Label182 = New System.Windows.Forms.Label
        Me.Label175 = New System.Windows.Forms.Label
        Me.txt14 = New System.Windows.Forms.TextBox
        Me.txt23 = New System.Windows.Forms.TextBox
        Me.Label176 = New System.Windows.Forms.Label
        Me.txt13 = New System.Windows.Forms.TextBox
        Me.Label183 = New System.Windows.Forms.Label
        Me.Label177 = New System.Windows.Forms.Label
        Me.txt12 = New System.Windows.Forms.TextBox
        Me.txt22 = New System.Windows.Forms.TextBox
        Me.Label178 = New System.Windows.Forms.Label
        Me.txt11 = New System.Windows.Forms.TextBox
        Me.Label184 = New System.Windows.Forms.Label
        Me.Label179 = New System.Windows.Forms.Label
        Me.txt10 = New System.Windows.Forms.TextBox
        Me.txt21 = New System.Windows.Forms.TextBox
        Me.Label180 = New System.Windows.Forms.Label
        Me.txt9 = New System.Windows.Forms.TextBox
        Me.Label185 = New System.Windows.Forms.Label
        Me.Label164 = New System.Windows.Forms.Label
        Me.txt17 = New System.Windows.Forms.TextBox
        Me.txt20 = New System.Windows.Forms.TextBox
        Me.txt8 = New System.Windows.Forms.TextBox
        Me.Label188 = New System.Windows.Forms.Label
        Me.Label161 = New System.Windows.Forms.Label
        Me.Label186 = New System.Windows.Forms.Label
        Me.txt7 = New System.Windows.Forms.TextBox
        Me.txt18 = New System.Windows.Forms.TextBox
        Me.Label160 = New System.Windows.Forms.Label
        Me.txt19 = New System.Windows.Forms.TextBox
        Me.txt6 = New System.Windows.Forms.TextBox
        Me.Label187 = New System.Windows.Forms.Label
        Me.Label159 = New System.Windows.Forms.Label
        Me.txt5 = New System.Windows.Forms.TextBox
        Me.Label158 = New System.Windows.Forms.Label
        Me.txt4 = New System.Windows.Forms.TextBox
        Me.Label157 = New System.Windows.Forms.Label
        Me.txt3 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txt2 = New System.Windows.Forms.TextBox
        Me.Label156 = New System.Windows.Forms.Label
        Me.txt1 = New System.Windows.Forms.TextBox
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
        Me.pnl1.Controls.Add(Me.Label189)
        Me.pnl1.Controls.Add(Me.txt32)
        Me.pnl1.Controls.Add(Me.Label190)
        Me.pnl1.Controls.Add(Me.txt31)
        Me.pnl1.Controls.Add(Me.Label191)
        Me.pnl1.Controls.Add(Me.txt30)
        Me.pnl1.Controls.Add(Me.Label192)
        Me.pnl1.Controls.Add(Me.txt29)
        Me.pnl1.Controls.Add(Me.Label193)
        Me.pnl1.Controls.Add(Me.txt28)
        Me.pnl1.Controls.Add(Me.Label194)
        Me.pnl1.Controls.Add(Me.txt27)
        Me.pnl1.Controls.Add(Me.Label195)
        Me.pnl1.Controls.Add(Me.txt26)
        Me.pnl1.Controls.Add(Me.Label196)
        Me.pnl1.Controls.Add(Me.txt25)
        Me.pnl1.Controls.Add(Me.Label181)
        Me.pnl1.Controls.Add(Me.Label173)
        Me.pnl1.Controls.Add(Me.txt16)
        Me.pnl1.Controls.Add(Me.txt24)
        Me.pnl1.Controls.Add(Me.Label174)
        Me.pnl1.Controls.Add(Me.txt15)
        Me.pnl1.Controls.Add(Me.Label182)
        Me.pnl1.Controls.Add(Me.Label175)
        Me.pnl1.Controls.Add(Me.txt14)
        Me.pnl1.Controls.Add(Me.txt23)
        Me.pnl1.Controls.Add(Me.Label176)
        Me.pnl1.Controls.Add(Me.txt13)
        Me.pnl1.Controls.Add(Me.Label183)
        Me.pnl1.Controls.Add(Me.Label177)
        Me.pnl1.Controls.Add(Me.txt12)
        Me.pnl1.Controls.Add(Me.txt22)
        Me.pnl1.Controls.Add(Me.Label178)
        Me.pnl1.Controls.Add(Me.txt11)
        Me.pnl1.Controls.Add(Me.Label184)
        Me.pnl1.Controls.Add(Me.Label179)
        Me.pnl1.Controls.Add(Me.txt10)
        Me.pnl1.Controls.Add(Me.txt21)
        Me.pnl1.Controls.Add(Me.Label180)
        Me.pnl1.Controls.Add(Me.txt9)
        Me.pnl1.Controls.Add(Me.Label185)
        Me.pnl1.Controls.Add(Me.Label164)
        Me.pnl1.Controls.Add(Me.txt17)
        Me.pnl1.Controls.Add(Me.txt20)
        Me.pnl1.Controls.Add(Me.txt8)
        Me.pnl1.Controls.Add(Me.Label188)
        Me.pnl1.Controls.Add(Me.Label161)
        Me.pnl1.Controls.Add(Me.Label186)
        Me.pnl1.Controls.Add(Me.txt7)
        Me.pnl1.Controls.Add(Me.txt18)
        Me.pnl1.Controls.Add(Me.Label160)
        Me.pnl1.Controls.Add(Me.txt19)
        Me.pnl1.Controls.Add(Me.txt6)
        Me.pnl1.Controls.Add(Me.Label187)
        Me.pnl1.Controls.Add(Me.Label159)
        Me.pnl1.Controls.Add(Me.txt5)
        Me.pnl1.Controls.Add(Me.Label158)
        Me.pnl1.Controls.Add(Me.txt4)
        Me.pnl1.Controls.Add(Me.Label157)
        Me.pnl1.Controls.Add(Me.txt3)
        Me.pnl1.Controls.Add(Me.Label22)
        Me.pnl1.Controls.Add(Me.txt2)
        Me.pnl1.Controls.Add(Me.Label156)
        Me.pnl1.Controls.Add(Me.txt1)
        Me.pnl1.Font = Nothing
        Me.pnl1.Name = "pnl1"
        '
        'Label189
        '
        Me.Label189.AccessibleDescription = Nothing
        Me.Label189.AccessibleName = Nothing
        resources.ApplyResources(Me.Label189, "Label189")
        Me.Label189.Name = "Label189"
        '
        'txt32
        '
        Me.txt32.AccessibleDescription = Nothing
        Me.txt32.AccessibleName = Nothing
        resources.ApplyResources(Me.txt32, "txt32")
        Me.txt32.BackgroundImage = Nothing
        Me.txt32.Font = Nothing
        Me.txt32.Name = "txt32"
        '
        'Label190
        '
        Me.Label190.AccessibleDescription = Nothing
        Me.Label190.AccessibleName = Nothing
        resources.ApplyResources(Me.Label190, "Label190")
        Me.Label190.Name = "Label190"
        '
        'txt31
        '
        Me.txt31.AccessibleDescription = Nothing
        Me.txt31.AccessibleName = Nothing
        resources.ApplyResources(Me.txt31, "txt31")
        Me.txt31.BackgroundImage = Nothing
        Me.txt31.Font = Nothing
        Me.txt31.Name = "txt31"
        '
        'Label191
        '
        Me.Label191.AccessibleDescription = Nothing
        Me.Label191.AccessibleName = Nothing
        resources.ApplyResources(Me.Label191, "Label191")
        Me.Label191.Name = "Label191"
        '
        'txt30
        '
        Me.txt30.AccessibleDescription = Nothing
        Me.txt30.AccessibleName = Nothing
        resources.ApplyResources(Me.txt30, "txt30")
        Me.txt30.BackgroundImage = Nothing
        Me.txt30.Font = Nothing
        Me.txt30.Name = "txt30"
        '
        'Label192
        '
        Me.Label192.AccessibleDescription = Nothing
        Me.Label192.AccessibleName = Nothing
        resources.ApplyResources(Me.Label192, "Label192")
        Me.Label192.Name = "Label192"
        '
        'txt29
        '
        Me.txt29.AccessibleDescription = Nothing
        Me.txt29.AccessibleName = Nothing
        resources.ApplyResources(Me.txt29, "txt29")
        Me.txt29.BackgroundImage = Nothing
        Me.txt29.Font = Nothing
        Me.txt29.Name = "txt29"
        '
        'Label193
        '
        Me.Label193.AccessibleDescription = Nothing
        Me.Label193.AccessibleName = Nothing
        resources.ApplyResources(Me.Label193, "Label193")
        Me.Label193.Name = "Label193"
        '
        'txt28
        '
        Me.txt28.AccessibleDescription = Nothing
        Me.txt28.AccessibleName = Nothing
        resources.ApplyResources(Me.txt28, "txt28")
        Me.txt28.BackgroundImage = Nothing
        Me.txt28.Font = Nothing
        Me.txt28.Name = "txt28"
        '
        'Label194
        '
        Me.Label194.AccessibleDescription = Nothing
        Me.Label194.AccessibleName = Nothing
        resources.ApplyResources(Me.Label194, "Label194")
        Me.Label194.Name = "Label194"
        '
        'txt27
        '
        Me.txt27.AccessibleDescription = Nothing
        Me.txt27.AccessibleName = Nothing
        resources.ApplyResources(Me.txt27, "txt27")
        Me.txt27.BackgroundImage = Nothing
        Me.txt27.Font = Nothing
        Me.txt27.Name = "txt27"
        '
        'Label195
        '
        Me.Label195.AccessibleDescription = Nothing
        Me.Label195.AccessibleName = Nothing
        resources.ApplyResources(Me.Label195, "Label195")
        Me.Label195.Name = "Label195"
        '
        'txt26
        '
        Me.txt26.AccessibleDescription = Nothing
        Me.txt26.AccessibleName = Nothing
        resources.ApplyResources(Me.txt26, "txt26")
        Me.txt26.BackgroundImage = Nothing
        Me.txt26.Font = Nothing
        Me.txt26.Name = "txt26"
        '
        'Label196
        '
        Me.Label196.AccessibleDescription = Nothing
        Me.Label196.AccessibleName = Nothing
        resources.ApplyResources(Me.Label196, "Label196")
        Me.Label196.Name = "Label196"
        '
        'txt25
        '
        Me.txt25.AccessibleDescription = Nothing
        Me.txt25.AccessibleName = Nothing
        resources.ApplyResources(Me.txt25, "txt25")
        Me.txt25.BackgroundImage = Nothing
        Me.txt25.Font = Nothing
        Me.txt25.Name = "txt25"
        '
        'Label181
        '
        Me.Label181.AccessibleDescription = Nothing
        Me.Label181.AccessibleName = Nothing
        resources.ApplyResources(Me.Label181, "Label181")
        Me.Label181.Name = "Label181"
        '
        'Label173
        '
        Me.Label173.AccessibleDescription = Nothing
        Me.Label173.AccessibleName = Nothing
        resources.ApplyResources(Me.Label173, "Label173")
        Me.Label173.Name = "Label173"
        '
        'txt16
        '
        Me.txt16.AccessibleDescription = Nothing
        Me.txt16.AccessibleName = Nothing
        resources.ApplyResources(Me.txt16, "txt16")
        Me.txt16.BackgroundImage = Nothing
        Me.txt16.Font = Nothing
        Me.txt16.Name = "txt16"
        '
        'txt24
        '
        Me.txt24.AccessibleDescription = Nothing
        Me.txt24.AccessibleName = Nothing
        resources.ApplyResources(Me.txt24, "txt24")
        Me.txt24.BackgroundImage = Nothing
        Me.txt24.Font = Nothing
        Me.txt24.Name = "txt24"
        '
        'Label174
        '
        Me.Label174.AccessibleDescription = Nothing
        Me.Label174.AccessibleName = Nothing
        resources.ApplyResources(Me.Label174, "Label174")
        Me.Label174.Name = "Label174"
        '
        'txt15
        '
        Me.txt15.AccessibleDescription = Nothing
        Me.txt15.AccessibleName = Nothing
        resources.ApplyResources(Me.txt15, "txt15")
        Me.txt15.BackgroundImage = Nothing
        Me.txt15.Font = Nothing
        Me.txt15.Name = "txt15"
        '
        'Label182
        '
        Me.Label182.AccessibleDescription = Nothing
        Me.Label182.AccessibleName = Nothing
        resources.ApplyResources(Me.Label182, "Label182")
        Me.Label182.Name = "Label182"
        '
        'Label175
        '
        Me.Label175.AccessibleDescription = Nothing
        Me.Label175.AccessibleName = Nothing
        resources.ApplyResources(Me.Label175, "Label175")
        Me.Label175.Name = "Label175"
        '
        'txt14
        '
        Me.txt14.AccessibleDescription = Nothing
        Me.txt14.AccessibleName = Nothing
        resources.ApplyResources(Me.txt14, "txt14")
        Me.txt14.BackgroundImage = Nothing
        Me.txt14.Font = Nothing
        Me.txt14.Name = "txt14"
        '
        'txt23
        '
        Me.txt23.AccessibleDescription = Nothing
        Me.txt23.AccessibleName = Nothing
        resources.ApplyResources(Me.txt23, "txt23")
        Me.txt23.BackgroundImage = Nothing
        Me.txt23.Font = Nothing
        Me.txt23.Name = "txt23"
        '
        'Label176
        '
        Me.Label176.AccessibleDescription = Nothing
        Me.Label176.AccessibleName = Nothing
        resources.ApplyResources(Me.Label176, "Label176")
        Me.Label176.Name = "Label176"
        '
        'txt13
        '
        Me.txt13.AccessibleDescription = Nothing
        Me.txt13.AccessibleName = Nothing
        resources.ApplyResources(Me.txt13, "txt13")
        Me.txt13.BackgroundImage = Nothing
        Me.txt13.Font = Nothing
        Me.txt13.Name = "txt13"
        '
        'Label183
        '
        Me.Label183.AccessibleDescription = Nothing
        Me.Label183.AccessibleName = Nothing
        resources.ApplyResources(Me.Label183, "Label183")
        Me.Label183.Name = "Label183"
        '
        'Label177
        '
        Me.Label177.AccessibleDescription = Nothing
        Me.Label177.AccessibleName = Nothing
        resources.ApplyResources(Me.Label177, "Label177")
        Me.Label177.Name = "Label177"
        '
        'txt12
        '
        Me.txt12.AccessibleDescription = Nothing
        Me.txt12.AccessibleName = Nothing
        resources.ApplyResources(Me.txt12, "txt12")
        Me.txt12.BackgroundImage = Nothing
        Me.txt12.Font = Nothing
        Me.txt12.Name = "txt12"
        '
        'txt22
        '
        Me.txt22.AccessibleDescription = Nothing
        Me.txt22.AccessibleName = Nothing
        resources.ApplyResources(Me.txt22, "txt22")
        Me.txt22.BackgroundImage = Nothing
        Me.txt22.Font = Nothing
        Me.txt22.Name = "txt22"
        '
        'Label178
        '
        Me.Label178.AccessibleDescription = Nothing
        Me.Label178.AccessibleName = Nothing
        resources.ApplyResources(Me.Label178, "Label178")
        Me.Label178.Name = "Label178"
        '
        'txt11
        '
        Me.txt11.AccessibleDescription = Nothing
        Me.txt11.AccessibleName = Nothing
        resources.ApplyResources(Me.txt11, "txt11")
        Me.txt11.BackgroundImage = Nothing
        Me.txt11.Font = Nothing
        Me.txt11.Name = "txt11"
        '
        'Label184
        '
        Me.Label184.AccessibleDescription = Nothing
        Me.Label184.AccessibleName = Nothing
        resources.ApplyResources(Me.Label184, "Label184")
        Me.Label184.Name = "Label184"
        '
        'Label179
        '
        Me.Label179.AccessibleDescription = Nothing
        Me.Label179.AccessibleName = Nothing
        resources.ApplyResources(Me.Label179, "Label179")
        Me.Label179.Name = "Label179"
        '
        'txt10
        '
        Me.txt10.AccessibleDescription = Nothing
        Me.txt10.AccessibleName = Nothing
        resources.ApplyResources(Me.txt10, "txt10")
        Me.txt10.BackgroundImage = Nothing
        Me.txt10.Font = Nothing
        Me.txt10.Name = "txt10"
        '
        'txt21
        '
        Me.txt21.AccessibleDescription = Nothing
        Me.txt21.AccessibleName = Nothing
        resources.ApplyResources(Me.txt21, "txt21")
        Me.txt21.BackgroundImage = Nothing
        Me.txt21.Font = Nothing
        Me.txt21.Name = "txt21"
        '
        'Label180
        '
        Me.Label180.AccessibleDescription = Nothing
        Me.Label180.AccessibleName = Nothing
        resources.ApplyResources(Me.Label180, "Label180")
        Me.Label180.Name = "Label180"
        '
        'txt9
        '
        Me.txt9.AccessibleDescription = Nothing
        Me.txt9.AccessibleName = Nothing
        resources.ApplyResources(Me.txt9, "txt9")
        Me.txt9.BackgroundImage = Nothing
        Me.txt9.Font = Nothing
        Me.txt9.Name = "txt9"
        '
        'Label185
        '
        Me.Label185.AccessibleDescription = Nothing
        Me.Label185.AccessibleName = Nothing
        resources.ApplyResources(Me.Label185, "Label185")
        Me.Label185.Name = "Label185"
        '
        'Label164
        '
        Me.Label164.AccessibleDescription = Nothing
        Me.Label164.AccessibleName = Nothing
        resources.ApplyResources(Me.Label164, "Label164")
        Me.Label164.Name = "Label164"
        '
        'txt17
        '
        Me.txt17.AccessibleDescription = Nothing
        Me.txt17.AccessibleName = Nothing
        resources.ApplyResources(Me.txt17, "txt17")
        Me.txt17.BackgroundImage = Nothing
        Me.txt17.Font = Nothing
        Me.txt17.Name = "txt17"
        '
        'txt20
        '
        Me.txt20.AccessibleDescription = Nothing
        Me.txt20.AccessibleName = Nothing
        resources.ApplyResources(Me.txt20, "txt20")
        Me.txt20.BackgroundImage = Nothing
        Me.txt20.Font = Nothing
        Me.txt20.Name = "txt20"
        '
        'txt8
        '
        Me.txt8.AccessibleDescription = Nothing
        Me.txt8.AccessibleName = Nothing
        resources.ApplyResources(Me.txt8, "txt8")
        Me.txt8.BackgroundImage = Nothing
        Me.txt8.Font = Nothing
        Me.txt8.Name = "txt8"
        '
        'Label188
        '
        Me.Label188.AccessibleDescription = Nothing
        Me.Label188.AccessibleName = Nothing
        resources.ApplyResources(Me.Label188, "Label188")
        Me.Label188.Name = "Label188"
        '
        'Label161
        '
        Me.Label161.AccessibleDescription = Nothing
        Me.Label161.AccessibleName = Nothing
        resources.ApplyResources(Me.Label161, "Label161")
        Me.Label161.Name = "Label161"
        '
        'Label186
        '
        Me.Label186.AccessibleDescription = Nothing
        Me.Label186.AccessibleName = Nothing
        resources.ApplyResources(Me.Label186, "Label186")
        Me.Label186.Name = "Label186"
        '
        'txt7
        '
        Me.txt7.AccessibleDescription = Nothing
        Me.txt7.AccessibleName = Nothing
        resources.ApplyResources(Me.txt7, "txt7")
        Me.txt7.BackgroundImage = Nothing
        Me.txt7.Font = Nothing
        Me.txt7.Name = "txt7"
        '
        'txt18
        '
        Me.txt18.AccessibleDescription = Nothing
        Me.txt18.AccessibleName = Nothing
        resources.ApplyResources(Me.txt18, "txt18")
        Me.txt18.BackgroundImage = Nothing
        Me.txt18.Font = Nothing
        Me.txt18.Name = "txt18"
        '
        'Label160
        '
        Me.Label160.AccessibleDescription = Nothing
        Me.Label160.AccessibleName = Nothing
        resources.ApplyResources(Me.Label160, "Label160")
        Me.Label160.Name = "Label160"
        '
        'txt19
        '
        Me.txt19.AccessibleDescription = Nothing
        Me.txt19.AccessibleName = Nothing
        resources.ApplyResources(Me.txt19, "txt19")
        Me.txt19.BackgroundImage = Nothing
        Me.txt19.Font = Nothing
        Me.txt19.Name = "txt19"
        '
        'txt6
        '
        Me.txt6.AccessibleDescription = Nothing
        Me.txt6.AccessibleName = Nothing
        resources.ApplyResources(Me.txt6, "txt6")
        Me.txt6.BackgroundImage = Nothing
        Me.txt6.Font = Nothing
        Me.txt6.Name = "txt6"
        '
        'Label187
        '
        Me.Label187.AccessibleDescription = Nothing
        Me.Label187.AccessibleName = Nothing
        resources.ApplyResources(Me.Label187, "Label187")
        Me.Label187.Name = "Label187"
        '
        'Label159
        '
        Me.Label159.AccessibleDescription = Nothing
        Me.Label159.AccessibleName = Nothing
        resources.ApplyResources(Me.Label159, "Label159")
        Me.Label159.Name = "Label159"
        '
        'txt5
        '
        Me.txt5.AccessibleDescription = Nothing
        Me.txt5.AccessibleName = Nothing
        resources.ApplyResources(Me.txt5, "txt5")
        Me.txt5.BackgroundImage = Nothing
        Me.txt5.Font = Nothing
        Me.txt5.Name = "txt5"
        '
        'Label158
        '
        Me.Label158.AccessibleDescription = Nothing
        Me.Label158.AccessibleName = Nothing
        resources.ApplyResources(Me.Label158, "Label158")
        Me.Label158.Name = "Label158"
        '
        'txt4
        '
        Me.txt4.AccessibleDescription = Nothing
        Me.txt4.AccessibleName = Nothing
        resources.ApplyResources(Me.txt4, "txt4")
        Me.txt4.BackgroundImage = Nothing
        Me.txt4.Font = Nothing
        Me.txt4.Name = "txt4"
        '
        'Label157
        '
        Me.Label157.AccessibleDescription = Nothing
        Me.Label157.AccessibleName = Nothing
        resources.ApplyResources(Me.Label157, "Label157")
        Me.Label157.Name = "Label157"
        '
        'txt3
        '
        Me.txt3.AccessibleDescription = Nothing
        Me.txt3.AccessibleName = Nothing
        resources.ApplyResources(Me.txt3, "txt3")
        Me.txt3.BackgroundImage = Nothing
        Me.txt3.Font = Nothing
        Me.txt3.Name = "txt3"
        '
        'Label22
        '
        Me.Label22.AccessibleDescription = Nothing
        Me.Label22.AccessibleName = Nothing
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Name = "Label22"
        '
        'txt2
        '
        Me.txt2.AccessibleDescription = Nothing
        Me.txt2.AccessibleName = Nothing
        resources.ApplyResources(Me.txt2, "txt2")
        Me.txt2.BackgroundImage = Nothing
        Me.txt2.Font = Nothing
        Me.txt2.Name = "txt2"
        '
        'Label156
        '
        Me.Label156.AccessibleDescription = Nothing
        Me.Label156.AccessibleName = Nothing
        resources.ApplyResources(Me.Label156, "Label156")
        Me.Label156.Name = "Label156"
        '
        'txt1
        '
        Me.txt1.AccessibleDescription = Nothing
        Me.txt1.AccessibleName = Nothing
        resources.ApplyResources(Me.txt1, "txt1")
        Me.txt1.BackgroundImage = Nothing
        Me.txt1.Font = Nothing
        Me.txt1.Name = "txt1"
        '
        'EventiLabel
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.pnl1)
        Me.Font = Nothing
        Me.Name = "EventiLabel"
        Me.pnl1.ResumeLayout(False)
        Me.pnl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl1 As System.Windows.Forms.Panel
    Friend WithEvents Label189 As System.Windows.Forms.Label
    Friend WithEvents txt32 As System.Windows.Forms.TextBox
    Friend WithEvents Label190 As System.Windows.Forms.Label
    Friend WithEvents txt31 As System.Windows.Forms.TextBox
    Friend WithEvents Label191 As System.Windows.Forms.Label
    Friend WithEvents txt30 As System.Windows.Forms.TextBox
    Friend WithEvents Label192 As System.Windows.Forms.Label
    Friend WithEvents txt29 As System.Windows.Forms.TextBox
    Friend WithEvents Label193 As System.Windows.Forms.Label
    Friend WithEvents txt28 As System.Windows.Forms.TextBox
    Friend WithEvents Label194 As System.Windows.Forms.Label
    Friend WithEvents txt27 As System.Windows.Forms.TextBox
    Friend WithEvents Label195 As System.Windows.Forms.Label
    Friend WithEvents txt26 As System.Windows.Forms.TextBox
    Friend WithEvents Label196 As System.Windows.Forms.Label
    Friend WithEvents txt25 As System.Windows.Forms.TextBox
    Friend WithEvents Label181 As System.Windows.Forms.Label
    Friend WithEvents Label173 As System.Windows.Forms.Label
    Friend WithEvents txt16 As System.Windows.Forms.TextBox
    Friend WithEvents txt24 As System.Windows.Forms.TextBox
    Friend WithEvents Label174 As System.Windows.Forms.Label
    Friend WithEvents txt15 As System.Windows.Forms.TextBox
    Friend WithEvents Label182 As System.Windows.Forms.Label
    Friend WithEvents Label175 As System.Windows.Forms.Label
    Friend WithEvents txt14 As System.Windows.Forms.TextBox
    Friend WithEvents txt23 As System.Windows.Forms.TextBox
    Friend WithEvents Label176 As System.Windows.Forms.Label
    Friend WithEvents txt13 As System.Windows.Forms.TextBox
    Friend WithEvents Label183 As System.Windows.Forms.Label
    Friend WithEvents Label177 As System.Windows.Forms.Label
    Friend WithEvents txt12 As System.Windows.Forms.TextBox
    Friend WithEvents txt22 As System.Windows.Forms.TextBox
    Friend WithEvents Label178 As System.Windows.Forms.Label
    Friend WithEvents txt11 As System.Windows.Forms.TextBox
    Friend WithEvents Label184 As System.Windows.Forms.Label
    Friend WithEvents Label179 As System.Windows.Forms.Label
    Friend WithEvents txt10 As System.Windows.Forms.TextBox
    Friend WithEvents txt21 As System.Windows.Forms.TextBox
    Friend WithEvents Label180 As System.Windows.Forms.Label
    Friend WithEvents txt9 As System.Windows.Forms.TextBox
    Friend WithEvents Label185 As System.Windows.Forms.Label
    Friend WithEvents Label164 As System.Windows.Forms.Label
    Friend WithEvents txt17 As System.Windows.Forms.TextBox
    Friend WithEvents txt20 As System.Windows.Forms.TextBox
    Friend WithEvents txt8 As System.Windows.Forms.TextBox
    Friend WithEvents Label188 As System.Windows.Forms.Label
    Friend WithEvents Label161 As System.Windows.Forms.Label
    Friend WithEvents Label186 As System.Windows.Forms.Label
    Friend WithEvents txt7 As System.Windows.Forms.TextBox
    Friend WithEvents txt18 As System.Windows.Forms.TextBox
    Friend WithEvents Label160 As System.Windows.Forms.Label
    Friend WithEvents txt19 As System.Windows.Forms.TextBox
    Friend WithEvents txt6 As System.Windows.Forms.TextBox
    Friend WithEvents Label187 As System.Windows.Forms.Label
    Friend WithEvents Label159 As System.Windows.Forms.Label
    Friend WithEvents txt5 As System.Windows.Forms.TextBox
    Friend WithEvents Label158 As System.Windows.Forms.Label
    Friend WithEvents txt4 As System.Windows.Forms.TextBox
    Friend WithEvents Label157 As System.Windows.Forms.Label
    Friend WithEvents txt3 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txt2 As System.Windows.Forms.TextBox
    Friend WithEvents Label156 As System.Windows.Forms.Label
    Friend WithEvents txt1 As System.Windows.Forms.TextBox

End Class
