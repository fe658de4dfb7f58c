''' <summary>
''' Reads and writes the settings of eight report tracks in an INI-style file through INI_LEGGI and
''' INI_SCRIVI, with Italian or English section and key names. loadCultura or saveCultura must be
''' called first to store the file path in filen and choose culturaId. Each track has six values:
''' station, variable and four 0/1 flags. Every accessor maps its zero-based track number tr and a
''' keyPos member to row tr*6 + keyPos of the keys table, and getSecKey then picks the columns for
''' the current language.
''' </summary>
Public Class clsINI_TracciaReport
    ' lingua
    Private Shared secCultura As String = "LANG"
    Private Shared keyCultura As String = "LANGUAGE"
    Private Shared keyDP As String = "DECIMAL POINT"
    Private Shared culturaIT As String = "it"
    Private Shared culturaEN As String = "en"
    Private cultura As String
    Private culturaId As Integer
    Private cultureDisponibili() As String = {culturaIT, culturaEN}
    Private sepNumeri As String
    Private filen As String
    ' traccia report
    Enum keyPos As Integer
        ''' <summary>
        ''' Offsets 0 to 5 inside a track's block of six rows; the order must match the row order
        ''' repeated in keys.
        ''' </summary>
        Stazione
        Variabile
        Attiva
        Interpola
        SMS
        Dati
    End Enum
    Private secs() As String = {"TRACCIA 1", "TRACK 1"}
    ''' <summary>
    ''' Forty-eight rows, six for each of tracks 1 to 8, each holding Italian section and key, then
    ''' English section and key. Unlike the project table, there is no default column.
    ''' </summary>
    Private keys(,) As String = { _
        {"TRACCIA 1", "STAZIONE", "TRACK 1", "STATION"}, _
        {"TRACCIA 1", "VARIABILE", "TRACK 1", "VARIABLE"}, _
        {"TRACCIA 1", "ATTIVA", "TRACK 1", "ENABLED"}, _
        {"TRACCIA 1", "INTERPOLA", "TRACK 1", "INTERPOLATE"}, _
        {"TRACCIA 1", "SMS", "TRACK 1", "SMS"}, _
        {"TRACCIA 1", "DATI", "TRACK 1", "DATA"}, _
        {"TRACCIA 2", "STAZIONE", "TRACK 2", "STATION"}, _
        {"TRACCIA 2", "VARIABILE", "TRACK 2", "VARIABLE"}, _
        {"TRACCIA 2", "ATTIVA", "TRACK 2", "ENABLED"}, _
        {"TRACCIA 2", "INTERPOLA", "TRACK 2", "INTERPOLATE"}, _
        {"TRACCIA 2", "SMS", "TRACK 2", "SMS"}, _
        {"TRACCIA 2", "DATI", "TRACK 2", "DATA"}, _
        {"TRACCIA 3", "STAZIONE", "TRACK 3", "STATION"}, _
        {"TRACCIA 3", "VARIABILE", "TRACK 3", "VARIABLE"}, _
        {"TRACCIA 3", "ATTIVA", "TRACK 3", "ENABLED"}, _
        {"TRACCIA 3", "INTERPOLA", "TRACK 3", "INTERPOLATE"}, _
        {"TRACCIA 3", "SMS", "TRACK 3", "SMS"}, _
        {"TRACCIA 3", "DATI", "TRACK 3", "DATA"}, _
        {"TRACCIA 4", "STAZIONE", "TRACK 4", "STATION"}, _
        {"TRACCIA 4", "VARIABILE", "TRACK 4", "VARIABLE"}, _
        {"TRACCIA 4", "ATTIVA", "TRACK 4", "ENABLED"}, _
        {"TRACCIA 4", "INTERPOLA", "TRACK 4", "INTERPOLATE"}, _
        {"TRACCIA 4", "SMS", "TRACK 4", "SMS"}, _
        {"TRACCIA 4", "DATI", "TRACK 4", "DATA"}, _
        {"TRACCIA 5", "STAZIONE", "TRACK 5", "STATION"}, _
        {"TRACCIA 5", "VARIABILE", "TRACK 5", "VARIABLE"}, _
        {"TRACCIA 5", "ATTIVA", "TRACK 5", "ENABLED"}, _
        {"TRACCIA 5", "INTERPOLA", "TRACK 5", "INTERPOLATE"}, _
        {"TRACCIA 5", "SMS", "TRACK 5", "SMS"}, _
        {"TRACCIA 5", "DATI", "TRACK 5", "DATA"}, _
        {"TRACCIA 6", "STAZIONE", "TRACK 6", "STATION"}, _
        {"TRACCIA 6", "VARIABILE", "TRACK 6", "VARIABLE"}, _
        {"TRACCIA 6", "ATTIVA", "TRACK 6", "ENABLED"}, _
        {"TRACCIA 6", "INTERPOLA", "TRACK 6", "INTERPOLATE"}, _
        {"TRACCIA 6", "SMS", "TRACK 6", "SMS"}, _
        {"TRACCIA 6", "DATI", "TRACK 6", "DATA"}, _
        {"TRACCIA 7", "STAZIONE", "TRACK 7", "STATION"}, _
        {"TRACCIA 7", "VARIABILE", "TRACK 7", "VARIABLE"}, _
        {"TRACCIA 7", "ATTIVA", "TRACK 7", "ENABLED"}, _
        {"TRACCIA 7", "INTERPOLA", "TRACK 7", "INTERPOLATE"}, _
        {"TRACCIA 7", "SMS", "TRACK 7", "SMS"}, _
        {"TRACCIA 7", "DATI", "TRACK 7", "DATA"}, _
        {"TRACCIA 8", "STAZIONE", "TRACK 8", "STATION"}, _
        {"TRACCIA 8", "VARIABILE", "TRACK 8", "VARIABLE"}, _
        {"TRACCIA 8", "ATTIVA", "TRACK 8", "ENABLED"}, _
        {"TRACCIA 8", "INTERPOLA", "TRACK 8", "INTERPOLATE"}, _
        {"TRACCIA 8", "SMS", "TRACK 8", "SMS"}, _
        {"TRACCIA 8", "DATI", "TRACK 8", "DATA"} _
     }

    ' sezione Cultura
    Public Function loadCultura(filename As String) As Boolean
        ' filen is set before the culture check, so it is kept even when no culture matches;
        ' culturaId then keeps its previous value, 0 if never set.
        filen = filename
        cultura = INI_LEGGI(filen, secCultura, keyCultura, "")
        sepNumeri = INI_LEGGI(filen, secCultura, keyDP, "")
        For i = 1 To cultureDisponibili.Length
            If cultura = cultureDisponibili(i - 1) Then
                culturaId = i - 1
                Return True
            End If
        Next
        Return False
    End Function
    Public Function saveCultura(filename As String, cult As String, separatoreDecimale As String) As Boolean
        filen = filename
        For i = 1 To cultureDisponibili.Length
            ' Only a code listed in cultureDisponibili is written. Anything else returns False
            ' with the file untouched, though filen is already updated.
            If cult = cultureDisponibili(i - 1) Then
                culturaId = i - 1
                sepNumeri = separatoreDecimale
                INI_SCRIVI(filen, secCultura, keyCultura, cult)
                INI_SCRIVI(filen, secCultura, keyDP, separatoreDecimale)
                Return True
            End If
        Next
        Return False
    End Function
    Private Function getSecKey(v As Integer) As String()
        Dim sk(1) As String
        ' Columns 0 and 1 serve Italian, 2 and 3 English.
        sk(0) = keys(v, 0 + culturaId * 2)
        sk(1) = keys(v, 1 + culturaId * 2)
        Return sk
    End Function
    Private Function readKey(v As Integer) As String
        Dim sk() As String = getSecKey(v)
        ' An empty string is passed as INI_LEGGI's last argument, since this table has no default
        ' column.
        Return INI_LEGGI(filen, sk(0), sk(1), "")
    End Function
    Private Sub writeKey(v As Integer, str As String)
        Dim sk() As String = getSecKey(v)
        INI_SCRIVI(filen, sk(0), sk(1), str)
    End Sub
    Private Function toBool(s As String) As Boolean
        ' CInt needs numeric text; any nonzero value counts as True.
        Dim val As Integer = CInt(s)
        If val <> 0 Then
            Return True
        End If
        Return False
    End Function
    Private Function toStrBool(b As Boolean) As String
        Dim val As Integer
        If b = True Then
            val = 1
        Else
            val = 0
        End If
        Return String.Format("{0}", val)
    End Function
    ' traccie report
    Public Function load_stazione(tr As Integer) As Integer
        ' tr is zero-based, so tr 2 with Stazione gives row 12, section "TRACCIA 3" or "TRACK 3".
        ' tr must be 0 to 7 or the row index falls outside keys.
        Dim s As String = readKey(tr * 6 + keyPos.Stazione)
        ' The station is kept as integer text, so non-numeric text makes CInt throw.
        Return CInt(s)
    End Function
    Public Sub save_stazione(tr As Integer, ByRef d As Integer)
        ' Formatted as plain decimal text, which load_stazione reads back with CInt.
        Dim s As String = String.Format("{0}", d)
        writeKey(tr * 6 + keyPos.Stazione, s)
    End Sub
    Public Function load_variabile(tr As Integer) As Integer
        Dim s As String = readKey(tr * 6 + keyPos.Variabile)
        Return CInt(s)
    End Function
    Public Sub save_variabile(tr As Integer, ByRef d As Integer)
        Dim s As String = String.Format("{0}", d)
        writeKey(tr * 6 + keyPos.Variabile, s)
    End Sub
    ' Attiva
    Public Function load_attiva(tr As Integer) As Boolean
        Dim s As String = readKey(tr * 6 + keyPos.Attiva)
        Return toBool(s)
    End Function
    Public Sub save_attiva(tr As Integer, ByRef d As Boolean)
        Dim s As String = toStrBool(d)
        writeKey(tr * 6 + keyPos.Attiva, s)
    End Sub
    ' Interpola
    Public Function load_interpola(tr As Integer) As Boolean
        ' For tr 2, Interpola is offset 3, giving row 15: key "INTERPOLA" or "INTERPOLATE" in
        ' track 3.
        Dim s As String = readKey(tr * 6 + keyPos.Interpola)
        Return toBool(s)
    End Function
    Public Sub save_interpola(tr As Integer, ByRef d As Boolean)
        Dim s As String = toStrBool(d)
        writeKey(tr * 6 + keyPos.Interpola, s)
    End Sub
    ' Sms
    Public Function load_sms(tr As Integer) As Boolean
        Dim s As String = readKey(tr * 6 + keyPos.SMS)
        Return toBool(s)
    End Function
    Public Sub save_sms(tr As Integer, ByRef d As Boolean)
        Dim s As String = toStrBool(d)
        ' Flags are saved as "1" or "0" through toStrBool.
        writeKey(tr * 6 + keyPos.SMS, s)
    End Sub
    ' Dati
    Public Function load_dati(tr As Integer) As Boolean
        Dim s As String = readKey(tr * 6 + keyPos.Dati)
        Return toBool(s)
    End Function
    Public Sub save_dati(tr As Integer, ByRef d As Boolean)
        Dim s As String = toStrBool(d)
        writeKey(tr * 6 + keyPos.Dati, s)
    End Sub


End Class
