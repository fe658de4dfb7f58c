''' <summary>
''' User control for one report trace: the user picks whether the trace is enabled, a station, a
''' variable, a data mode and smoothing, and the host reads these back through the getters. Changes
''' to the combos and the smoothing checkbox raise Cambiato through sendCambiato, except while
''' blockEvent is set during bulk repopulation in setStazioni and setVarsGP. The choice of variable
''' decides which of cmbDati and chkSmooth are shown. save and loadd write and read the same
''' settings for trace number ind through clsINI_TracciaReport, turning cmbDati's index into a pair
''' of sms/dati flags and back.
''' </summary>
Public Class ucReportTraccia
    Public mStaz() As String = {}
    Public mVars() As String = {}
    Public mNome As String
    Private blockEvent As Boolean
    Event Cambiato()
    ''' <summary>
    ''' Every change notification goes through here so that setStazioni and setVarsGP can silence
    ''' them while they fill the combos.
    ''' </summary>
    Private Sub sendCambiato()
        If blockEvent = False Then RaiseEvent Cambiato()
    End Sub

    Property nome() As String
        Get
            Return mNome
        End Get
        Set(ByVal value As String)
            mNome = value
            gbTraccia.Text = mNome
        End Set
    End Property

    ''' <summary>
    ''' Needs a non-empty array, because setting SelectedIndex to 0 on an empty list throws; cmbDati
    ''' must also already hold items. It also resets the data mode to its first entry.
    ''' </summary>
    Sub setStazioni(ByRef staz() As String)
        blockEvent = True
        mStaz = staz.Clone
        cmbStazione.Items.Clear()
        cmbStazione.Items.AddRange(mStaz)
        cmbStazione.SelectedIndex = 0
        cmbDati.SelectedIndex = 0
        blockEvent = False
    End Sub

    ''' <summary>
    ''' The order matters to the index checks elsewhere: entries 0–1 are the two RP_AIN items, 2–5
    ''' the four RP_TOT items and 6–11 the RP_IN/RP_OUT items, which isDigitale treats as digital.
    ''' </summary>
    Private varsGP() As String = {My.Resources.RP_AIN1, _
                                  My.Resources.RP_AIN2, _
                                   My.Resources.RP_TOT1, _
                                   My.Resources.RP_TOT2, _
                                   My.Resources.RP_TOT3, _
                                   My.Resources.RP_TOT4, _
                                   My.Resources.RP_IN1, _
                                   My.Resources.RP_IN2, _
                                   My.Resources.RP_IN3, _
                                   My.Resources.RP_IN4, _
                                   My.Resources.RP_OUT1, _
                                   My.Resources.RP_OUT2}
    Sub setVarsGP()
        blockEvent = True
        cmbVar.Items.Clear()

        cmbVar.Items.AddRange(varsGP)

        cmbVar.SelectedIndex = 0
        blockEvent = False
    End Sub
    Sub setTracciaColor(ByVal c As Color)
        pnlTraccia.BackColor = c
    End Sub
    ''' <summary>
    ''' cmbEnable index 0 means disabled, and any other index means enabled.
    ''' </summary>
    Function getTracciaSelected() As Boolean
        If (cmbEnable.SelectedIndex = 0) Then
            Return False
        Else
            Return True
        End If
    End Function
    Function getTracciaStazione() As Integer
        Return cmbStazione.SelectedIndex
    End Function
    Function getTracciaVariabile() As Integer
        Return cmbVar.SelectedIndex
    End Function
    ''' <summary>
    ''' With varsGP loaded, indices 6–11 give True; with no selection (-1) it gives False.
    ''' </summary>
    Function isDigitale() As Boolean
        If getTracciaVariabile() > 5 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Indices 0–1 show both the data mode and smoothing, indices 2–5 hide the data mode, and the
    ''' rest hide smoothing; for example, index 7 shows cmbDati and hides chkSmooth.
    ''' </summary>
    Private Sub cmbVar_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbVar.SelectedIndexChanged
        If cmbVar.SelectedIndex = 0 Or cmbVar.SelectedIndex = 1 Then
            cmbDati.Visible = True
            chkSmooth.Visible = True
        ElseIf cmbVar.SelectedIndex >= 2 And cmbVar.SelectedIndex <= 5 Then
            cmbDati.Visible = False
            chkSmooth.Visible = True
        Else
            cmbDati.Visible = True
            chkSmooth.Visible = False
        End If
        sendCambiato()

    End Sub

    ''' <summary>
    ''' Index 0 gives sms only and index 1 gives dati only; anything else, including no selection
    ''' (-1), gives both.
    ''' </summary>
    Public Sub getAINflags(ByRef sms As Boolean, ByRef dati As Boolean)
        If cmbDati.SelectedIndex = 0 Then
            sms = True
            dati = False
        ElseIf cmbDati.SelectedIndex = 1 Then
            sms = False
            dati = True
        Else
            sms = True
            dati = True
        End If
    End Sub

    Public Function getInterpola() As Boolean
        Return chkSmooth.Checked
    End Function

    Private Sub chkTraccia_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        sendCambiato()
    End Sub

    Private Sub chkSmooth_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSmooth.CheckedChanged
        sendCambiato()
    End Sub

    Private Sub chkSMS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        sendCambiato()
    End Sub

    Private Sub chkDati_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        sendCambiato()
    End Sub

    Private Sub cmbStazione_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStazione.SelectedIndexChanged
        sendCambiato()
    End Sub

    ''' <summary>
    ''' Returns False if any write throws, and writes that already succeeded stay in the file. The
    ''' sms/dati mapping repeats getAINflags.
    ''' </summary>
    Public Function save(ByVal f As String, ByVal ind As Integer) As Boolean
        Try
            Dim iniT As New clsINI_TracciaReport
            iniT.saveCultura(f, Application.CurrentCulture.Name, Application.CurrentCulture.NumberFormat.CurrencyDecimalSeparator)

            If cmbEnable.SelectedIndex = 0 Then
                iniT.save_attiva(ind, False)
            Else
                iniT.save_attiva(ind, True)
            End If
            Dim dati, sms As Boolean
            If cmbDati.SelectedIndex = 0 Then
                sms = True
                dati = False
            ElseIf cmbDati.SelectedIndex = 1 Then
                sms = False
                dati = True
            Else
                sms = True
                dati = True
            End If
            iniT.save_dati(ind, dati)
            iniT.save_interpola(ind, chkSmooth.Checked)
            iniT.save_sms(ind, sms)
            iniT.save_stazione(ind, cmbStazione.SelectedIndex)
            iniT.save_variabile(ind, cmbVar.SelectedIndex)

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Each SelectedIndex or Checked assignment here raises Cambiato, because blockEvent is not
    ''' set. A stored index outside a combo's range throws, leaving the earlier fields applied, and
    ''' the method returns False.
    ''' </summary>
    Public Function loadd(ByVal f As String, ByVal ind As Integer) As Boolean
        Try
            Dim iniT As New clsINI_TracciaReport


            iniT.loadCultura(f)

            If iniT.load_attiva(ind) Then
                cmbEnable.SelectedIndex = 1
            Else
                cmbEnable.SelectedIndex = 0
            End If
            Dim dati, sms As Boolean
            dati = iniT.load_dati(ind)
            chkSmooth.Checked = iniT.load_interpola(ind)
            sms = iniT.load_sms(ind)
            cmbStazione.SelectedIndex = iniT.load_stazione(ind)
            ' Setting cmbVar runs cmbVar_SelectedIndexChanged, so visibility follows the loaded
            ' variable.
            cmbVar.SelectedIndex = iniT.load_variabile(ind)
            ' Both flags False maps to index 0, so a stored pair of sms=False and dati=False comes
            ' back as sms only on the next save.
            If sms Then
                If dati Then
                    cmbDati.SelectedIndex = 2
                Else
                    cmbDati.SelectedIndex = 0
                End If
            Else
                If dati Then
                    cmbDati.SelectedIndex = 1
                Else
                    cmbDati.SelectedIndex = 0
                End If
            End If


            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Sub New()

        ' La chiamata è richiesta da Progettazione Windows Form.
        InitializeComponent()
        ' Starts every new trace as disabled.
        cmbEnable.SelectedIndex = 0
    End Sub

    Private Sub cmbEnable_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEnable.SelectedIndexChanged
        sendCambiato()
    End Sub

    Private Sub cmbDati_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDati.SelectedIndexChanged
        sendCambiato()

    End Sub
End Class
