''' <summary>
''' Reads and writes a station's configuration in an INI file through INI_LEGGI and INI_SCRIVI, with
''' section names, key names and defaults kept in both Italian and English. loadCultura or
''' saveCultura must run first, because they store the file path in filen and pick culturaId, which
''' every later lookup uses to choose the language columns of keys and TipoStazione. Each public
''' load_/save_ pair passes a keyPos row to readKey or writeKey, which resolve it through getSecKey.
''' The pair then converts between INI text and typed values: booleans as 0/1, the station type as a
''' localized name, and download files as start/end record pairs.
''' </summary>
Public Class clsINI_DS_RTU_CFG
    ''' <summary>
    ''' Each value is a row index into keys. Download_File is the first of ten rows, two per
    ''' download file (start record, then end record), which are reached by adding offsets to it.
    ''' </summary>
    Public Enum keyPos
        Stazione_Tipo = 0
        Stazione_Nome
        Stazione_Descrizione
        Stazione_Abilitato_Download
        Stazione_Telefono
        Stazione_Telefono_Prefisso
        Stazione_Sync


        Download_File

    End Enum

    Private Const secCultura As String = "LANG"
    Private Const keyCultura As String = "LANGUAGE"
    Private Const keyDP = "DECIMAL POINT"
    Const strDP = "."
    Const culturaIT = "it"
    Const culturaEN = "en"

    Dim cultura As String
    ''' <summary>
    ''' Column selector for keys and TipoStazione, taken as the language's index in
    ''' cultureDisponibili: 0 for "it" and 1 for "en". It starts at 0 and is left unchanged when a
    ''' language is not recognized.
    ''' </summary>
    Dim culturaId As Integer
    Dim cultureDisponibili As String() = {culturaIT, culturaEN}

    Dim sepNumeri As String

    ''' <summary>
    ''' INI path used by readKey and writeKey; it stays unset until loadCultura or saveCultura
    ''' stores it.
    ''' </summary>
    Dim filen As String
    ''' <summary>
    ''' One row per setting, with six columns: Italian section, Italian key, English section,
    ''' English key, Italian default, English default. Row order must match keyPos.
    ''' </summary>
    Dim keys(,) As String = {
    {"CONFIGURAZIONE STAZIONE", "TIPOLOGIA", _
     "STATION SETTINGS", "STATION TYPE", _
     "General Purpose", "General Purpose"}, _
    {"CONFIGURAZIONE STAZIONE", "NOME STAZIONE", _
     "STATION SETTINGS", "STATION NAME", _
     "Nome", "Name"}, _
    {"CONFIGURAZIONE STAZIONE", "DESCRIZIONE STAZIONE", _
     "STATION SETTINGS", "STATION DESCRIPTION", _
     "Descrizione", "Description"}, _
    {"CONFIGURAZIONE STAZIONE", "DOWNLOAD ABILITATO", _
     "STATION SETTINGS", "ENABLED DOWNLOAD", _
     "0", "0"}, _
    {"CONFIGURAZIONE STAZIONE", "TELEFONO", _
     "STATION SETTINGS", "TELEPHONE NUMBER", _
     "", ""}, _
    {"CONFIGURAZIONE STAZIONE", "TELEFONO PREFISSO", _
     "STATION SETTINGS", "TELEPHONE NUMBER PREFIX", _
     "+39", "+39"}, _
    {"CONFIGURAZIONE STAZIONE", "SINCRONIZZA DATA/ORA", _
     "STATION SETTINGS", "SYNC. DATE/TIME", _
     "0", "0"}, _
    {"CONFIGURAZIONE DOWNLOAD FILE 0 GP", "RECORD INIZIALE", _
     "DOWNLOAD FILE 0 GP SETTINGS", "START RECORD", _
     "", ""}, _
     {"CONFIGURAZIONE DOWNLOAD FILE 0 GP", "RECORD FINALE", _
     "DOWNLOAD FILE 0 GP SETTINGS", "END RECORD", _
     "0", "0"}, _
    {"CONFIGURAZIONE DOWNLOAD FILE 1 GP", "RECORD INIZIALE", _
     "DOWNLOAD FILE 1 GP SETTINGS", "START RECORD", _
     "", ""}, _
     {"CONFIGURAZIONE DOWNLOAD FILE 1 GP", "RECORD FINALE", _
     "DOWNLOAD FILE 1 GP SETTINGS", "END RECORD", _
     "0", "0"}, _
      {"CONFIGURAZIONE DOWNLOAD FILE 0 PC", "RECORD INIZIALE", _
     "DOWNLOAD FILE 0 PC SETTINGS", "START RECORD", _
     "", ""}, _
     {"CONFIGURAZIONE DOWNLOAD FILE 0 PC", "RECORD FINALE", _
     "DOWNLOAD FILE 0 PC SETTINGS", "END RECORD", _
     "0", "0"}, _
    {"CONFIGURAZIONE DOWNLOAD FILE 1 PC", "RECORD INIZIALE", _
     "DOWNLOAD FILE 1 PC SETTINGS", "START RECORD", _
     "", ""}, _
     {"CONFIGURAZIONE DOWNLOAD FILE 1 PC", "RECORD FINALE", _
     "DOWNLOAD FILE 1 PC SETTINGS", "END RECORD", _
     "0", "0"}, _
        {"CONFIGURAZIONE DOWNLOAD FILE 2 PC", "RECORD INIZIALE", _
     "DOWNLOAD FILE 2 PC SETTINGS", "START RECORD", _
     "", ""}, _
     {"CONFIGURAZIONE DOWNLOAD FILE 2 PC", "RECORD FINALE", _
     "DOWNLOAD FILE 2 PC SETTINGS", "END RECORD", _
     "0", "0"} _
    }
    ''' <summary>
    ''' Station type names, where the row is the type code and the column is culturaId.
    ''' </summary>
    Dim TipoStazione(,) As String = {
    {"General Purpose", "General Purpose"}, _
    {"Protezione Catodica", "Cathodic Protection"}}

    Public Function loadCultura(ByVal filename As String) As Boolean
        filen = filename

        cultura = INI_LEGGI(filename, secCultura, keyCultura, "")

        ' Returns True on the first match. An unlisted language gives False and keeps the previous
        ' culturaId, although filen has already been set.
        For i = 1 To cultureDisponibili.Length
            If cultura = cultureDisponibili(i - 1) Then
                culturaId = i - 1
                Return True
            End If
        Next
        Return False


    End Function

    Public Function saveCultura(ByVal filename As String, ByVal cult As String, ByVal separatoreDecimale As String) As Boolean
        filen = filename

        ' For an unlisted culture code nothing is written and False is returned, though filen has
        ' already been replaced.
        For i = 1 To cultureDisponibili.Length
            If cult = cultureDisponibili(i - 1) Then
                culturaId = i - 1
                sepNumeri = separatoreDecimale
                INI_SCRIVI(filename, secCultura, keyCultura, cult)
                INI_SCRIVI(filename, secCultura, keyDP, strDP)

                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Resolves row v to section, key and default for the current language. Section and key sit in
    ''' language pairs, so their offset is culturaId * 2; defaults sit side by side, so their offset
    ''' is culturaId. Example: culturaId 1 and row 5 give "STATION SETTINGS", "TELEPHONE NUMBER
    ''' PREFIX" and "+39" from columns 2, 3 and 5.
    ''' </summary>
    Private Function getSecKey(ByVal v As Integer) As String()
        Dim s(2) As String

        s(0) = keys(v, 0 + culturaId * 2)
        s(1) = keys(v, 1 + culturaId * 2)
        s(2) = keys(v, 4 + culturaId * 1)

        Return s
    End Function

    Private Function readKey(ByVal v As Integer) As String
        Dim a() As String = getSecKey(v)
        ' The current language's default from keys is passed as the last argument of INI_LEGGI.
        Return INI_LEGGI(filen, a(0), a(1), a(2))

    End Function

    Private Sub writeKey(ByVal v As Integer, ByVal str As String)
        Dim a() As String = getSecKey(v)

        INI_SCRIVI(filen, a(0), a(1), str)

    End Sub

    Private Function toBool(ByVal s As String) As Boolean
        ' CInt accepts numeric text, so "0" gives False and "2" gives True; text that is not a
        ' number makes CInt throw.
        Dim v As Integer = CInt(s)
        Select Case v
            Case 0
                Return False
            Case Else
                Return True
        End Select
    End Function

    Private Function toStrBool(ByVal b As Boolean) As String
        Dim v As Integer
        ' Writes "1" or "0", the form toBool reads back.
        If b = True Then v = 1 Else v = 0
        Return String.Format("{0}", v)
    End Function

    Private Function encodeTipo(ByVal d As Integer) As String
        ' d must be 0 or 1, the rows of TipoStazione; any other value throws
        ' IndexOutOfRangeException.
        Return TipoStazione(d, culturaId)
    End Function

    ''' <summary>
    ''' Reverse lookup by localized name. It returns -1 when the text matches no name in the current
    ''' language's column, for example "Protezione Catodica" while culturaId is 1.
    ''' </summary>
    Private Function decodeTipo(ByVal s As String) As Integer
        For i = 0 To TipoStazione.GetLength(0) - 1
            If TipoStazione(i, culturaId) = s Then
                Return i
            End If
        Next
        Return -1
    End Function

    Public Function load_Stazione_Tipo() As Integer
        ' The default "General Purpose" decodes to 0 in either language.
        Dim str As String = readKey(keyPos.Stazione_Tipo)

        Return decodeTipo(str)
    End Function
    ''' <summary>
    ''' d is only read, so the caller's variable is not changed despite ByRef.
    ''' </summary>
    Public Sub save_Stazione_Tipo(ByRef d As Integer)
        writeKey(keyPos.Stazione_Tipo, encodeTipo(d))
    End Sub

    Public Function load_Stazione_Nome() As String
        Dim str As String = readKey(keyPos.Stazione_Nome)
        Return str
    End Function
    Public Sub save_Stazione_Nome(ByRef d As String)
        writeKey(keyPos.Stazione_Nome, d)
    End Sub

    Public Function load_Stazione_Descrizione() As String
        Dim str As String = readKey(keyPos.Stazione_Descrizione)
        Return str
    End Function
    Public Sub save_Stazione_Descrizione(ByRef d As String)
        writeKey(keyPos.Stazione_Descrizione, d)
    End Sub

    Public Function load_Stazione_Abilitato_Download() As Boolean
        Dim str As String = readKey(keyPos.Stazione_Abilitato_Download)
        Return toBool(str)
    End Function
    Public Sub save_Stazione_Abilitato_Download(ByRef d As Boolean)
        Dim str As String = toStrBool(d)
        writeKey(keyPos.Stazione_Abilitato_Download, str)
    End Sub

    Public Function load_Stazione_Telefono() As String
        Dim str As String = readKey(keyPos.Stazione_Telefono)
        Return str
    End Function
    Public Sub save_Stazione_Telefono(ByRef d As String)
        writeKey(keyPos.Stazione_Telefono, d)
    End Sub

    Public Function load_Stazione_Telefono_Prefisso() As String
        Dim str As String = readKey(keyPos.Stazione_Telefono_Prefisso)
        Return str
    End Function
    Public Sub save_Stazione_Telefono_Prefisso(ByRef d As String)
        writeKey(keyPos.Stazione_Telefono_Prefisso, d)
    End Sub

    Public Function load_Stazione_Sync() As Boolean
        Dim str As String = readKey(keyPos.Stazione_Sync)
        Return toBool(str)
    End Function
    Public Sub save_Stazione_Sync(ByRef d As Boolean)
        Dim str As String = toStrBool(d)
        writeKey(keyPos.Stazione_Sync, str)
    End Sub

 
    Public Function load_Files() As clsDSfile()
        ' Starts empty and grows by one per file found, so the result keeps the order 0 GP, 1 GP,
        ' 0 PC, 1 PC, 2 PC, minus any skipped files. With none configured, an empty array is
        ' returned rather than Nothing.
        Dim files() As clsDSfile = {}

        'load file 0GP
        Dim s1 As String = readKey(keyPos.Download_File)
        Dim s2 As String
        ' A file counts as configured only when its start record text is not blank. The end record
        ' is then read with default "0", and both values go through CInt, which throws on
        ' non-numeric text.
        If Not s1 = "" Then
            s2 = readKey(keyPos.Download_File + 1)
            Dim f As New clsDSfile(clsDSfile.TipoFile.File0_GP, CInt(s1), CInt(s2))
            ' ReDim Preserve to files.Length adds one slot, since the new upper bound equals the
            ' old length.
            ReDim Preserve files(files.Length)
            files(files.Length - 1) = f
        End If

        'load file 1GP
        s1 = readKey(keyPos.Download_File + 2)
        If Not s1 = "" Then
            s2 = readKey(keyPos.Download_File + 3)
            Dim f As New clsDSfile(clsDSfile.TipoFile.File1_GP, CInt(s1), CInt(s2))
            ReDim Preserve files(files.Length)
            files(files.Length - 1) = f
        End If

        'load file 0PC
        s1 = readKey(keyPos.Download_File + 4)
        If Not s1 = "" Then
            s2 = readKey(keyPos.Download_File + 5)
            Dim f As New clsDSfile(clsDSfile.TipoFile.File0_PC, CInt(s1), CInt(s2))
            ReDim Preserve files(files.Length)
            files(files.Length - 1) = f
        End If

        'load file 1PC
        s1 = readKey(keyPos.Download_File + 6)
        If Not s1 = "" Then
            s2 = readKey(keyPos.Download_File + 7)
            Dim f As New clsDSfile(clsDSfile.TipoFile.File1_PC, CInt(s1), CInt(s2))
            ReDim Preserve files(files.Length)
            files(files.Length - 1) = f
        End If

        'load file 2PC
        s1 = readKey(keyPos.Download_File + 8)
        If Not s1 = "" Then
            s2 = readKey(keyPos.Download_File + 9)
            Dim f As New clsDSfile(clsDSfile.TipoFile.File2_PC, CInt(s1), CInt(s2))
            ReDim Preserve files(files.Length)
            files(files.Length - 1) = f
        End If

        Return files
    End Function
    Public Sub save_Files(ByRef d() As clsDSfile)
        ' A Nothing array writes nothing.
        If Not d Is Nothing Then
            For i = 0 To d.Length - 1
                ' fileTipo selects the row pair: the start goes to Download_File + fileTipo * 2
                ' and the end to the row after. Example: fileTipo 3 writes rows 13 and 14, the
                ' pair load_Files reads as file 1 PC. Files absent from d keep their existing
                ' entries, and a repeated fileTipo overwrites the earlier one.
                writeKey(keyPos.Download_File + d(i).fileTipo * 2, CStr(d(i).recordStart))
                writeKey(keyPos.Download_File + d(i).fileTipo * 2 + 1, CStr(d(i).recordStop))
            Next
        End If
    End Sub
End Class
