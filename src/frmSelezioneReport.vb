''' <summary>
''' Report picker: after the dialog hides, the caller reads scelta to know what was chosen.
''' </summary>
Public Class frmSelezioneReport
    ''' <summary>
    ''' -1 means cancelled, 0 the chart, and 1 to 8 the table button with that number. Closing from
    ''' the title bar leaves the previous value.
    ''' </summary>
    Public scelta As Integer = -1

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        scelta = -1
        Me.DialogResult = DialogResult.OK ' ends ShowDialog: under Mono Hide alone leaves the calling window disabled
        ' Hiding ends ShowDialog but keeps the form alive, so the caller can still read scelta.
        Me.Hide()
    End Sub

    Private Sub btnGrafico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrafico.Click
        scelta = 0
        Me.DialogResult = DialogResult.OK ' ends ShowDialog: under Mono Hide alone leaves the calling window disabled
        Me.Hide()
    End Sub

    Private Sub btnT1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnT1.Click
        scelta = 1
        Me.DialogResult = DialogResult.OK ' ends ShowDialog: under Mono Hide alone leaves the calling window disabled
        Me.Hide()
    End Sub

    Private Sub btnT2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnT2.Click
        scelta = 2
        Me.DialogResult = DialogResult.OK ' ends ShowDialog: under Mono Hide alone leaves the calling window disabled
        Me.Hide()
    End Sub

    Private Sub btnT3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnT3.Click
        scelta = 3
        Me.DialogResult = DialogResult.OK ' ends ShowDialog: under Mono Hide alone leaves the calling window disabled
        Me.Hide()
    End Sub

    Private Sub btnT4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnT4.Click
        scelta = 4
        Me.DialogResult = DialogResult.OK ' ends ShowDialog: under Mono Hide alone leaves the calling window disabled
        Me.Hide()
    End Sub

    Private Sub btnT5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnT5.Click
        scelta = 5
        Me.DialogResult = DialogResult.OK ' ends ShowDialog: under Mono Hide alone leaves the calling window disabled
        Me.Hide()
    End Sub

    Private Sub btnT6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnT6.Click
        scelta = 6
        Me.DialogResult = DialogResult.OK ' ends ShowDialog: under Mono Hide alone leaves the calling window disabled
        Me.Hide()
    End Sub

    Private Sub btnT7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnT7.Click
        scelta = 7
        Me.DialogResult = DialogResult.OK ' ends ShowDialog: under Mono Hide alone leaves the calling window disabled
        Me.Hide()
    End Sub

    Private Sub btnT8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnT8.Click
        scelta = 8
        Me.DialogResult = DialogResult.OK ' ends ShowDialog: under Mono Hide alone leaves the calling window disabled
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Each argument names one table. An empty string leaves its button hidden, and no argument may
    ''' be Nothing because its Length is read. The chart button is always shown.
    ''' </summary>
    Sub New(ByVal t1 As String, ByVal t2 As String, ByVal t3 As String, ByVal t4 As String, ByVal t5 As String, ByVal t6 As String, ByVal t7 As String, ByVal t8 As String)

        ' La chiamata è richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent().
        Me.btnGrafico.Text = My.Resources.RP_Grafico
        If t1.Length > 0 Then
            Me.btnT1.Visible = True
            ' The button text is the RP_tabella resource followed by the name.
            Me.btnT1.Text = My.Resources.RP_tabella & t1
        End If
        If t2.Length > 0 Then
            Me.btnT2.Visible = True
            Me.btnT2.Text = My.Resources.RP_tabella & t2
        End If
        If t3.Length > 0 Then
            Me.btnT3.Visible = True
            Me.btnT3.Text = My.Resources.RP_tabella & t3
        End If
        If t4.Length > 0 Then
            Me.btnT4.Visible = True
            Me.btnT4.Text = My.Resources.RP_tabella & t4
        End If
        If t5.Length > 0 Then
            Me.btnT5.Visible = True
            Me.btnT5.Text = My.Resources.RP_tabella & t5
        End If
        If t6.Length > 0 Then
            Me.btnT6.Visible = True
            Me.btnT6.Text = My.Resources.RP_tabella & t6
        End If
        If t7.Length > 0 Then
            Me.btnT7.Visible = True
            Me.btnT7.Text = My.Resources.RP_tabella & t7
        End If
        If t8.Length > 0 Then
            Me.btnT8.Visible = True
            Me.btnT8.Text = My.Resources.RP_tabella & t8
        End If
    End Sub

End Class
