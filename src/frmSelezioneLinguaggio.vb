''' <summary>
''' Lets the user pick a language: the constructor preselects item 0 for "it" and item 1 for
''' anything else. OK stores the chosen index and its code from defcult, then returns DialogResult
''' OK. Exit returns Cancel. Afterwards the caller reads cult, cultIndex and getAvvertimento.
''' </summary>
Public Class frmSelezioneLinguaggio
    Public cult As String
    Public cultIndex As Integer
    ''' <summary>
    ''' defcult and defAvv are parallel to the combo items, so index 0 maps to "it" and its notice,
    ''' and index 1 to "en".
    ''' </summary>
    Public defcult As String() = New String() {"it", "en"}
    Public defAvv As String() = New String() {"Riavviare l'applicazione per rendere effettivo il cambio di lingua", "Restart the application to change the language"}

    ''' <summary>
    ''' cultIndex stays 0 until OK sets it, so before that this returns the first notice.
    ''' </summary>
    Public Function getAvvertimento() As String
        Return defAvv(cultIndex)
    End Function
    Private Sub frmSelezioneLinguaggio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' With nothing selected, the dialog stays open and the fields are unchanged.
        If cmbL.SelectedIndex < 0 Then Return
        Me.Hide()

        cultIndex = cmbL.SelectedIndex

        ' For example, selecting item 1 gives cult "en".
        cult = defcult(cultIndex)
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Sub New(ByVal oldcult As String)

        ' La chiamata è richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent().
        If oldcult = "it" Then
            Me.cmbL.SelectedIndex = 0
        Else
            ' Any value other than "it", including Nothing, selects item 1.
            Me.cmbL.SelectedIndex = 1
        End If

    End Sub
End Class
