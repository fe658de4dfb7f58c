<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucDSprincipale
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnCfgRTU = New System.Windows.Forms.Button
        Me.btnReport = New System.Windows.Forms.Button
        Me.btnDatastore = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnCfgRTU)
        Me.Panel1.Controls.Add(Me.btnReport)
        Me.Panel1.Controls.Add(Me.btnDatastore)
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(367, 234)
        Me.Panel1.TabIndex = 7
        '
        'btnCfgRTU
        '
        Me.btnCfgRTU.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnCfgRTU.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCfgRTU.Location = New System.Drawing.Point(16, 19)
        Me.btnCfgRTU.Name = "btnCfgRTU"
        Me.btnCfgRTU.Size = New System.Drawing.Size(329, 48)
        Me.btnCfgRTU.TabIndex = 3
        Me.btnCfgRTU.Text = "CONFIGURAZIONE PROGETTO"
        Me.btnCfgRTU.UseVisualStyleBackColor = True
        '
        'btnReport
        '
        Me.btnReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnReport.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnReport.Location = New System.Drawing.Point(16, 159)
        Me.btnReport.Name = "btnReport"
        Me.btnReport.Size = New System.Drawing.Size(329, 48)
        Me.btnReport.TabIndex = 5
        Me.btnReport.Text = "REPORT"
        Me.btnReport.UseVisualStyleBackColor = True
        '
        'btnDatastore
        '
        Me.btnDatastore.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnDatastore.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDatastore.Location = New System.Drawing.Point(16, 89)
        Me.btnDatastore.Name = "btnDatastore"
        Me.btnDatastore.Size = New System.Drawing.Size(329, 48)
        Me.btnDatastore.TabIndex = 4
        Me.btnDatastore.Text = "DATASTORE"
        Me.btnDatastore.UseVisualStyleBackColor = True
        '
        'ucDSprincipale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(30, 30)
        Me.AutoSize = True
        Me.Controls.Add(Me.Panel1)
        Me.Name = "ucDSprincipale"
        Me.Size = New System.Drawing.Size(376, 243)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnCfgRTU As System.Windows.Forms.Button
    Friend WithEvents btnReport As System.Windows.Forms.Button
    Friend WithEvents btnDatastore As System.Windows.Forms.Button

End Class
