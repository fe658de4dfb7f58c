<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucReport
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucReport))
        Me.pnlBack = New System.Windows.Forms.Panel
        Me.UcReportTraccia1 = New MICRO_RTU_GP_CONFIGURATOR.ucReportTraccia
        Me.UcReportTraccia2 = New MICRO_RTU_GP_CONFIGURATOR.ucReportTraccia
        Me.UcReportTraccia3 = New MICRO_RTU_GP_CONFIGURATOR.ucReportTraccia
        Me.UcReportTraccia4 = New MICRO_RTU_GP_CONFIGURATOR.ucReportTraccia
        Me.UcReportTraccia5 = New MICRO_RTU_GP_CONFIGURATOR.ucReportTraccia
        Me.UcReportTraccia6 = New MICRO_RTU_GP_CONFIGURATOR.ucReportTraccia
        Me.UcReportTraccia7 = New MICRO_RTU_GP_CONFIGURATOR.ucReportTraccia
        Me.UcReportTraccia8 = New MICRO_RTU_GP_CONFIGURATOR.ucReportTraccia
        Me.lblDa = New System.Windows.Forms.Label
        Me.dtpDa = New System.Windows.Forms.DateTimePicker
        Me.lblA = New System.Windows.Forms.Label
        Me.dtpA = New System.Windows.Forms.DateTimePicker
        Me.btnReport = New System.Windows.Forms.Button
        Me.btnReportCompleto = New System.Windows.Forms.Button
        Me.btnSalva = New System.Windows.Forms.Button
        Me.btnCarica = New System.Windows.Forms.Button
        Me.btnEsci = New System.Windows.Forms.Button
        Me.pnlBack.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlBack
        '
        Me.pnlBack.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pnlBack.Controls.Add(Me.UcReportTraccia1)
        Me.pnlBack.Controls.Add(Me.UcReportTraccia2)
        Me.pnlBack.Controls.Add(Me.UcReportTraccia3)
        Me.pnlBack.Controls.Add(Me.UcReportTraccia4)
        Me.pnlBack.Controls.Add(Me.UcReportTraccia5)
        Me.pnlBack.Controls.Add(Me.UcReportTraccia6)
        Me.pnlBack.Controls.Add(Me.UcReportTraccia7)
        Me.pnlBack.Controls.Add(Me.UcReportTraccia8)
        Me.pnlBack.Controls.Add(Me.lblDa)
        Me.pnlBack.Controls.Add(Me.dtpDa)
        Me.pnlBack.Controls.Add(Me.lblA)
        Me.pnlBack.Controls.Add(Me.dtpA)
        Me.pnlBack.Controls.Add(Me.btnReport)
        Me.pnlBack.Controls.Add(Me.btnReportCompleto)
        Me.pnlBack.Controls.Add(Me.btnSalva)
        Me.pnlBack.Controls.Add(Me.btnCarica)
        Me.pnlBack.Controls.Add(Me.btnEsci)
        Me.pnlBack.Location = New System.Drawing.Point(3, 3)
        Me.pnlBack.Name = "pnlBack"
        Me.pnlBack.Size = New System.Drawing.Size(805, 522)
        Me.pnlBack.TabIndex = 0
        '
        'UcReportTraccia1
        '
        Me.UcReportTraccia1.AutoSize = True
        Me.UcReportTraccia1.Location = New System.Drawing.Point(3, 3)
        Me.UcReportTraccia1.Name = "UcReportTraccia1"
        Me.UcReportTraccia1.Size = New System.Drawing.Size(399, 117)
        Me.UcReportTraccia1.TabIndex = 0
        '
        'UcReportTraccia2
        '
        Me.UcReportTraccia2.AutoSize = True
        Me.UcReportTraccia2.Location = New System.Drawing.Point(405, 3)
        Me.UcReportTraccia2.Name = "UcReportTraccia2"
        Me.UcReportTraccia2.Size = New System.Drawing.Size(399, 117)
        Me.UcReportTraccia2.TabIndex = 1
        '
        'UcReportTraccia3
        '
        Me.UcReportTraccia3.AutoSize = True
        Me.UcReportTraccia3.Location = New System.Drawing.Point(3, 120)
        Me.UcReportTraccia3.Name = "UcReportTraccia3"
        Me.UcReportTraccia3.Size = New System.Drawing.Size(399, 117)
        Me.UcReportTraccia3.TabIndex = 2
        '
        'UcReportTraccia4
        '
        Me.UcReportTraccia4.AutoSize = True
        Me.UcReportTraccia4.Location = New System.Drawing.Point(405, 120)
        Me.UcReportTraccia4.Name = "UcReportTraccia4"
        Me.UcReportTraccia4.Size = New System.Drawing.Size(399, 117)
        Me.UcReportTraccia4.TabIndex = 3
        '
        'UcReportTraccia5
        '
        Me.UcReportTraccia5.AutoSize = True
        Me.UcReportTraccia5.Location = New System.Drawing.Point(3, 237)
        Me.UcReportTraccia5.Name = "UcReportTraccia5"
        Me.UcReportTraccia5.Size = New System.Drawing.Size(399, 117)
        Me.UcReportTraccia5.TabIndex = 4
        '
        'UcReportTraccia6
        '
        Me.UcReportTraccia6.AutoSize = True
        Me.UcReportTraccia6.Location = New System.Drawing.Point(405, 237)
        Me.UcReportTraccia6.Name = "UcReportTraccia6"
        Me.UcReportTraccia6.Size = New System.Drawing.Size(399, 117)
        Me.UcReportTraccia6.TabIndex = 5
        '
        'UcReportTraccia7
        '
        Me.UcReportTraccia7.AutoSize = True
        Me.UcReportTraccia7.Location = New System.Drawing.Point(3, 354)
        Me.UcReportTraccia7.Name = "UcReportTraccia7"
        Me.UcReportTraccia7.Size = New System.Drawing.Size(399, 117)
        Me.UcReportTraccia7.TabIndex = 6
        '
        'UcReportTraccia8
        '
        Me.UcReportTraccia8.AutoSize = True
        Me.UcReportTraccia8.Location = New System.Drawing.Point(405, 354)
        Me.UcReportTraccia8.Name = "UcReportTraccia8"
        Me.UcReportTraccia8.Size = New System.Drawing.Size(399, 117)
        Me.UcReportTraccia8.TabIndex = 7
        '
        'lblDa
        '
        Me.lblDa.AutoSize = True
        Me.lblDa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDa.Location = New System.Drawing.Point(3, 491)
        Me.lblDa.Name = "lblDa"
        Me.lblDa.TabIndex = 8
        resources.ApplyResources(Me.lblDa, "lblDa")
        '
        'dtpDa
        '
        Me.dtpDa.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpDa.Location = New System.Drawing.Point(50, 488)
        Me.dtpDa.Name = "dtpDa"
        Me.dtpDa.Size = New System.Drawing.Size(95, 20)
        Me.dtpDa.TabIndex = 9
        '
        'lblA
        '
        Me.lblA.AutoSize = True
        Me.lblA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblA.Location = New System.Drawing.Point(150, 491)
        Me.lblA.Name = "lblA"
        Me.lblA.TabIndex = 10
        resources.ApplyResources(Me.lblA, "lblA")
        '
        'dtpA
        '
        Me.dtpA.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpA.Location = New System.Drawing.Point(197, 488)
        Me.dtpA.Name = "dtpA"
        Me.dtpA.Size = New System.Drawing.Size(95, 20)
        Me.dtpA.TabIndex = 11
        '
        'btnReport
        '
        Me.btnReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReport.Location = New System.Drawing.Point(321, 478)
        Me.btnReport.Name = "btnReport"
        Me.btnReport.Size = New System.Drawing.Size(92, 40)
        Me.btnReport.TabIndex = 12
        resources.ApplyResources(Me.btnReport, "btnReport")
        Me.btnReport.UseVisualStyleBackColor = True
        '
        'btnReportCompleto
        '
        Me.btnReportCompleto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReportCompleto.Location = New System.Drawing.Point(417, 478)
        Me.btnReportCompleto.Name = "btnReportCompleto"
        Me.btnReportCompleto.Size = New System.Drawing.Size(92, 40)
        Me.btnReportCompleto.TabIndex = 13
        resources.ApplyResources(Me.btnReportCompleto, "btnReportCompleto")
        Me.btnReportCompleto.UseVisualStyleBackColor = True
        '
        'btnSalva
        '
        Me.btnSalva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalva.Location = New System.Drawing.Point(513, 478)
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(92, 40)
        Me.btnSalva.TabIndex = 14
        resources.ApplyResources(Me.btnSalva, "btnSalva")
        Me.btnSalva.UseVisualStyleBackColor = True
        '
        'btnCarica
        '
        Me.btnCarica.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCarica.Location = New System.Drawing.Point(609, 478)
        Me.btnCarica.Name = "btnCarica"
        Me.btnCarica.Size = New System.Drawing.Size(92, 40)
        Me.btnCarica.TabIndex = 15
        resources.ApplyResources(Me.btnCarica, "btnCarica")
        Me.btnCarica.UseVisualStyleBackColor = True
        '
        'btnEsci
        '
        Me.btnEsci.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEsci.Location = New System.Drawing.Point(705, 478)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(92, 40)
        Me.btnEsci.TabIndex = 16
        resources.ApplyResources(Me.btnEsci, "btnEsci")
        Me.btnEsci.UseVisualStyleBackColor = True
        '
        'ucReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlBack)
        Me.Name = "ucReport"
        Me.Size = New System.Drawing.Size(811, 528)
        Me.pnlBack.ResumeLayout(False)
        Me.pnlBack.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlBack As System.Windows.Forms.Panel
    Friend WithEvents UcReportTraccia1 As MICRO_RTU_GP_CONFIGURATOR.ucReportTraccia
    Friend WithEvents UcReportTraccia2 As MICRO_RTU_GP_CONFIGURATOR.ucReportTraccia
    Friend WithEvents UcReportTraccia3 As MICRO_RTU_GP_CONFIGURATOR.ucReportTraccia
    Friend WithEvents UcReportTraccia4 As MICRO_RTU_GP_CONFIGURATOR.ucReportTraccia
    Friend WithEvents UcReportTraccia5 As MICRO_RTU_GP_CONFIGURATOR.ucReportTraccia
    Friend WithEvents UcReportTraccia6 As MICRO_RTU_GP_CONFIGURATOR.ucReportTraccia
    Friend WithEvents UcReportTraccia7 As MICRO_RTU_GP_CONFIGURATOR.ucReportTraccia
    Friend WithEvents UcReportTraccia8 As MICRO_RTU_GP_CONFIGURATOR.ucReportTraccia
    Friend WithEvents lblDa As System.Windows.Forms.Label
    Friend WithEvents dtpDa As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblA As System.Windows.Forms.Label
    Friend WithEvents dtpA As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnReport As System.Windows.Forms.Button
    Friend WithEvents btnReportCompleto As System.Windows.Forms.Button
    Friend WithEvents btnSalva As System.Windows.Forms.Button
    Friend WithEvents btnCarica As System.Windows.Forms.Button
    Friend WithEvents btnEsci As System.Windows.Forms.Button

End Class
