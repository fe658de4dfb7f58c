''' <summary>
''' Modal message: OK alone for a message or an error, OK and Annulla when it asks. ShowDialog
''' returns OK or Cancel.
''' </summary>
Public Class frmVisualizzaMessaggio
    Public Const ModoMessaggio As Integer = 0
    Public Const ModoRichiesta As Integer = 1
    Public Const ModoErrore As Integer = 2

    Sub New(ByVal modo As Integer, ByVal msg As String, ByVal pos As Point, ByVal size As Size)
        InitializeComponent()
        Me.Text = My.Resources.Resources.Messaggio
        Me.lblMsg.Text = msg
        If modo = ModoErrore Then Me.lblMsg.ForeColor = Color.Red
        If modo <> ModoRichiesta Then
            ' A single button, centred.
            Me.btnExit.Visible = False
            Me.btnOK.Left = (Me.ClientSize.Width - Me.btnOK.Width) \ 2
        End If
        ' Centred over the caller's window.
        Me.Location = New Point(pos.X + (size.Width - Me.Width) \ 2, pos.Y + (size.Height - Me.Height) \ 2)
    End Sub
End Class
