''' <summary>
''' Coloured indicator that turns red for True and green for False, with a label for text.
''' </summary>
Public Class ucIndicatoreDigitale
    Dim testo As String
#Region "proprieta"
    Public Property textOnOff() As String
        Get
            Return testo
        End Get
        Set(ByVal value As String)
            testo = value
            Me.Label1.Text = testo
        End Set
    End Property
#End Region


    Public Sub setOnOff(ByVal b As Boolean)
        If b Then
            Me.BackColor = Color.Red
        Else
            Me.BackColor = Color.Green
        End If
    End Sub

#Region "Gestione Veloce"
    ''' <summary>
    ''' Unlike setOnOff, this also overwrites the label with "1" or "0". It does not update testo,
    ''' so textOnOff still returns the previous text.
    ''' </summary>
    Public Sub setDigitalOnOff(ByVal b As Boolean)
        If b Then
            Me.BackColor = Color.Red
            Me.Label1.Text = "1"
        Else
            Me.BackColor = Color.Green
            Me.Label1.Text = "0"
        End If
    End Sub
#End Region


End Class
