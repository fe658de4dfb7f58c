''' <summary>
''' Windows Forms control that edits one integer action code: getAzione packs four checkboxes, a
''' state combo and two output combos into bits, and setAzione unpacks a code back into those
''' controls. Bits 8–11 hold the checkboxes, bits 12–15 the state, and the low byte both outputs on
''' alternating bits.
''' </summary>
Public Class EventiStatoItem
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Entries are the low-byte values per cmbOut1Ev index, using only bits 0, 2, 4 and 6, the
    ''' &amp;H55 mask in getOut1; valoriUscita2 does the same on the odd bits.
    ''' </summary>
    Private valoriUscita1() As Integer = {0, 1, 4, 16, 64, 65, 68}
    Private valoriUscita2() As Integer = {0, 2, 8, 32, 128, 130, 136}

#Region "GESTIONE EVENTI CONTROLLO"

    Public Function getAzione() As Integer
        Dim risultato As Integer = 0

        'tottasi progressivi
        If chkTot1Ev.Checked Then risultato = risultato Or &H100
        If chkTot2Ev.Checked Then risultato = risultato Or &H200
        If chkTot3Ev.Checked Then risultato = risultato Or &H400
        If chkTot4Ev.Checked Then risultato = risultato Or &H800

        'variazione di stato
        If cmbStEv.SelectedIndex <> 0 Then
            ' Index 0 means no state change; index 3 stores 2 as &H2000, then &H8000 makes &HA000.
            risultato = risultato + ((cmbStEv.SelectedIndex - 1) * &H1000)
            risultato = risultato Or &H8000
        End If

        'uscite
        risultato = risultato + Me.valoriUscita1(cmbOut1Ev.SelectedIndex)
        risultato = risultato + Me.valoriUscita2(cmbOut2Ev.SelectedIndex)

        Return risultato
    End Function

    Public Sub setAzione(ByVal v As Integer)
        chkTot1Ev.Checked = ((v And &H100) <> 0)
        chkTot2Ev.Checked = ((v And &H200) <> 0)
        chkTot3Ev.Checked = ((v And &H400) <> 0)
        chkTot4Ev.Checked = ((v And &H800) <> 0)
        If ((v And &H8000) <> 0) Then
            ' Reverses getAzione: &HA000 gives 2 + 1 = index 3.
            cmbStEv.SelectedIndex = ((v And &H7000) \ &H1000) + 1
        Else
            cmbStEv.SelectedIndex = 0
        End If
        cmbOut1Ev.SelectedIndex = getOut1(v)
        cmbOut2Ev.SelectedIndex = getOut2(v)
    End Sub

    Private Function getOut1(ByVal v As Integer) As Integer
        v = v And &H55
        Dim i As Integer
        For i = 0 To valoriUscita1.Length - 1
            If v = valoriUscita1(i) Then
                Return i
            End If
        Next
        ' A bit pattern not in the table falls back to index 0.
        Return 0
    End Function

    Private Function getOut2(ByVal v As Integer) As Integer
        v = v And &HAA
        Dim i As Integer
        For i = 0 To valoriUscita2.Length - 1
            If v = valoriUscita2(i) Then
                Return i
            End If
        Next
        Return 0
    End Function

#End Region

    Public Sub New()
        MyBase.New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' &H3 selects index 1 in both output combos and clears everything else.
        setAzione(&H3)

    End Sub


End Class
