<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVisualizzaLog
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVisualizzaLog))
        Me.Button1 = New System.Windows.Forms.Button
        Me.numDimLog = New System.Windows.Forms.NumericUpDown
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.UcDsLogger1 = New MICRO_RTU_GP_CONFIGURATOR.ucDsLogger()
        Me.txtLogFile = New System.Windows.Forms.TextBox()
        Me.btnSetLogFile = New System.Windows.Forms.Button()
        CType(Me.numDimLog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.AccessibleDescription = Nothing
        Me.Button1.AccessibleName = Nothing
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.BackgroundImage = Nothing
        Me.Button1.Font = Nothing
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'numDimLog
        '
        Me.numDimLog.AccessibleDescription = Nothing
        Me.numDimLog.AccessibleName = Nothing
        resources.ApplyResources(Me.numDimLog, "numDimLog")
        Me.numDimLog.Font = Nothing
        Me.numDimLog.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.numDimLog.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numDimLog.Name = "numDimLog"
        Me.numDimLog.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Timer1
        '
        Me.Timer1.Interval = 300
        '
        'UcDsLogger1
        '
        Me.UcDsLogger1.AccessibleDescription = Nothing
        Me.UcDsLogger1.AccessibleName = Nothing
        resources.ApplyResources(Me.UcDsLogger1, "UcDsLogger1")
        Me.UcDsLogger1.BackColor = System.Drawing.Color.DodgerBlue
        Me.UcDsLogger1.BackgroundImage = Nothing
        Me.UcDsLogger1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UcDsLogger1.Font = Nothing
        Me.UcDsLogger1.Name = "UcDsLogger1"
        '
        'txtLogFile
        '
        Me.txtLogFile.AccessibleDescription = Nothing
        Me.txtLogFile.AccessibleName = Nothing
        resources.ApplyResources(Me.txtLogFile, "txtLogFile")
        Me.txtLogFile.BackgroundImage = Nothing
        Me.txtLogFile.Font = Nothing
        Me.txtLogFile.Name = "txtLogFile"
        Me.txtLogFile.ReadOnly = True
        '
        'btnSetLogFile
        '
        Me.btnSetLogFile.AccessibleDescription = Nothing
        Me.btnSetLogFile.AccessibleName = Nothing
        resources.ApplyResources(Me.btnSetLogFile, "btnSetLogFile")
        Me.btnSetLogFile.BackgroundImage = Nothing
        Me.btnSetLogFile.Font = Nothing
        Me.btnSetLogFile.Name = "btnSetLogFile"
        Me.btnSetLogFile.UseVisualStyleBackColor = True
        '
        'frmVisualizzaLog
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Blue
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.btnSetLogFile)
        Me.Controls.Add(Me.txtLogFile)
        Me.Controls.Add(Me.numDimLog)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.UcDsLogger1)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmVisualizzaLog"
        Me.ShowIcon = False
        CType(Me.numDimLog, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents numDimLog As System.Windows.Forms.NumericUpDown
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents UcDsLogger1 As MICRO_RTU_GP_CONFIGURATOR.ucDsLogger
    Friend WithEvents txtLogFile As System.Windows.Forms.TextBox
    Friend WithEvents btnSetLogFile As System.Windows.Forms.Button
End Class
