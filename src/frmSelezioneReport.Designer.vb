<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelezioneReport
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
        Me.btnGrafico = New System.Windows.Forms.Button()
        Me.btnT1 = New System.Windows.Forms.Button()
        Me.btnT2 = New System.Windows.Forms.Button()
        Me.btnT3 = New System.Windows.Forms.Button()
        Me.btnT4 = New System.Windows.Forms.Button()
        Me.btnT8 = New System.Windows.Forms.Button()
        Me.btnT7 = New System.Windows.Forms.Button()
        Me.btnT6 = New System.Windows.Forms.Button()
        Me.btnT5 = New System.Windows.Forms.Button()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnGrafico
        '
        Me.btnGrafico.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrafico.Location = New System.Drawing.Point(12, 12)
        Me.btnGrafico.Name = "btnGrafico"
        Me.btnGrafico.Size = New System.Drawing.Size(146, 64)
        Me.btnGrafico.TabIndex = 10
        Me.btnGrafico.Text = "GRAFICO"
        Me.btnGrafico.UseVisualStyleBackColor = True
        '
        'btnT1
        '
        Me.btnT1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnT1.Location = New System.Drawing.Point(175, 12)
        Me.btnT1.Name = "btnT1"
        Me.btnT1.Size = New System.Drawing.Size(146, 64)
        Me.btnT1.TabIndex = 11
        Me.btnT1.Text = "DATI TABELLARI TRACCIA1"
        Me.btnT1.UseVisualStyleBackColor = True
        Me.btnT1.Visible = False
        '
        'btnT2
        '
        Me.btnT2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnT2.Location = New System.Drawing.Point(327, 12)
        Me.btnT2.Name = "btnT2"
        Me.btnT2.Size = New System.Drawing.Size(146, 64)
        Me.btnT2.TabIndex = 12
        Me.btnT2.Text = "DATI TABELLARI TRACCIA1"
        Me.btnT2.UseVisualStyleBackColor = True
        Me.btnT2.Visible = False
        '
        'btnT3
        '
        Me.btnT3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnT3.Location = New System.Drawing.Point(479, 12)
        Me.btnT3.Name = "btnT3"
        Me.btnT3.Size = New System.Drawing.Size(146, 64)
        Me.btnT3.TabIndex = 13
        Me.btnT3.Text = "DATI TABELLARI TRACCIA1"
        Me.btnT3.UseVisualStyleBackColor = True
        Me.btnT3.Visible = False
        '
        'btnT4
        '
        Me.btnT4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnT4.Location = New System.Drawing.Point(631, 12)
        Me.btnT4.Name = "btnT4"
        Me.btnT4.Size = New System.Drawing.Size(146, 64)
        Me.btnT4.TabIndex = 14
        Me.btnT4.Text = "DATI TABELLARI TRACCIA1"
        Me.btnT4.UseVisualStyleBackColor = True
        Me.btnT4.Visible = False
        '
        'btnT8
        '
        Me.btnT8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnT8.Location = New System.Drawing.Point(631, 82)
        Me.btnT8.Name = "btnT8"
        Me.btnT8.Size = New System.Drawing.Size(146, 64)
        Me.btnT8.TabIndex = 18
        Me.btnT8.Text = "DATI TABELLARI TRACCIA1"
        Me.btnT8.UseVisualStyleBackColor = True
        Me.btnT8.Visible = False
        '
        'btnT7
        '
        Me.btnT7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnT7.Location = New System.Drawing.Point(479, 82)
        Me.btnT7.Name = "btnT7"
        Me.btnT7.Size = New System.Drawing.Size(146, 64)
        Me.btnT7.TabIndex = 17
        Me.btnT7.Text = "DATI TABELLARI TRACCIA1"
        Me.btnT7.UseVisualStyleBackColor = True
        Me.btnT7.Visible = False
        '
        'btnT6
        '
        Me.btnT6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnT6.Location = New System.Drawing.Point(327, 82)
        Me.btnT6.Name = "btnT6"
        Me.btnT6.Size = New System.Drawing.Size(146, 64)
        Me.btnT6.TabIndex = 16
        Me.btnT6.Text = "DATI TABELLARI TRACCIA1"
        Me.btnT6.UseVisualStyleBackColor = True
        Me.btnT6.Visible = False
        '
        'btnT5
        '
        Me.btnT5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnT5.Location = New System.Drawing.Point(175, 82)
        Me.btnT5.Name = "btnT5"
        Me.btnT5.Size = New System.Drawing.Size(146, 64)
        Me.btnT5.TabIndex = 15
        Me.btnT5.Text = "DATI TABELLARI TRACCIA1"
        Me.btnT5.UseVisualStyleBackColor = True
        Me.btnT5.Visible = False
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnulla.Location = New System.Drawing.Point(346, 203)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(92, 40)
        Me.btnAnnulla.TabIndex = 19
        Me.btnAnnulla.Text = "ANNULLA"
        Me.btnAnnulla.UseVisualStyleBackColor = True
        '
        'frmSelezioneReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(815, 255)
        Me.Controls.Add(Me.btnAnnulla)
        Me.Controls.Add(Me.btnT8)
        Me.Controls.Add(Me.btnT7)
        Me.Controls.Add(Me.btnT6)
        Me.Controls.Add(Me.btnT5)
        Me.Controls.Add(Me.btnT4)
        Me.Controls.Add(Me.btnT3)
        Me.Controls.Add(Me.btnT2)
        Me.Controls.Add(Me.btnT1)
        Me.Controls.Add(Me.btnGrafico)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmSelezioneReport"
        Me.Text = "Selezionare il Report"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnGrafico As System.Windows.Forms.Button
    Friend WithEvents btnT1 As System.Windows.Forms.Button
    Friend WithEvents btnT2 As System.Windows.Forms.Button
    Friend WithEvents btnT3 As System.Windows.Forms.Button
    Friend WithEvents btnT4 As System.Windows.Forms.Button
    Friend WithEvents btnT8 As System.Windows.Forms.Button
    Friend WithEvents btnT7 As System.Windows.Forms.Button
    Friend WithEvents btnT6 As System.Windows.Forms.Button
    Friend WithEvents btnT5 As System.Windows.Forms.Button
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
End Class
