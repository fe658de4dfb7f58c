' Reads and writes the settings of a datastore project in an INI-style file through INI_LEGGI and
' INI_SCRIVI, with section and key names kept in both Italian and English. loadCultura or
' saveCultura must run first: they store the file path in filen and pick culturaId from the LANG
' section. Every later load_ or save_ call then gets its section, key and default through
' getSecKey using that index. Each setting is a row of the keys table addressed by the keyPos
' enum, and the load_/save_ pairs convert between stored text and strings, 0/1 booleans, or row
' indexes into the baud and parity tables. The station list lives in its own per-language section,
' whose keys are station names.
Imports System.IO

Public Class clsINI_Progetto
    ' lingua
    Private Shared secCultura As String = "LANG"
    ''' <summary>
    ''' The LANG section and its keys have the same names in every language, so they can be read
    ''' before culturaId is known.
    ''' </summary>
    Private Shared keyCultura As String = "LANGUAGE"
    Private Shared keyDP As String = "DECIMAL POINT"
    Private Shared strDP As String = "."
    Private Shared culturaIT As String = "it"
    Private Shared culturaEN As String = "en"
    Private cultura As String
    ''' <summary>
    ''' Index into cultureDisponibili: 0 selects the Italian columns and 1 the English ones. It
    ''' stays 0 until a culture is matched, so calls made before that use the Italian names.
    ''' </summary>
    Private culturaId As Integer
    ''' <summary>
    ''' Built from the Shared culture codes, which are initialised before any instance field, so the
    ''' array holds "it" then "en". The position of each code is the culturaId it selects.
    ''' </summary>
    Private cultureDisponibili() As String = {culturaIT, culturaEN}
    Private sepNumeri As String
    ''' <summary>
    ''' Path of the settings file, set by loadCultura or saveCultura and used by every other read
    ''' and write; it is Nothing until one of them runs.
    ''' </summary>
    Private filen As String
    ''' <summary>
    ''' Values 0 to 21 are row numbers in keys, so a member added here needs a row at the same
    ''' position in that table.
    ''' </summary>
    Enum keyPos As Integer
        Descrizione
        Working_Dir
        Sound_SMS
        DBpath
        CSVpath
        Modem_portn
        Modem_baud
        Modem_parity
        CentroServiziNumero
        CentroServiziPrefisso
        CentroServiziOn
        Pin
        PinOn
        Seriale_Locale_portn
        email_indirizzo
        pop3_server
        pop3_tcpPort
        pop3_user
        pop3_psw
        backup_sms
        backup_email
        backup_ftp
    End Enum
    ''' <summary>
    ''' Each row holds Italian section, Italian key, English section, English key, then the default
    ''' value for Italian and for English; getSecKey picks the columns from culturaId.
    ''' </summary>
    Private keys(,) As String = { _
          {"CONFIGURAZIONE PROGETTO DATASTORE", "DESCRIZIONE", "DATASTORE PROJECT SETTINGS", "DESCRIPTION", "", ""}, _
          {"CONFIGURAZIONE PROGETTO DATASTORE", "DIRECTORY DI LAVORO", "DATASTORE PROJECT SETTINGS", "WORKING DIRECTORY", "", ""}, _
         {"CONFIGURAZIONE PROGETTO DATASTORE", "FILE SUONO SMS", "DATASTORE PROJECT SETTINGS", "SMS SOUND FILE", "", ""}, _
         {"CONFIGURAZIONE PROGETTO DATASTORE", "PERCORSO DATABASE", "DATASTORE PROJECT SETTINGS", "DATABASE PATH", "", ""}, _
         {"CONFIGURAZIONE PROGETTO DATASTORE", "PERCORSO FILE .CSV", "DATASTORE PROJECT SETTINGS", ".CSV FILES PATH", "", ""}, _
         {"CONFIGURAZIONE PROGETTO DATASTORE", "PORTA SERIALE MODEM", "DATASTORE PROJECT SETTINGS", "MODEM SERIAL PORT NUMBER", "", ""}, _
         {"CONFIGURAZIONE PROGETTO DATASTORE", "VELOCITA' MODEM", "DATASTORE PROJECT SETTINGS", "MODEM BAUD", "9600 Baud", "9600 Baud"}, _
         {"CONFIGURAZIONE PROGETTO DATASTORE", "PARITA' MODEM", "DATASTORE PROJECT SETTINGS", "MODEM PARITY", "Nessuna", "None"}, _
         {"CONFIGURAZIONE PROGETTO DATASTORE", "NUMERO TELEFONICO CENTRO SERVIZI", "DATASTORE PROJECT SETTINGS", "CENTRE SERVICES TELEPHONE NUMBER", "", ""}, _
         {"CONFIGURAZIONE PROGETTO DATASTORE", "PREFISSO NUMERO TELEFONICO CENTRO SERVIZI", "DATASTORE PROJECT SETTINGS", "PREFIX CENTRE SERVICES TELEPHONE NUMBER", "+39", "+39"}, _
          {"CONFIGURAZIONE PROGETTO DATASTORE", "NUMERO TELEFONICO CENTRO SERVIZI ATTIVO", "DATASTORE PROJECT SETTINGS", "CENTRE SERVICES TELEPHONE NUMBER ENABLED", "0", "0"}, _
          {"CONFIGURAZIONE PROGETTO DATASTORE", "CODICE PIN", "DATASTORE PROJECT SETTINGS", "PIN CODE", "", ""}, _
          {"CONFIGURAZIONE PROGETTO DATASTORE", "CODICE PIN ATTIVO", "DATASTORE PROJECT SETTINGS", "PIN CODE ENABLED", "0", "0"}, _
          {"CONFIGURAZIONE PROGETTO DATASTORE", "PORTA SERIALE LOCALE", "DATASTORE PROJECT SETTINGS", "LOCAL SERIAL PORT", "", ""}, _
          {"CONFIGURAZIONE PROGETTO DATASTORE", "INDIRIZZO EMAIL", "DATASTORE PROJECT SETTINGS", "EMAIL ADDRESS", "", ""}, _
          {"CONFIGURAZIONE PROGETTO DATASTORE", "POP3 SERVER", "DATASTORE PROJECT SETTINGS", "POP3 SERVER", "", ""}, _
          {"CONFIGURAZIONE PROGETTO DATASTORE", "POP3 PORTA TCP", "DATASTORE PROJECT SETTINGS", "POP3 TCP PORT", "", ""}, _
          {"CONFIGURAZIONE PROGETTO DATASTORE", "POP3 UTENTE", "DATASTORE PROJECT SETTINGS", "POP3 USER", "", ""}, _
          {"CONFIGURAZIONE PROGETTO DATASTORE", "POP3 PASSWORD", "DATASTORE PROJECT SETTINGS", "POP3 PASSWORD", "", ""}, _
          {"CONFIGURAZIONE PROGETTO DATASTORE", "BACKUP SMS", "DATASTORE PROJECT SETTINGS", "SMS BACKUP", "0", "0"}, _
          {"CONFIGURAZIONE PROGETTO DATASTORE", "BACKUP EMAIL", "DATASTORE PROJECT SETTINGS", "EMAIL BACKUP", "0", "0"}, _
          {"CONFIGURAZIONE PROGETTO DATASTORE", "BACKUP FTP", "DATASTORE PROJECT SETTINGS", "FTP BACKUP", "0", "0"} _
    }
    ''' <summary>
    ''' Name of the section holding the stations, one entry per culture, chosen by culturaId.
    ''' </summary>
    Private secRTUs() As String = {"STAZIONI DATASTORE", "DATASTORE STATIONS"}
    Private keyFile() As String = {"PERCORSO FILE", "FILE PATH"}

    ' sezione Cultura
    Public Function loadCultura(filename As String) As Boolean
        ' filen is stored before the culture check, so it is set even when the function returns
        ' False.
        filen = filename
        cultura = INI_LEGGI(filename, secCultura, keyCultura, "")
        sepNumeri = INI_LEGGI(filename, secCultura, keyDP, "")
        ' The loop runs from 1 and uses i - 1 as the index. A code that matches no entry returns
        ' False and leaves culturaId at its previous value.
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
        ' Nothing is written when cult is not an available code. On a match the culture and
        ' separator are written to LANG and culturaId switches at once, so later keys use that
        ' language.
        For i = 1 To cultureDisponibili.Length
            If cult = cultureDisponibili(i - 1) Then
                culturaId = i - 1
                sepNumeri = separatoreDecimale
                INI_SCRIVI(filename, secCultura, keyCultura, cult)
                INI_SCRIVI(filename, secCultura, keyDP, separatoreDecimale)
                Return True
            End If
        Next
        Return False
    End Function
    Private Function getSecKey(v As Integer) As String()
        Dim sk(2) As String
        ' Section and key sit at columns 2*culturaId and 2*culturaId+1, and the default at
        ' 4+culturaId. For culturaId 1 and keyPos.Modem_baud (row 6) this gives "DATASTORE PROJECT
        ' SETTINGS", "MODEM BAUD" and "9600 Baud".
        sk(0) = keys(v, 0 + culturaId * 2)
        sk(1) = keys(v, 1 + culturaId * 2)
        sk(2) = keys(v, 4 + culturaId * 1) ' cultura di default
        Return sk
    End Function
    Private Function readKey(v As Integer) As String
        Dim sk() As String = getSecKey(v)
        ' The per-culture default from the table is passed as INI_LEGGI's last argument.
        Return INI_LEGGI(filen, sk(0), sk(1), sk(2))
    End Function
    Private Sub writeKey(v As Integer, str As String)
        Dim sk() As String = getSecKey(v)
        ' Only section and key are needed on write; the default column from getSecKey is not used
        ' here.
        INI_SCRIVI(filen, sk(0), sk(1), str)
    End Sub
    Private Function toBool(s As String) As Boolean
        ' CInt needs numeric text, so an empty or non-numeric stored value throws. Any nonzero
        ' number, such as "1" or "-1", counts as True.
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
        ' Booleans are stored as "1" or "0", which toBool reads back.
        Return String.Format("{0}", val)
    End Function
    ' Descrizione
    Public Function load_Descrizione() As String
        Dim s As String = readKey(keyPos.Descrizione)
        Return s
    End Function
    Public Sub save_Descrizione(ByRef d As String)
        writeKey(keyPos.Descrizione, d)
    End Sub
    ' working dir
    Public Function load_Working_Dir() As String
        Dim s As String = readKey(keyPos.Working_Dir)
        Return s
    End Function
    Public Sub save_Working_Dir(ByRef d As String)
        writeKey(keyPos.Working_Dir, d)
    End Sub
    ' file suono SMS
    Public Function load_Sound_SMS() As String
        Dim s As String = readKey(keyPos.Sound_SMS)
        Return s
    End Function
    Public Sub save_Sound_SMS(ByRef d As String)
        writeKey(keyPos.Sound_SMS, d)
    End Sub
    ' DBpath
    Public Function load_DBpath() As String
        Dim s As String = readKey(keyPos.DBpath)
        Return s
    End Function
    Public Sub save_DBpath(ByRef d As String)
        writeKey(keyPos.DBpath, d)
    End Sub
    ' CSVpath
    Public Function load_CSVpath() As String
        Dim s As String = readKey(keyPos.CSVpath)
        Return s
    End Function
    Public Sub save_CSVpath(ByRef d As String)
        writeKey(keyPos.CSVpath, d)
    End Sub
    ' Serial port
    Public Function load_Modem_portn() As String
        Dim s As String = readKey(keyPos.Modem_portn)
        Return s
    End Function
    Public Sub save_Modem_portn(ByRef s As String)
        writeKey(keyPos.Modem_portn, s)
    End Sub
    ' Serial Baud
    Dim bauds(,) As String = { _
      {"1200 Baud", "1200 Baud"}, _
      {"2400 Baud", "2400 Baud"}, _
      {"4800 Baud", "4800 Baud"}, _
      {"9600 Baud", "9600 Baud"}, _
      {"14400 Baud", "14400 Baud"}, _
      {"19200 Baud", "19200 Baud"}, _
      {"38400 Baud", "38400 Baud"}, _
       {"57600 Baud", "57600 Baud"}, _
       {"115200 Baud", "115200 Baud"} _
    }
    ''' <summary>
    ''' Baud is stored as the text of a row of bauds in the current language, and d is that row
    ''' index from 0 to 8. For example, 3 is stored as "9600 Baud", and a value outside that range
    ''' throws IndexOutOfRangeException.
    ''' </summary>
    Private Function encodeBaud(ByVal d As Integer) As String
        Return bauds(d, culturaId)
    End Function
    Private Function decodeBaud(ByVal s As String) As Integer
        ' Reverse lookup in the current culture's column; text that is in no row gives -1.
        For i = 0 To bauds.GetLength(0) - 1
            If bauds(i, culturaId) = s Then Return i
        Next
        Return -1
    End Function
    Public Function load_Modem_baud() As Integer
        Dim s As String = readKey(keyPos.Modem_baud)
        ' The result is a row index into bauds, or -1 when the stored text matches no row.
        Return decodeBaud(s)
    End Function
    Public Sub save_Modem_baud(ByRef d As Integer)
        writeKey(keyPos.Modem_baud, encodeBaud(d))
    End Sub

    ' Parity
    Dim paritys(,) As String = {
        {"Nessuna", "None"}, _
      {"Pari", "Even"}, _
      {"Dispari", "Odd"} _
    }
    ''' <summary>
    ''' Parity text differs by language: index 1 is written as "Pari" under "it" and "Even" under
    ''' "en". d must be 0 to 2.
    ''' </summary>
    Private Function encodeParity(ByVal d As Integer) As String
        Return paritys(d, culturaId)
    End Function
    Private Function decodeParity(ByVal s As String) As Integer
        For i = 0 To paritys.GetLength(0) - 1
            ' Only the current culture's column is searched, so a value written under the other
            ' culture returns -1. For example, "Pari" read with culturaId 1 gives -1.
            If paritys(i, culturaId) = s Then Return i
        Next
        Return -1
    End Function
    Public Function load_Modem_parity() As Integer
        Dim s As String = readKey(keyPos.Modem_parity)
        Return decodeParity(s)
    End Function
    Public Sub save_Modem_parity(ByRef d As Integer)
        writeKey(keyPos.Modem_parity, encodeParity(d))
    End Sub

    ' NumeroCentroServizi
    Public Function load_CentroServiziNumero() As String
        Dim s As String = readKey(keyPos.CentroServiziNumero)
        Return s
    End Function
    Public Sub save_CentroServiziNumero(ByRef d As String)
        writeKey(keyPos.CentroServiziNumero, d)
    End Sub
    ' CentroServiziPrefisso 
    Public Function load_CentroServiziPrefisso() As String
        Dim s As String = readKey(keyPos.CentroServiziPrefisso)
        Return s
    End Function
    Public Sub save_CentroServiziPrefisso(ByRef d As String)
        writeKey(keyPos.CentroServiziPrefisso, d)
    End Sub
    ' CentroServiziOn
    Public Function load_CentroServiziOn() As Boolean
        ' Read through toBool, so the stored text must be numeric; the table default for this key
        ' is "0".
        Dim s As String = readKey(keyPos.CentroServiziOn)
        Return toBool(s)
    End Function
    Public Sub save_CentroServiziOn(ByRef d As Boolean)
        Dim s As String = toStrBool(d)
        writeKey(keyPos.CentroServiziOn, s)
    End Sub
    ' PIN code
    Public Function load_Pin() As String
        Dim s As String = readKey(keyPos.Pin)
        Return s
    End Function
    Public Sub save_Pin(ByRef d As String)
        writeKey(keyPos.Pin, d)
    End Sub
    ' PinOn
    Public Function load_PinOn() As Boolean
        Dim s As String = readKey(keyPos.PinOn)
        Return toBool(s)
    End Function
    Public Sub save_PinOn(ByRef d As Boolean)
        Dim s As String = toStrBool(d)
        writeKey(keyPos.PinOn, s)
    End Sub

    ' Seriale Locale porta COM
    Public Function load_Seriale_Locale_portn() As String
        Dim s As String = readKey(keyPos.Seriale_Locale_portn)
        Return s
    End Function
    Public Sub save_Seriale_Locale_portn(ByRef s As String)
        writeKey(keyPos.Seriale_Locale_portn, s)
    End Sub

    ' indirizzo email
    Public Function load_email_indirizzo() As String
        Dim s As String = readKey(keyPos.email_indirizzo)
        Return s
    End Function
    Public Sub save_email_indirizzo(ByRef d As String)
        writeKey(keyPos.email_indirizzo, d)
    End Sub
    ' pop3_server
    Public Function load_pop3_server() As String
        Dim s As String = readKey(keyPos.pop3_server)
        Return s
    End Function
    Public Sub save_pop3_server(ByRef d As String)
        writeKey(keyPos.pop3_server, d)
    End Sub
    ' pop3_tcpPort
    Public Function load_pop3_tcpPort() As String
        ' The TCP port is kept and returned as text, with no numeric conversion.
        Dim s As String = readKey(keyPos.pop3_tcpPort)
        Return s
    End Function
    Public Sub save_pop3_tcpPort(ByRef d As String)
        writeKey(keyPos.pop3_tcpPort, d)
    End Sub
    'pop3_user
    Public Function load_pop3_user() As String
        Dim s As String = readKey(keyPos.pop3_user)
        Return s
    End Function
    Public Sub save_pop3_user(ByRef d As String)
        writeKey(keyPos.pop3_user, d)

    End Sub
    'pop3_psw
    Public Function load_pop3_psw() As String
        Dim s As String = readKey(keyPos.pop3_psw)
        Return s
    End Function
    Public Sub save_pop3_psw(ByRef d As String)
        writeKey(keyPos.pop3_psw, d)
    End Sub

    ' backup_sms
    Public Function load_backup_sms() As Boolean
        Dim s As String = readKey(keyPos.backup_sms)
        ' Like the other flags, stored as "0" or "1", with "0" as the table default.
        Return toBool(s)
    End Function
    Public Sub save_backup_sms(ByRef d As Boolean)
        Dim s As String = toStrBool(d)
        writeKey(keyPos.backup_sms, s)
    End Sub
    ' backup_email
    Public Function load_backup_email() As Boolean
        Dim s As String = readKey(keyPos.backup_email)
        Return toBool(s)
    End Function
    Public Sub save_backup_email(ByRef d As Boolean)
        Dim s As String = toStrBool(d)
        writeKey(keyPos.backup_email, s)
    End Sub
    ' backup_ftp
    Public Function load_backup_ftp() As Boolean
        Dim s As String = readKey(keyPos.backup_ftp)
        Return toBool(s)
    End Function
    Public Sub save_backup_ftp(ByRef d As Boolean)
        Dim s As String = toStrBool(d)
        writeKey(keyPos.backup_ftp, s)
    End Sub
    ' RTUs
    Public Function load_Stazioni() As String()
        ' Uses the two-argument INI_LEGGI overload on the current culture's stations section and
        ' returns its array as it comes.
        Return INI_LEGGI(filen, secRTUs(culturaId))
    End Function
    Public Function load_Stazione_File(stazione As String) As String
        ' Each station is a key in the stations section whose value is a file path; an empty
        ' string is passed as the last argument.
        Return INI_LEGGI(filen, secRTUs(culturaId), stazione, "")
    End Function
    Public Sub save_Stazione_File(stazione As String, filepath As String)
        ' Writes under the current culture's section, so a station saved under one language is not
        ' found by load_Stazione_File under the other.
        INI_SCRIVI(filen, secRTUs(culturaId), stazione, filepath)
    End Sub

End Class
