<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EventiAbilitazioneItem
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.evrec = New System.Windows.Forms.CheckBox
        Me.evsms = New System.Windows.Forms.CheckBox
        Me.evS4 = New System.Windows.Forms.CheckBox
        Me.evS3 = New System.Windows.Forms.CheckBox
        Me.evS2 = New System.Windows.Forms.CheckBox
        Me.evS1 = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'evrec
        '
        Me.evrec.AutoSize = True
        Me.evrec.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.evrec.Location = New System.Drawing.Point(275, 3)
        Me.evrec.Name = "evrec"
        Me.evrec.Size = New System.Drawing.Size(15, 14)
        Me.evrec.TabIndex = 454
        Me.evrec.UseVisualStyleBackColor = True
        '
        'evsms
        '
        Me.evsms.AutoSize = True
        Me.evsms.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.evsms.Location = New System.Drawing.Point(164, 3)
        Me.evsms.Name = "evsms"
        Me.evsms.Size = New System.Drawing.Size(15, 14)
        Me.evsms.TabIndex = 453
        Me.evsms.UseVisualStyleBackColor = True
        '
        'evS4
        '
        Me.evS4.AutoSize = True
        Me.evS4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.evS4.Location = New System.Drawing.Point(66, 3)
        Me.evS4.Name = "evS4"
        Me.evS4.Size = New System.Drawing.Size(15, 14)
        Me.evS4.TabIndex = 452
        Me.evS4.UseVisualStyleBackColor = True
        '
        'evS3
        '
        Me.evS3.AutoSize = True
        Me.evS3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.evS3.Location = New System.Drawing.Point(45, 3)
        Me.evS3.Name = "evS3"
        Me.evS3.Size = New System.Drawing.Size(15, 14)
        Me.evS3.TabIndex = 451
        Me.evS3.UseVisualStyleBackColor = True
        '
        'evS2
        '
        Me.evS2.AutoSize = True
        Me.evS2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.evS2.Location = New System.Drawing.Point(24, 3)
        Me.evS2.Name = "evS2"
        Me.evS2.Size = New System.Drawing.Size(15, 14)
        Me.evS2.TabIndex = 450
        Me.evS2.UseVisualStyleBackColor = True
        '
        'evS1
        '
        Me.evS1.AutoSize = True
        Me.evS1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.evS1.Location = New System.Drawing.Point(3, 3)
        Me.evS1.Name = "evS1"
        Me.evS1.Size = New System.Drawing.Size(15, 14)
        Me.evS1.TabIndex = 449
        Me.evS1.UseVisualStyleBackColor = True
        '
        'EventiAbilitazioneItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.evrec)
        Me.Controls.Add(Me.evsms)
        Me.Controls.Add(Me.evS4)
        Me.Controls.Add(Me.evS3)
        Me.Controls.Add(Me.evS2)
        Me.Controls.Add(Me.evS1)
        Me.Name = "EventiAbilitazioneItem"
        Me.Size = New System.Drawing.Size(297, 19)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents evrec As System.Windows.Forms.CheckBox
    Friend WithEvents evsms As System.Windows.Forms.CheckBox
    Friend WithEvents evS4 As System.Windows.Forms.CheckBox
    Friend WithEvents evS3 As System.Windows.Forms.CheckBox
    Friend WithEvents evS2 As System.Windows.Forms.CheckBox
    Friend WithEvents evS1 As System.Windows.Forms.CheckBox

End Class
