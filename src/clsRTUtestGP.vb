''' <summary>
''' Holds one set of readings from a general-purpose unit as plain public fields, and turns the
''' status bitmask statoRTU into readable text. getStatoString tests bits 0 to 8 and 11 to 15 of
''' statoRTU in ascending order. For each set bit it appends the matching localized resource string
''' followed by a line break. Bits 9 and 10, and any bit above 15, add nothing. For example,
''' statoRTU = 5 (bits 0 and 2) yields TEST_1 then TEST_3, each on its own line, and statoRTU = 0
''' yields an empty string. The other fields carry no logic here.
''' </summary>
Public Class clsRTUtestGP

    Public ain1 As Double
    Public ain2 As Double

    Public input1 As Boolean
    Public input2 As Boolean
    Public input3 As Boolean
    Public input4 As Boolean
    Public output1 As Boolean
    Public output2 As Boolean

    Public tot1soglia1 As Boolean
    Public tot2soglia1 As Boolean
    Public tot3soglia1 As Boolean
    Public tot4soglia1 As Boolean
    Public tot1soglia2 As Boolean
    Public tot2soglia2 As Boolean
    Public tot3soglia2 As Boolean
    Public tot4soglia2 As Boolean

    Public ain1sogliaMax As Boolean
    Public ain1sogliaMin As Boolean
    Public ain2sogliaMax As Boolean
    Public ain2sogliaMin As Boolean

    Public vbat As Double
    Public temp As Double
    Public tot1 As Double
    Public tot2 As Double
    Public tot3 As Double
    Public tot4 As Double

    Public codFornitore As Integer
    Public versioneFw As Integer
    Public buildFw As Integer
    Public giorniFunzionamento As Integer
    Public statoRTU As Integer
    Public csqMin As Integer
    Public csqMed As Integer
    Public csqMax As Integer

    Function getStatoString() As String
        Dim s As String = ""
        If (statoRTU And 2 ^ 0) Then
            s = s & My.Resources.TEST_1 & vbNewLine
        End If
        If (statoRTU And 2 ^ 1) Then
            s = s & My.Resources.TEST_2 & vbNewLine
        End If
        If (statoRTU And 2 ^ 2) Then
            s = s & My.Resources.TEST_3 & vbNewLine
        End If
        If (statoRTU And 2 ^ 3) Then
            s = s & My.Resources.TEST_4 & vbNewLine
        End If

        If (statoRTU And 2 ^ 4) Then
            s = s & My.Resources.TEST_5 & vbNewLine
        End If
        If (statoRTU And 2 ^ 5) Then
            s = s & My.Resources.TEST_6 & vbNewLine
        End If
        If (statoRTU And 2 ^ 6) Then
            s = s & My.Resources.TEST_7 & vbNewLine
        End If
        If (statoRTU And 2 ^ 7) Then
            s = s & My.Resources.TEST_8 & vbNewLine
        End If
        If (statoRTU And 2 ^ 8) Then
            s = s & My.Resources.TEST_9 & vbNewLine
        End If
        If (statoRTU And 2 ^ 11) Then
            s = s & My.Resources.TEST_10 & vbNewLine
        End If
        If (statoRTU And 2 ^ 12) Then
            s = s & My.Resources.TEST_11 & vbNewLine
        End If
        If (statoRTU And 2 ^ 13) Then
            s = s & My.Resources.TEST_12 & vbNewLine
        End If
        If (statoRTU And 2 ^ 14) Then
            s = s & My.Resources.TEST_13 & vbNewLine
        End If
        If (statoRTU And 2 ^ 15) Then
            s = s & My.Resources.TEST_14 & vbNewLine
        End If
        Return s
    End Function

End Class
