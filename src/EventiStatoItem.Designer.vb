<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EventiStatoItem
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EventiStatoItem))
        Me.chkTot4Ev = New System.Windows.Forms.CheckBox
        Me.chkTot3Ev = New System.Windows.Forms.CheckBox
        Me.chkTot2Ev = New System.Windows.Forms.CheckBox
        Me.cmbOut1Ev = New System.Windows.Forms.ComboBox
        Me.chkTot1Ev = New System.Windows.Forms.CheckBox
        Me.cmbOut2Ev = New System.Windows.Forms.ComboBox
        Me.cmbStEv = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'chkTot4Ev
        '
        Me.chkTot4Ev.AccessibleDescription = Nothing
        Me.chkTot4Ev.AccessibleName = Nothing
        resources.ApplyResources(Me.chkTot4Ev, "chkTot4Ev")
        Me.chkTot4Ev.BackgroundImage = Nothing
        Me.chkTot4Ev.Font = Nothing
        Me.chkTot4Ev.Name = "chkTot4Ev"
        Me.chkTot4Ev.UseVisualStyleBackColor = True
        '
        'chkTot3Ev
        '
        Me.chkTot3Ev.AccessibleDescription = Nothing
        Me.chkTot3Ev.AccessibleName = Nothing
        resources.ApplyResources(Me.chkTot3Ev, "chkTot3Ev")
        Me.chkTot3Ev.BackgroundImage = Nothing
        Me.chkTot3Ev.Font = Nothing
        Me.chkTot3Ev.Name = "chkTot3Ev"
        Me.chkTot3Ev.UseVisualStyleBackColor = True
        '
        'chkTot2Ev
        '
        Me.chkTot2Ev.AccessibleDescription = Nothing
        Me.chkTot2Ev.AccessibleName = Nothing
        resources.ApplyResources(Me.chkTot2Ev, "chkTot2Ev")
        Me.chkTot2Ev.BackgroundImage = Nothing
        Me.chkTot2Ev.Font = Nothing
        Me.chkTot2Ev.Name = "chkTot2Ev"
        Me.chkTot2Ev.UseVisualStyleBackColor = True
        '
        'cmbOut1Ev
        '
        Me.cmbOut1Ev.AccessibleDescription = Nothing
        Me.cmbOut1Ev.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbOut1Ev, "cmbOut1Ev")
        Me.cmbOut1Ev.BackgroundImage = Nothing
        Me.cmbOut1Ev.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOut1Ev.Font = Nothing
        Me.cmbOut1Ev.FormattingEnabled = True
        Me.cmbOut1Ev.Items.AddRange(New Object() {resources.GetString("cmbOut1Ev.Items"), resources.GetString("cmbOut1Ev.Items1"), resources.GetString("cmbOut1Ev.Items2"), resources.GetString("cmbOut1Ev.Items3"), resources.GetString("cmbOut1Ev.Items4"), resources.GetString("cmbOut1Ev.Items5"), resources.GetString("cmbOut1Ev.Items6")})
        Me.cmbOut1Ev.Name = "cmbOut1Ev"
        '
        'chkTot1Ev
        '
        Me.chkTot1Ev.AccessibleDescription = Nothing
        Me.chkTot1Ev.AccessibleName = Nothing
        resources.ApplyResources(Me.chkTot1Ev, "chkTot1Ev")
        Me.chkTot1Ev.BackgroundImage = Nothing
        Me.chkTot1Ev.Font = Nothing
        Me.chkTot1Ev.Name = "chkTot1Ev"
        Me.chkTot1Ev.UseVisualStyleBackColor = True
        '
        'cmbOut2Ev
        '
        Me.cmbOut2Ev.AccessibleDescription = Nothing
        Me.cmbOut2Ev.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbOut2Ev, "cmbOut2Ev")
        Me.cmbOut2Ev.BackgroundImage = Nothing
        Me.cmbOut2Ev.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOut2Ev.Font = Nothing
        Me.cmbOut2Ev.FormattingEnabled = True
        Me.cmbOut2Ev.Items.AddRange(New Object() {resources.GetString("cmbOut2Ev.Items"), resources.GetString("cmbOut2Ev.Items1"), resources.GetString("cmbOut2Ev.Items2"), resources.GetString("cmbOut2Ev.Items3"), resources.GetString("cmbOut2Ev.Items4"), resources.GetString("cmbOut2Ev.Items5"), resources.GetString("cmbOut2Ev.Items6")})
        Me.cmbOut2Ev.Name = "cmbOut2Ev"
        '
        'cmbStEv
        '
        Me.cmbStEv.AccessibleDescription = Nothing
        Me.cmbStEv.AccessibleName = Nothing
        resources.ApplyResources(Me.cmbStEv, "cmbStEv")
        Me.cmbStEv.BackgroundImage = Nothing
        Me.cmbStEv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStEv.Font = Nothing
        Me.cmbStEv.FormattingEnabled = True
        Me.cmbStEv.Items.AddRange(New Object() {resources.GetString("cmbStEv.Items"), resources.GetString("cmbStEv.Items1"), resources.GetString("cmbStEv.Items2"), resources.GetString("cmbStEv.Items3"), resources.GetString("cmbStEv.Items4"), resources.GetString("cmbStEv.Items5"), resources.GetString("cmbStEv.Items6"), resources.GetString("cmbStEv.Items7"), resources.GetString("cmbStEv.Items8")})
        Me.cmbStEv.Name = "cmbStEv"
        '
        'EventiStatoItem
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.chkTot4Ev)
        Me.Controls.Add(Me.chkTot3Ev)
        Me.Controls.Add(Me.chkTot2Ev)
        Me.Controls.Add(Me.cmbOut1Ev)
        Me.Controls.Add(Me.chkTot1Ev)
        Me.Controls.Add(Me.cmbOut2Ev)
        Me.Controls.Add(Me.cmbStEv)
        Me.Font = Nothing
        Me.Name = "EventiStatoItem"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkTot4Ev As System.Windows.Forms.CheckBox
    Friend WithEvents chkTot3Ev As System.Windows.Forms.CheckBox
    Friend WithEvents chkTot2Ev As System.Windows.Forms.CheckBox
    Friend WithEvents cmbOut1Ev As System.Windows.Forms.ComboBox
    Friend WithEvents chkTot1Ev As System.Windows.Forms.CheckBox
    Friend WithEvents cmbOut2Ev As System.Windows.Forms.ComboBox
    Friend WithEvents cmbStEv As System.Windows.Forms.ComboBox

End Class
