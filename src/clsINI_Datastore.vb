' Keeps the application's settings in an INI file by calling clsINI's shared read and write
' helpers, choosing Italian or English section and key names through culturaId. loadCultura or
' saveCultura sets culturaId from the LANG section. The operator lists, GPRS operators and keyPos
' settings then index their name tables with it, so before either call they use index 0, the
' Italian names. Keys in the GENERAL section have the same name in both languages. Every read and
' write reopens the file.
Imports System.IO

Public Class clsINI_Datastore
    Enum keyPos
        Avviato = 0
        Progetto_selezionato
        Log_file
    End Enum

    Private cultura As String
    Private culturaId As Integer
    Private Shared secCultura As String = "LANG"
    Private Shared keyCultura As String = "LANGUAGE"
    Private Shared keyDP As String = "DECIMAL POINT"
    ''' <summary>
    ''' Shared fields are initialised before any instance exists, so this array holds "it" and "en";
    ''' an entry's position here is the culturaId that language gets.
    ''' </summary>
    Private cultureDisponibili() As String = New String() {culturaIT, culturaEN}
    Private Shared culturaIT As String = "it"
    Private Shared culturaEN As String = "en"
    Private sepNumeri As String

    ''' <summary>
    ''' A default path: the executable's name with an .ini extension, in its startup folder. The
    ''' constructor overwrites it.
    ''' </summary>
    Private filen As String = Path.Combine(Application.StartupPath, Path.GetFileNameWithoutExtension(Application.ExecutablePath) + ".ini")
    Private secs() As String = New String() {"CENTRO SERVIZI OPERATORI TELEFONICI", "TELEPHONE OPERATORS SERVICE CENTRE"}
    Private secsGPRS() As String = New String() {"GPRS OPERATORI TELEFONICI", "GPRS TELEPHONE OPERATORS"}
    Private keys(,) As String = New String(,) {{"CONFIGURAZIONE DATASTORE", "AVVIATO", "DATASTORE SETTINGS", "STARTED", "0", "0"}, _
                                               {"CONFIGURAZIONE DATASTORE", "PROGETTO SELEZIONATO", "DATASTORE SETTINGS", "SELECTED PROJECT", "", ""}, _
                                               {"CONFIGURAZIONE DATASTORE", "LOG FILE", "DATASTORE SETTINGS", "LOG FILE", "", ""}}

    ' 0: sezione Ita
    ' 1: chiave Ita
    ' 2: sezione Eng
    ' 3: chiave Eng
    ' 4: def. lingua Ita
    ' 5: def. lingua Eng

    Public Shared sezGenerale As String = "GENERAL"
    Public Shared keyLang As String = "LANGUAGE"
    Public Shared keyUpdate As String = "UPDATE"
    Public Shared keyUpdateName As String = "UPDATE-NAME"

    '================================================================================================================================
    Public Function loadCultura() As Boolean
        Dim i As Integer
        ' A missing key comes back as "", which matches no culture, so the method returns False
        ' and culturaId keeps its previous value.
        cultura = clsINI.INI_LEGGI(filen, secCultura, keyCultura, "")
        sepNumeri = clsINI.INI_LEGGI(filen, secCultura, keyDP, "")
        ' Counts from 1 and indexes with i - 1, so "en" found at i = 2 gives culturaId 1.
        For i = 1 To cultureDisponibili.Length
            If (cultura = cultureDisponibili(i - 1)) Then
                culturaId = i - 1
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' An unknown culture string writes nothing and changes no field. A known one updates both
    ''' fields and then writes both keys, and each write rewrites the whole file.
    ''' </summary>
    Public Function saveCultura(ByVal cult As String, ByVal separatoreDecimale As String) As Boolean
        Dim i As Integer
        For i = 1 To cultureDisponibili.Length
            If (cult = cultureDisponibili(i - 1)) Then
                culturaId = i - 1
                sepNumeri = separatoreDecimale
                clsINI.INI_SCRIVI(filen, secCultura, keyCultura, cult)
                clsINI.INI_SCRIVI(filen, secCultura, keyDP, separatoreDecimale)
                Return True
            End If
        Next
        Return False
    End Function

    '================================================================================================================================
    Private Function getSecKey(ByVal v As Integer) As String()
        ' Column 2 * culturaId is the section, the next column is the key, and 4 + culturaId is
        ' the default. For example, culturaId 1 with keyPos.Avviato gives "DATASTORE SETTINGS",
        ' "STARTED", "0".
        Return New String() {Me.keys(v, 0 + Me.culturaId * 2), Me.keys(v, 1 + Me.culturaId * 2), Me.keys(v, 4 + Me.culturaId)}
    End Function

    Private Function readKey(ByVal v As Integer) As String
        Dim sek() As String
        sek = Me.getSecKey(v)
        ' The localized default from the table is returned when the file, the section or the key
        ' is absent.
        Return clsINI.INI_LEGGI(Me.filen, sek(0), sek(1), sek(2))
    End Function

    Private Sub writeKey(ByVal v As Integer, ByVal str As String)
        Dim sek() As String
        sek = Me.getSecKey(v)
        ' Writing creates the section and the key if they don't exist yet, under the names of the
        ' current language.
        clsINI.INI_SCRIVI(Me.filen, sek(0), sek(1), str)
    End Sub

    Private Function toBool(ByVal s As String) As Boolean
        Dim i As Integer
        ' Any non-zero integer counts as True, so "2" reads as started. The "0" default for
        ' Avviato reads as False.
        i = CInt(s)
        If (i <> 0) Then
            Return True
        End If
        Return False
    End Function

    Private Function toStrBool(ByVal b As Boolean) As String
        Dim v As Integer
        If b Then
            v = 1
        Else
            v = 0
        End If
        ' Writes 1 or 0, which toBool reads back to the same value.
        Return String.Format("{0}", v)
    End Function


    '================================================================================================================================
    Public Function getOperatori() As String()
        Dim ss() As String
        ' Returns only the key names of the localized operator section, in file order, or an empty
        ' array if the section is not found.
        ss = clsINI.INI_LEGGI(Me.filen, Me.secs(Me.culturaId))
        Return ss
    End Function

    Public Sub getOperatore(ByVal name As String, ByRef prefisso As String, ByRef numTel As String)
        Dim s As String
        Dim p As Integer
        ' The value is expected as "prefix,number" and is split at its first comma, so "12,345"
        ' gives prefisso "12" and numTel "345".
        s = clsINI.INI_LEGGI(Me.filen, Me.secs(Me.culturaId), name, "")
        p = s.IndexOf(",")
        prefisso = s.Substring(0, p)
        numTel = s.Substring(p + 1)
    End Sub

    Public Function getOperatorePrefisso(ByVal name As String) As String
        Dim s As String
        Dim p As Integer
        s = clsINI.INI_LEGGI(Me.filen, Me.secs(Me.culturaId), name, "")
        p = s.IndexOf(",")
        Return s.Substring(0, p)
    End Function

    Public Function getOperatoreNumeroTelefono(ByVal name As String) As String
        Dim s As String
        Dim p As Integer
        s = clsINI.INI_LEGGI(Me.filen, Me.secs(Me.culturaId), name, "")
        p = s.IndexOf(",")
        ' Everything after the first comma is kept, so any further commas stay in the number.
        Return s.Substring(p + 1)
    End Function


    Public Function load_Avviato() As Boolean
        Dim s As String
        s = Me.readKey(keyPos.Avviato)
        Return Me.toBool(s)
    End Function

    Public Sub save_Avviato(ByRef d As Boolean)
        Dim s As String
        s = Me.toStrBool(d)
        Me.writeKey(keyPos.Avviato, s)
    End Sub

    '=====================================================================================================================================
    Public Function load_progetto_selezionato() As String
        Dim s As String
        s = Me.readKey(keyPos.Progetto_selezionato)
        Return s
    End Function

    Public Sub save_progetto_selezionato(ByRef d As String)
        Me.writeKey(keyPos.Progetto_selezionato, d)
    End Sub

    '=====================================================================================================================================
    Public Function load_language() As String
        Dim s As String
        ' No culture lookup: the GENERAL section and its keys are the same whatever culturaId is.
        s = clsINI.INI_LEGGI(Me.filen, sezGenerale, keyLang, "")
        Return s
    End Function

    Public Sub save_language(ByRef d As String)
        clsINI.INI_SCRIVI(Me.filen, sezGenerale, keyLang, d)
    End Sub

    '=====================================================================================================================================
    Public Function load_update() As String
        Dim s As String
        s = clsINI.INI_LEGGI(Me.filen, sezGenerale, keyUpdate, "")
        Return s
    End Function

    Public Sub save_update(ByRef d As String)
        clsINI.INI_SCRIVI(Me.filen, sezGenerale, keyUpdate, d)
    End Sub

    Public Function load_update_name() As String
        Dim s As String
        s = clsINI.INI_LEGGI(Me.filen, sezGenerale, keyUpdateName, "")
        Return s
    End Function

    Public Sub save_update_name(ByRef d As String)
        clsINI.INI_SCRIVI(Me.filen, sezGenerale, keyUpdateName, d)
    End Sub

    '=====================================================================================================================================
    Public Sub getOperatoreGPRS(ByVal name As String, ByRef apn As String, ByRef dns1 As String, ByRef dns2 As String, ByRef smtp As String)
        Dim s As String
        Dim fields() As String
        ' The value holds comma-separated fields in the order apn, dns1, dns2, smtp. For
        ' "a,b,c,d", apn is "a" and smtp is "d".
        s = clsINI.INI_LEGGI(Me.filen, Me.secsGPRS(Me.culturaId), name, "")
        fields = s.Split(","c)
        apn = fields(0)
        dns1 = fields(1)
        dns2 = fields(2)
        smtp = fields(3)
    End Sub

    Public Function getOperatoriGPRS() As String()
        Dim ss() As String
        ss = clsINI.INI_LEGGI(Me.filen, Me.secsGPRS(Me.culturaId))
        Return ss
    End Function

    Public Function getOperatoreGPRS(ByVal name As String) As String
        Dim s As String
        Dim f() As String
        s = clsINI.INI_LEGGI(Me.filen, Me.secsGPRS(Me.culturaId), name, "")
        f = s.Split(","c)
        ' This overload returns just the first field of the same value, the APN.
        Return f(0)
    End Function

    '=====================================================================================================================================
    Public Function load_Log_file() As String
        Dim s As String
        s = Me.readKey(keyPos.Log_file)
        Return s
    End Function

    Public Sub save_Log_file(ByRef d As String)
        Me.writeKey(keyPos.Log_file, d)
    End Sub

    '====================================================================================================================================-
    Public Sub New(ByVal inifile As String)
        ' Field initialisers run before this body, so the path given here replaces the default
        ' built next to the executable.
        Me.filen = inifile
    End Sub

End Class
