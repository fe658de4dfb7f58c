' A user control that lists a project's unhandled SMS messages in a list view, keeps its panel
' centred, and lets the user edit a selected message's text and resubmit it. setProgetto must run
' before init or the edit button, because both build a clsDatastoreSMS from the stored project.
' After a successful edit the list is reloaded through init.
Imports Controlli

Public Class ucSMSnonGestiti

#Region " EVENTI "

    Public Event Esci()
    Public Event Modifica()

#End Region

#Region " COSTRUTTORE "

    Sub New()
        ' Starts as an empty array so sms is never Nothing before the first load.
        Me.sms = New clsSMS() {}

        ' Chiamata richiesta da Progettazione componenti.
        InitializeComponent()

    End Sub

#End Region

#Region " INIZIALIZZA CONTROLLO "

    'centra il pannello
    Private Sub disegna()

        Dim X As Integer
            Dim Y As Integer

            If Not pnlBack.Parent Is Nothing Then

                ' Centres the panel: for a parent 800 wide and a panel 600 wide, X = 100. A
                ' negative result, when the parent is smaller, is clamped to 0 to keep the
                ' top-left corner visible.
                X = (pnlBack.Parent.Size.Width - pnlBack.Size.Width) / 2
                If X < 0 Then X = 0

                Y = (pnlBack.Parent.Size.Height - pnlBack.Size.Height) / 2
                If Y < 0 Then Y = 0

                pnlBack.Location = New Point(X, Y)

            End If

        End Sub
        'disegna il controllo
        Private Sub ucSMSnonGestiti_Layout(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
            ' Layout and Resize both recompute the position, so the panel follows any size change.
            disegna()
        End Sub
    'ridimensiona il controllo
        Private Sub ucSMSnonGestiti_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
            disegna()
        End Sub

#End Region

#Region " METODI PUBBLICI "

    'selezione del progetto
    Public Sub setProgetto(ByRef p As clsProgetto)
        Me.prj = p
    End Sub

    'inizializza la lista dei messaggi
        Public Sub init()
            Dim ds As clsDatastoreSMS = New clsDatastoreSMS(Me.prj)

            ' The list is cleared and the button disabled first, so a failed load leaves an empty
            ' list with nothing to edit.
            Me.lvSMS.Items.Clear()
            Me.lvSMS.SelectedIndices.Clear()
            Me.btnChangeSMS.Enabled = False

            If ds.selectSMSnonGestito(Me.sms) Then
                Dim i As Integer

                For i = 0 To Me.sms.Length - 1

                    Dim lvi As ListViewItem = New ListViewItem
                    Dim lvsiDate As ListViewItem.ListViewSubItem
                    Dim lvsiSMS As ListViewItem.ListViewSubItem
                    Dim lvsiStaz As ListViewItem.ListViewSubItem

                    ' Columns are the timestamp, then the message, the sender and the result of
                    ' looking up the sender's number in the project.
                    lvi.Text = Me.sms(i).timeStamp
                    lvi.UseItemStyleForSubItems = False

                    lvsiDate = New ListViewItem.ListViewSubItem(lvi, Me.sms(i).message)
                    lvsiSMS = New ListViewItem.ListViewSubItem(lvi, Me.sms(i).sender)
                    lvsiStaz = New ListViewItem.ListViewSubItem(lvi, Me.prj.ricercaNumTel(Me.sms(i).sender))

                    lvi.SubItems.Add(lvsiDate)
                    lvi.SubItems.Add(lvsiSMS)
                    lvi.SubItems.Add(lvsiStaz)
                    Me.lvSMS.Items.Add(lvi)

                Next

            End If
        End Sub

#End Region

#Region " LISTVIEW "

    '   elemento selezionato nella lista
    Private Sub lvSMS_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvSMS.SelectedIndexChanged
        If Me.lvSMS.SelectedIndices.Count > 0 Then
            Me.btnChangeSMS.Enabled = True
        Else
            Me.btnChangeSMS.Enabled = False
        End If
    End Sub

    '  apertura finestra per la modifica degli SMS non gestiti
        Private Sub btnChangeSMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeSMS.Click
            ' List indices match sms indices because init adds items in array order. The button is
            ' enabled only while something is selected.
            Me.selectedSMS = Me.lvSMS.SelectedIndices(0)
            Dim frm As frmSMSedit = New frmSMSedit(Me.sms(Me.selectedSMS).message)

            ' Reprocessing and reloading happen only on OK; the form is disposed either way.
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim ds As clsDatastoreSMS = New clsDatastoreSMS(Me.prj)
                ds.rielaboraSMS(Me.sms(Me.selectedSMS), frm.getSMS)
                Me.init()
            End If
            frm.Dispose()

        End Sub

#End Region

#Region " BOTTONI PANNELLO "

    'pulsante Esci dal controllo
        Private Sub btnEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEsci.Click
            ' Leaves closing or hiding the control to the handler of Esci.
            RaiseEvent Esci()
        End Sub

#End Region

#Region " VARIABILI PRIVATE "

    Private sms() As clsSMS
    Private selectedSMS As Integer
        Private prj As clsProgetto

#End Region


End Class
