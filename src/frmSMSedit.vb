Public Class frmSMSedit
    Public Sub New(ByVal sms As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent().
        txtSMS.Text = sms

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Hide()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Read after ShowDialog returns. The buttons only hide the form, so the edited text is still
    ''' here.
    ''' </summary>
    Public Function getSMS() As String
        Return Me.txtSMS.Text
    End Function

End Class
