<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDownloadManuale
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chkLetturaSMS = New System.Windows.Forms.CheckBox
        Me.btnAvvia = New System.Windows.Forms.Button
        Me.btnEsci = New System.Windows.Forms.Button
        Me.gbSMS = New System.Windows.Forms.GroupBox
        Me.btnAvviaLocale = New System.Windows.Forms.Button
        Me.gbSMS.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkLetturaSMS
        '
        Me.chkLetturaSMS.AutoSize = True
        Me.chkLetturaSMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLetturaSMS.Location = New System.Drawing.Point(21, 31)
        Me.chkLetturaSMS.Name = "chkLetturaSMS"
        Me.chkLetturaSMS.Size = New System.Drawing.Size(263, 17)
        Me.chkLetturaSMS.TabIndex = 56
        Me.chkLetturaSMS.Text = "Verifica arrivo nuovi SMS/EMAIL/FTP file"
        Me.chkLetturaSMS.UseVisualStyleBackColor = True
        '
        'btnAvvia
        '
        Me.btnAvvia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAvvia.Location = New System.Drawing.Point(255, 151)
        Me.btnAvvia.Name = "btnAvvia"
        Me.btnAvvia.Size = New System.Drawing.Size(188, 61)
        Me.btnAvvia.TabIndex = 57
        Me.btnAvvia.Text = "DOWNLOAD COLLEGAMENTO REMOTO"
        Me.btnAvvia.UseVisualStyleBackColor = True
        '
        'btnEsci
        '
        Me.btnEsci.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEsci.Location = New System.Drawing.Point(481, 151)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(188, 61)
        Me.btnEsci.TabIndex = 58
        Me.btnEsci.Text = "ANNULLA"
        Me.btnEsci.UseVisualStyleBackColor = True
        '
        'gbSMS
        '
        Me.gbSMS.Controls.Add(Me.chkLetturaSMS)
        Me.gbSMS.Location = New System.Drawing.Point(205, 46)
        Me.gbSMS.Name = "gbSMS"
        Me.gbSMS.Size = New System.Drawing.Size(297, 68)
        Me.gbSMS.TabIndex = 60
        Me.gbSMS.TabStop = False
        Me.gbSMS.Text = "Gestione SMS/EMAIL/FTP"
        Me.gbSMS.Visible = False
        '
        'btnAvviaLocale
        '
        Me.btnAvviaLocale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAvviaLocale.Location = New System.Drawing.Point(29, 151)
        Me.btnAvviaLocale.Name = "btnAvviaLocale"
        Me.btnAvviaLocale.Size = New System.Drawing.Size(188, 61)
        Me.btnAvviaLocale.TabIndex = 61
        Me.btnAvviaLocale.Text = "DOWNLOAD COLLEGAMENTO LOCALE"
        Me.btnAvviaLocale.UseVisualStyleBackColor = True
        '
        'frmDownloadManuale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(706, 256)
        Me.Controls.Add(Me.btnAvviaLocale)
        Me.Controls.Add(Me.gbSMS)
        Me.Controls.Add(Me.btnEsci)
        Me.Controls.Add(Me.btnAvvia)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDownloadManuale"
        Me.Text = "Download Manuale"
        Me.gbSMS.ResumeLayout(False)
        Me.gbSMS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkLetturaSMS As System.Windows.Forms.CheckBox
    Friend WithEvents btnAvvia As System.Windows.Forms.Button
    Friend WithEvents btnEsci As System.Windows.Forms.Button
    Friend WithEvents gbSMS As System.Windows.Forms.GroupBox
    Friend WithEvents btnAvviaLocale As System.Windows.Forms.Button
End Class
