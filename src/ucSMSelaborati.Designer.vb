<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucSMSelaborati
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
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New System.Windows.Forms.ListViewItem.ListViewSubItem() {New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "Nome", System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))), New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "OK", System.Drawing.SystemColors.WindowText, System.Drawing.Color.Lime, New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))), New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "12:10", System.Drawing.SystemColors.WindowText, System.Drawing.Color.White, New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))), New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "Segnalazione", System.Drawing.SystemColors.WindowText, System.Drawing.Color.Red, New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))}, -1)
        Me.pnlBack = New System.Windows.Forms.Panel
        Me.btnReport = New System.Windows.Forms.Button
        Me.lvSMS = New System.Windows.Forms.ListView
        Me.dateSMS = New System.Windows.Forms.ColumnHeader
        Me.messaggio = New System.Windows.Forms.ColumnHeader
        Me.numTel = New System.Windows.Forms.ColumnHeader
        Me.staz = New System.Windows.Forms.ColumnHeader
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnEsci = New System.Windows.Forms.Button
        Me.pnlBack.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlBack
        '
        Me.pnlBack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBack.Controls.Add(Me.btnReport)
        Me.pnlBack.Controls.Add(Me.lvSMS)
        Me.pnlBack.Controls.Add(Me.Label1)
        Me.pnlBack.Controls.Add(Me.btnEsci)
        Me.pnlBack.Location = New System.Drawing.Point(3, 3)
        Me.pnlBack.Name = "pnlBack"
        Me.pnlBack.Size = New System.Drawing.Size(852, 462)
        Me.pnlBack.TabIndex = 1
        '
        'btnReport
        '
        Me.btnReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReport.Location = New System.Drawing.Point(371, 421)
        Me.btnReport.Name = "btnReport"
        Me.btnReport.Size = New System.Drawing.Size(109, 36)
        Me.btnReport.TabIndex = 55
        Me.btnReport.Text = "REPORT"
        Me.btnReport.UseVisualStyleBackColor = True
        '
        'lvSMS
        '
        Me.lvSMS.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.dateSMS, Me.messaggio, Me.numTel, Me.staz})
        Me.lvSMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvSMS.FullRowSelect = True
        Me.lvSMS.GridLines = True
        Me.lvSMS.HideSelection = False
        ListViewItem1.UseItemStyleForSubItems = False
        Me.lvSMS.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1})
        Me.lvSMS.Location = New System.Drawing.Point(4, 39)
        Me.lvSMS.MultiSelect = False
        Me.lvSMS.Name = "lvSMS"
        Me.lvSMS.Size = New System.Drawing.Size(844, 363)
        Me.lvSMS.TabIndex = 54
        Me.lvSMS.UseCompatibleStateImageBehavior = False
        Me.lvSMS.View = System.Windows.Forms.View.Details
        '
        'dateSMS
        '
        Me.dateSMS.Text = "Data"
        Me.dateSMS.Width = 121
        '
        'messaggio
        '
        Me.messaggio.Text = "SMS"
        Me.messaggio.Width = 381
        '
        'numTel
        '
        Me.numTel.Text = "Numero Telefonico"
        Me.numTel.Width = 185
        '
        'staz
        '
        Me.staz.Text = "Stazione"
        Me.staz.Width = 152
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(372, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "SMS ELABORATI"
        '
        'btnEsci
        '
        Me.btnEsci.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEsci.Location = New System.Drawing.Point(736, 421)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(109, 36)
        Me.btnEsci.TabIndex = 5
        Me.btnEsci.Text = "ESCI"
        Me.btnEsci.UseVisualStyleBackColor = True
        '
        'ucSMSelaborati
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlBack)
        Me.Name = "ucSMSelaborati"
        Me.Size = New System.Drawing.Size(879, 483)
        Me.pnlBack.ResumeLayout(False)
        Me.pnlBack.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlBack As System.Windows.Forms.Panel
    Friend WithEvents lvSMS As System.Windows.Forms.ListView
    Friend WithEvents numTel As System.Windows.Forms.ColumnHeader
    Friend WithEvents messaggio As System.Windows.Forms.ColumnHeader
    Friend WithEvents staz As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnEsci As System.Windows.Forms.Button
    Friend WithEvents dateSMS As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnReport As System.Windows.Forms.Button

End Class
