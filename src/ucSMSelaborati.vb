''' <summary>
''' A user control that lists SMS messages already processed in the project's data store and can
''' show them as a report. setProgetto must be called before init, because init builds the data
''' store from that project and looks up each sender's station through it. init fills the sms array
''' that btnReport_Click later reads, so the report shows what was last loaded. Layout and Resize
''' keep the inner panel centred.
''' </summary>
Public Class ucSMSelaborati
    Public Event Esci()
    Public Event Modifica()

    ''' <summary>
    ''' Starts as an empty array, so the report loop runs zero times until init loads messages.
    ''' </summary>
    Private sms(-1) As Controlli.clsSMS
    Private selectedSMS As Integer
    Private prj As clsProgetto
    Private Sub disegna()
        If Not pnlBack.Parent Is Nothing Then
            Dim X, Y As Integer
            ' Centres the panel: a parent 800 wide and a panel 600 wide give X = 100. A panel
            ' wider than its parent gives a negative value, which is clamped to 0 so the left edge
            ' stays visible.
            X = (pnlBack.Parent.Size.Width - pnlBack.Size.Width) / 2
            If X < 0 Then
                X = 0
            End If
            Y = (pnlBack.Parent.Size.Height - pnlBack.Size.Height) / 2
            If Y < 0 Then
                Y = 0
            End If
            pnlBack.Location = New Point(X, Y)
        End If
    End Sub
    Private Sub ucSMSnonGestiti_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        disegna()
    End Sub
    Private Sub ucSMSnonGestiti_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        disegna()
    End Sub
    Public Sub setProgetto(ByRef p As clsProgetto)
        prj = p
    End Sub
    Public Sub init()
        Dim dataStore As New clsDatastoreSMS(prj)
        lvSMS.Items.Clear()
        lvSMS.SelectedIndices.Clear()
        ' The list is filled only when the data store call returns True.
        If dataStore.selectSMSelaborati(sms) Then
            Dim i As Integer
            For i = 0 To sms.Length - 1
                Dim item As New ListViewItem
                item.Text = sms(i).timeStamp
                ' Needed so the sub-items can keep their own style instead of copying the item's.
                item.UseItemStyleForSubItems = False
                Dim subMess As New ListViewItem.ListViewSubItem(item, sms(i).message)
                Dim subNum As New ListViewItem.ListViewSubItem(item, sms(i).sender)
                Dim subStaz As New ListViewItem.ListViewSubItem(item, prj.ricercaNumTel(sms(i).sender))
                item.SubItems.Add(subMess)
                item.SubItems.Add(subNum)
                item.SubItems.Add(subStaz)
                lvSMS.Items.Add(item)
            Next
        End If
    End Sub

    Private Sub lvSMS_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvSMS.SelectedIndexChanged
    End Sub

    Private Sub btnEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEsci.Click
        RaiseEvent Esci()
    End Sub

    Private Sub btnChangeSMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub btnReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReport.Click
        Dim dsSMS As New dsSMS
        Dim dsTit As New dsTitolo
        ' Rows.Add with an object array fills columns by position, so this order must match the
        ' report table's columns. The order differs from the list view, which shows message before
        ' sender.
        Dim row(2) As Object
        Dim i As Integer
        For i = 0 To sms.Length - 1
            row(0) = sms(i).timeStamp
            row(1) = sms(i).sender
            row(2) = sms(i).message
            dsSMS.DataTable1.Rows.Add(row)
        Next
        Dim rowTit(0) As Object
        rowTit(0) = My.Resources.RP_SMS_RICEVUTI
        dsTit.DataTable1.Rows.Add(rowTit)
        ' Using disposes the report form once the modal dialog closes.
        Using f As New frmReportSMS(dsSMS, dsTit)
            f.ShowDialog()
        End Using
    End Sub
End Class
