<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSMSnonGestiti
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
        Me.UcSMSnonGestiti1 = New MICRO_RTU_GP_CONFIGURATOR.ucSMSnonGestiti()
        Me.SuspendLayout()
        '
        'UcSMSnonGestiti1
        '
        Me.UcSMSnonGestiti1.Location = New System.Drawing.Point(0, 0)
        Me.UcSMSnonGestiti1.Name = "UcSMSnonGestiti1"
        Me.UcSMSnonGestiti1.Size = New System.Drawing.Size(879, 483)
        Me.UcSMSnonGestiti1.TabIndex = 0
        '
        'frmSMSnonGestiti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(878, 477)
        Me.Controls.Add(Me.UcSMSnonGestiti1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSMSnonGestiti"
        Me.Text = "SMS NON GESTITI"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UcSMSnonGestiti1 As MICRO_RTU_GP_CONFIGURATOR.ucSMSnonGestiti
End Class
