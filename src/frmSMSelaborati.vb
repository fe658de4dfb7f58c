Public Class frmSMSelaborati
    ' tabella di dichiarazione delle variabili
    Dim prj As clsProgetto

    ''' <summary>
    ''' Hidden, not closed, so the form can be shown again.
    ''' </summary>
    Private Sub UcSMSelaborati1_Esci() Handles UcSMSelaborati1.Esci
        Me.DialogResult = DialogResult.Cancel ' ends ShowDialog: under Mono Hide alone leaves the calling window disabled
        Me.Hide()
    End Sub

    Public Sub New(ByVal pname As String)

        prj = New clsProgetto

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent().

        If prj.load(pname) Then
            ' The project goes to the control only if it loaded; otherwise the list stays
            ' uninitialised.
            UcSMSelaborati1.setProgetto(prj)
            UcSMSelaborati1.init()
        End If

    End Sub
End Class
