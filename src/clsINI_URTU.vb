Imports System.Threading

Public Class clsINI_URTU

    Private cultura As String
    ''' <summary>
    ''' Index into cultureDisponibili: 0 selects the Italian columns of keys and 1 the English ones.
    ''' It stays 0 until a recognised language is loaded or saved.
    ''' </summary>
    Private culturaId As Integer

    ''' <summary>
    ''' Position in this array becomes culturaId, so the order must match the column layout of keys,
    ''' with Italian first. Shared fields are initialised before any instance exists, so the array
    ''' holds "it" and "en".
    ''' </summary>
    Private cultureDisponibili() As String = {culturaIT, culturaEN}

    Private sepNumeri As String
    Private filen As String

    ''' <summary>
    ''' One row per keyPos member, in the same order. The columns are: Italian section, Italian key,
    ''' English section, English key, Italian default, English default. Adding a setting needs a row
    ''' here and an enum member at the same position.
    ''' </summary>
    Private keys(,) As String

    ''' <summary>
    ''' Each member's value is its row index in keys, from 0 to 29; getSecKey uses the value
    ''' directly as that index.
    ''' </summary>
    Enum keyPos
        Sensore1_offset
        Sensore1_span
        Sensore1_unitaMisura
        Sensore1_descrizione
        Sensore2_offset
        Sensore2_span
        Sensore2_unitaMisura
        Sensore2_descrizione
        Ingresso1_descrizione
        Ingresso2_descrizione
        Ingresso3_descrizione
        Ingresso4_descrizione
        Uscita1_descrizione
        Uscita2_descrizione
        Totalizzatore1_descrizione
        Totalizzatore1_unitaMisura
        Totalizzatore2_descrizione
        Totalizzatore2_unitaMisura
        Totalizzatore3_descrizione
        Totalizzatore3_unitaMisura
        Totalizzatore4_descrizione
        Totalizzatore4_unitaMisura
        Integratore1_unitaTemporale
        Integratore1_fondoScala
        Integratore2_unitaTemporale
        Integratore2_fondoScala

        Totalizzatori_Divisore_T1
        Totalizzatori_Divisore_T2
        Totalizzatori_Divisore_T3
        Totalizzatori_Divisore_T4

    End Enum

    ''' <summary>
    ''' The language section and its keys have fixed names, so they can be read before culturaId is
    ''' known.
    ''' </summary>
    Private Shared secCultura As String = "LANG"
    Private Shared keyCultura As String = "LANGUAGE"
    Private Shared keyDP As String = "DECIMAL POINT"
    Private Shared strDP As String = "."

    Private Shared culturaIT As String = "it"
    Private Shared culturaEN As String = "en"

    Public Sub New()


        keys = {
                {"CONFIGURAZIONE SENSORE 1 uRTU", "OFFSET", "uRTU SENSOR 1 SETTINGS", "OFFSET", "0.0", "0.0"},
                {"CONFIGURAZIONE SENSORE 1 uRTU", "SPAN", "uRTU SENSOR 1 SETTINGS", "SPAN", "1.0", "1.0"},
                {"CONFIGURAZIONE SENSORE 1 uRTU", "UNITA' DI MISURA", "uRTU SENSOR 1 SETTINGS", "MEASURE UNIT", "", ""},
                {"CONFIGURAZIONE SENSORE 1 uRTU", "DESCRIZIONE", "uRTU SENSOR 1 SETTINGS", "DESCRIPTION", "", ""},
                {"CONFIGURAZIONE SENSORE 2 uRTU", "OFFSET", "uRTU SENSOR 2 SETTINGS", "OFFSET", "0.0", "0.0"},
                {"CONFIGURAZIONE SENSORE 2 uRTU", "SPAN", "uRTU SENSOR 2 SETTINGS", "SPAN", "1.0", "1.0"},
                {"CONFIGURAZIONE SENSORE 2 uRTU", "UNITA' DI MISURA", "uRTU SENSOR 2 SETTINGS", "MEASURE UNIT", "", ""},
                {"CONFIGURAZIONE SENSORE 2 uRTU", "DESCRIZIONE", "uRTU SENSOR 2 SETTINGS", "DESCRIPTION", "", ""},
                {"CONFIGURAZIONE INGRESSO 1 uRTU", "DESCRIZIONE", "uRTU INPUT 1 SETTINGS", "DESCRIPTION", "", ""},
                {"CONFIGURAZIONE INGRESSO 2 uRTU", "DESCRIZIONE", "uRTU INPUT 2 SETTINGS", "DESCRIPTION", "", ""},
                {"CONFIGURAZIONE INGRESSO 3 uRTU", "DESCRIZIONE", "uRTU INPUT 3 SETTINGS", "DESCRIPTION", "", ""},
                {"CONFIGURAZIONE INGRESSO 4 uRTU", "DESCRIZIONE", "uRTU INPUT 4 SETTINGS", "DESCRIPTION", "", ""},
                {"CONFIGURAZIONE USCITA 1 uRTU", "DESCRIZIONE", "uRTU OUTPUT 1 SETTINGS", "DESCRIPTION", "", ""},
                {"CONFIGURAZIONE USCITA 2 uRTU", "DESCRIZIONE", "uRTU OUTPUT 2 SETTINGS", "DESCRIPTION", "", ""},
                {"CONFIGURAZIONE TOTALIZZATORE 1 uRTU", "DESCRIZIONE", "uRTU TOTALIZER 1 SETTINGS", "DESCRIPTION", "", ""},
                {"CONFIGURAZIONE TOTALIZZATORE 1 uRTU", "UNITA' DI MISURA", "uRTU TOTALIZER 1 SETTINGS", "MEASURE UNIT", "", ""},
                {"CONFIGURAZIONE TOTALIZZATORE 2 uRTU", "DESCRIZIONE", "uRTU TOTALIZER 2 SETTINGS", "DESCRIPTION", "", ""},
                {"CONFIGURAZIONE TOTALIZZATORE 2 uRTU", "UNITA' DI MISURA", "uRTU TOTALIZER 2 SETTINGS", "MEASURE UNIT", "", ""},
                {"CONFIGURAZIONE TOTALIZZATORE 3 uRTU", "DESCRIZIONE", "uRTU TOTALIZER 3 SETTINGS", "DESCRIPTION", "", ""},
                {"CONFIGURAZIONE TOTALIZZATORE 3 uRTU", "UNITA' DI MISURA", "uRTU TOTALIZER 3 SETTINGS", "MEASURE UNIT", "", ""},
                {"CONFIGURAZIONE TOTALIZZATORE 4 uRTU", "DESCRIZIONE", "uRTU TOTALIZER 4 SETTINGS", "DESCRIPTION", "", ""},
                {"CONFIGURAZIONE TOTALIZZATORE 4 uRTU", "UNITA' DI MISURA", "uRTU TOTALIZER 4 SETTINGS", "MEASURE UNIT", "", ""},
                {"CONFIGURAZIONE INTEGRATORE 1 uRTU", "UNITA' TEMPORALE", "uRTU ANALOG TOTALIZER 1 SETTINGS", "TIME UNIT", "1.0", "1.0"},
                {"CONFIGURAZIONE INTEGRATORE 1 uRTU", "FONDO SCALA", "uRTU ANALOG TOTALIZER 1 SETTINGS", "FULL SCALE", "1.0", "1.0"},
                {"CONFIGURAZIONE INTEGRATORE 2 uRTU", "UNITA' TEMPORALE", "uRTU ANALOG TOTALIZER 2 SETTINGS", "TIME UNIT", "1.0", "1.0"},
                {"CONFIGURAZIONE INTEGRATORE 2 uRTU", "FONDO SCALA", "uRTU ANALOG TOTALIZER 2 SETTINGS", "FULL SCALE", "1.0", "1.0"},
                {"CONFIGURAZIONE TOTALIZZATORI", "DIVISORE TOTALIZZATORE 1", "TOTALIZERS SETTINGS", "TOTALIZER 1 DIVISOR", "1.0", "1.0"},
                {"CONFIGURAZIONE TOTALIZZATORI", "DIVISORE TOTALIZZATORE 2", "TOTALIZERS SETTINGS", "TOTALIZER 2 DIVISOR", "1.0", "1.0"},
                {"CONFIGURAZIONE TOTALIZZATORI", "DIVISORE TOTALIZZATORE 3", "TOTALIZERS SETTINGS", "TOTALIZER 3 DIVISOR", "1.0", "1.0"},
                {"CONFIGURAZIONE TOTALIZZATORI", "DIVISORE TOTALIZZATORE 4", "TOTALIZERS SETTINGS", "TOTALIZER 4 DIVISOR", "1.0", "1.0"}
            }


    End Sub

    ''' <summary>
    ''' Sets filen even when the language is not recognised, so the accessors still work afterwards,
    ''' using whatever culturaId held before. It returns True only when the stored language code
    ''' matches an entry of cultureDisponibili.
    ''' </summary>
    Public Function loadCultura(ByVal filename As String) As Boolean

        filen = filename

        cultura = clsINI.INI_LEGGI(filename, secCultura, keyCultura, "")
        ' sepNumeri is read into the field here; the numeric conversions below use strDP and the
        ' current culture instead.
        sepNumeri = clsINI.INI_LEGGI(filename, secCultura, keyDP, "")

        ' The loop runs from 1 and indexes with i - 1, so the first match found sets culturaId to
        ' that code's position. For example, "en" gives 1.
        For i = 1 To cultureDisponibili.Length
            If (cultura = cultureDisponibili(i - 1)) Then
                culturaId = (i - 1)
                Return True
            End If
        Next
        ' An empty, missing or unknown code leaves culturaId unchanged, which is 0 (Italian) on a
        ' fresh instance.
        Return False
    End Function

    ''' <summary>
    ''' Writes the language and decimal-point entries only when cult is one of the available codes.
    ''' An unknown code returns False without touching the file or culturaId, although filen is
    ''' still updated.
    ''' </summary>
    Public Function saveCultura(ByVal filename As String, ByVal cult As String, ByVal separatoreDecimale As String) As Boolean

        filen = filename
        For i = 1 To cultureDisponibili.Length
            If (cult = cultureDisponibili(i - 1)) Then
                culturaId = (i - 1)
                sepNumeri = separatoreDecimale
                clsINI.INI_SCRIVI(filename, secCultura, keyCultura, cult)
                clsINI.INI_SCRIVI(filename, secCultura, keyDP, separatoreDecimale)
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Returns the section, key and default for row v under the active language. The section and
    ''' key use a stride of 2 because they come in pairs, while the default uses a stride of 1.
    ''' Example: for English (culturaId 1) and keyPos.Sensore1_span (row 1), columns 2, 3 and 5 give
    ''' "uRTU SENSOR 1 SETTINGS", "SPAN" and "1.0".
    ''' </summary>
    Private Function getSecKey(ByVal v As Integer) As String()
        Dim arr(2) As String

        arr(0) = keys(v, (0 + (culturaId * 2)))
        arr(1) = keys(v, (1 + (culturaId * 2)))
        arr(2) = keys(v, (4 + (culturaId * 1)))

        Return arr
    End Function

    ''' <summary>
    ''' Reads from the file set by the last loadCultura or saveCultura call, passing the
    ''' language-specific default from getSecKey as the last argument. Values saved under one
    ''' language sit under different section and key names from the other language's.
    ''' </summary>
    Private Function readKey(ByVal v As Integer) As String

        Dim arr() As String = getSecKey(v)
        Return clsINI.INI_LEGGI(filen, arr(0), arr(1), arr(2))

    End Function

    ''' <summary>
    ''' The write goes to the section and key of the active language only. Entries already stored
    ''' under the other language's names are left as they are.
    ''' </summary>
    Private Sub writeKey(ByVal v As Integer, ByVal str As String)

        Dim arr() As String = getSecKey(v)
        clsINI.INI_SCRIVI(filen, arr(0), arr(1), str)

    End Sub


    Private Function toBool(ByVal s As String) As Boolean

        Dim i As Integer = CInt(s)
        If (i <> 0) Then
            Return True
        End If

        Return False
    End Function


    Private Function toStrBool(ByVal b As Boolean) As String
        Dim i As Integer
        If (b = True) Then
            i = 1
        Else
            i = 0
        End If
        Return String.Format("{0}", i)
    End Function

    ''' <summary>
    ''' Converts a stored value written with '.' into the current culture's form, then parses it
    ''' with CDbl. Example: under a culture whose separator is ',', "1.5" becomes "1,5" and parses
    ''' to 1.5. Under a culture using '.', the replace changes nothing.
    ''' </summary>
    Private Function toDouble(ByVal s As String) As Double

        Dim strD As String = Thread.CurrentThread.CurrentCulture.NumberFormat.CurrencyDecimalSeparator
        s = s.Replace(strDP, strD)

        ' CDbl throws on an empty or non-numeric string, so a numeric key stored as empty makes
        ' the matching load_ method throw.
        Return CDbl(s)
    End Function


    ''' <summary>
    ''' Formats with three fixed decimals, so more digits are rounded away on save. Example: 12.3456
    ''' under a ',' culture gives "12,346", which becomes "12.346".
    ''' </summary>
    Private Function toDoubleStr(ByRef v As Double) As String

        Dim str As String = v.ToString("F3")
        If Application.CurrentCulture.NumberFormat.CurrencyDecimalSeparator = "," Then
            str = str.Replace(",", ".")
        End If
        Return str
    End Function


    Public Sub save_Sensore1_offset(ByRef d As Double)

        writeKey(keyPos.Sensore1_offset, toDoubleStr(d))
    End Sub

    Public Function load_Sensore1_offset() As Double

        Dim s As String = readKey(keyPos.Sensore1_offset)
        Return toDouble(s)
    End Function

    Public Sub save_Sensore1_span(ByRef d As Double)

        writeKey(keyPos.Sensore1_span, toDoubleStr(d))
    End Sub

    Public Function load_Sensore1_span() As Double

        Dim s As String = readKey(keyPos.Sensore1_span)
        Return toDouble(s)
    End Function

    ''' <summary>
    ''' Text settings such as this one are written as given, with no conversion and no check on
    ''' their content.
    ''' </summary>
    Public Sub save_Sensore1_unitaMisura(ByRef d As String)

        writeKey(keyPos.Sensore1_unitaMisura, d)
    End Sub

    ''' <summary>
    ''' Text loads return the raw string, which is the empty default when the key is absent.
    ''' </summary>
    Public Function load_Sensore1_unitaMisura() As String

        Dim s As String = readKey(keyPos.Sensore1_unitaMisura)
        Return s
    End Function

    Public Sub save_Sensore1_descrizione(ByRef d As String)

        writeKey(keyPos.Sensore1_descrizione, d)
    End Sub

    Public Function load_Sensore1_descrizione() As String

        Dim s As String = readKey(keyPos.Sensore1_descrizione)
        Return s
    End Function

    Public Sub save_Sensore2_offset(ByRef d As Double)

        writeKey(keyPos.Sensore2_offset, toDoubleStr(d))
    End Sub

    Public Function load_Sensore2_offset() As Double

        Dim s As String = readKey(keyPos.Sensore2_offset)
        Return toDouble(s)
    End Function

    Public Sub save_Sensore2_span(ByRef d As Double)

        writeKey(keyPos.Sensore2_span, toDoubleStr(d))
    End Sub

    Public Function load_Sensore2_span() As Double

        Dim s As String = readKey(keyPos.Sensore2_span)
        Return toDouble(s)
    End Function

    Public Sub save_Sensore2_unitaMisura(ByRef d As String)

        writeKey(keyPos.Sensore2_unitaMisura, d)
    End Sub

    Public Function load_Sensore2_unitaMisura() As String

        Dim s As String = readKey(keyPos.Sensore2_unitaMisura)
        Return s
    End Function

    Public Sub save_Sensore2_descrizione(ByRef d As String)

        writeKey(keyPos.Sensore2_descrizione, d)
    End Sub

    Public Function load_Sensore2_descrizione() As String

        Dim s As String = readKey(keyPos.Sensore2_descrizione)
        Return s
    End Function


    Public Sub save_Ingresso1_descrizione(ByRef d As String)

        writeKey(keyPos.Ingresso1_descrizione, d)
    End Sub

    Public Function load_Ingresso1_descrizione() As String

        Dim s As String = readKey(keyPos.Ingresso1_descrizione)
        Return s
    End Function

    Public Sub save_Ingresso2_descrizione(ByRef d As String)

        writeKey(keyPos.Ingresso2_descrizione, d)
    End Sub

    Public Function load_Ingresso2_descrizione() As String

        Dim s As String = readKey(keyPos.Ingresso2_descrizione)
        Return s
    End Function

    Public Sub save_Ingresso3_descrizione(ByRef d As String)

        writeKey(keyPos.Ingresso3_descrizione, d)
    End Sub

    Public Function load_Ingresso3_descrizione() As String

        Dim s As String = readKey(keyPos.Ingresso3_descrizione)
        Return s
    End Function

    Public Sub save_Ingresso4_descrizione(ByRef d As String)

        writeKey(keyPos.Ingresso4_descrizione, d)
    End Sub

    Public Function load_Ingresso4_descrizione() As String

        Dim s As String = readKey(keyPos.Ingresso4_descrizione)
        Return s
    End Function

    Public Sub save_Uscita1_descrizione(ByRef d As String)

        writeKey(keyPos.Uscita1_descrizione, d)
    End Sub

    Public Function load_Uscita1_descrizione() As String

        Dim s As String = readKey(keyPos.Uscita1_descrizione)
        Return s
    End Function

    Public Sub save_Uscita2_descrizione(ByRef d As String)

        writeKey(keyPos.Uscita2_descrizione, d)
    End Sub

    Public Function load_Uscita2_descrizione() As String

        Dim s As String = readKey(keyPos.Uscita2_descrizione)
        Return s
    End Function

    Public Sub save_Totalizzatore1_descrizione(ByRef d As String)

        writeKey(keyPos.Totalizzatore1_descrizione, d)
    End Sub

    Public Function load_Totalizzatore1_descrizione() As String

        Dim s As String = readKey(keyPos.Totalizzatore1_descrizione)
        Return s
    End Function

    Public Sub save_Totalizzatore1_unitaMisura(ByRef d As String)

        writeKey(keyPos.Totalizzatore1_unitaMisura, d)
    End Sub

    Public Function load_Totalizzatore1_unitaMisura() As String

        Dim s As String = readKey(keyPos.Totalizzatore1_unitaMisura)
        Return s
    End Function

    Public Sub save_Totalizzatore2_descrizione(ByRef d As String)

        writeKey(keyPos.Totalizzatore2_descrizione, d)
    End Sub

    Public Function load_Totalizzatore2_descrizione() As String

        Dim s As String = readKey(keyPos.Totalizzatore2_descrizione)
        Return s
    End Function

    Public Sub save_Totalizzatore2_unitaMisura(ByRef d As String)

        writeKey(keyPos.Totalizzatore2_unitaMisura, d)
    End Sub

    Public Function load_Totalizzatore2_unitaMisura() As String

        Dim s As String = readKey(keyPos.Totalizzatore2_unitaMisura)
        Return s
    End Function

    Public Sub save_Totalizzatore3_descrizione(ByRef d As String)

        writeKey(keyPos.Totalizzatore3_descrizione, d)
    End Sub

    Public Function load_Totalizzatore3_descrizione() As String

        Dim s As String = readKey(keyPos.Totalizzatore3_descrizione)
        Return s
    End Function

    Public Sub save_Totalizzatore3_unitaMisura(ByRef d As String)

        writeKey(keyPos.Totalizzatore3_unitaMisura, d)
    End Sub

    Public Function load_Totalizzatore3_unitaMisura() As String

        Dim s As String = readKey(keyPos.Totalizzatore3_unitaMisura)
        Return s
    End Function

    Public Sub save_Totalizzatore4_descrizione(ByRef d As String)

        writeKey(keyPos.Totalizzatore4_descrizione, d)
    End Sub

    Public Function load_Totalizzatore4_descrizione() As String

        Dim s As String = readKey(keyPos.Totalizzatore4_descrizione)
        Return s
    End Function

    Public Sub save_Totalizzatore4_unitaMisura(ByRef d As String)

        writeKey(keyPos.Totalizzatore4_unitaMisura, d)
    End Sub

    Public Function load_Totalizzatore4_unitaMisura() As String

        Dim s As String = readKey(keyPos.Totalizzatore4_unitaMisura)
        Return s
    End Function


    ''' <summary>
    ''' The integrator settings follow the same numeric path as the sensor offsets and spans,
    ''' rounded to three decimals when saved.
    ''' </summary>
    Public Sub save_Integratore1_unitaTemporale(ByRef d As Double)

        writeKey(keyPos.Integratore1_unitaTemporale, toDoubleStr(d))
    End Sub

    Public Function load_Integratore1_unitaTemporale() As Double

        Dim s As String = readKey(keyPos.Integratore1_unitaTemporale)
        Return toDouble(s)
    End Function

    Public Sub save_Integratore1_fondoScala(ByRef d As Double)

        writeKey(keyPos.Integratore1_fondoScala, toDoubleStr(d))
    End Sub

    Public Function load_Integratore1_fondoScala() As Double

        Dim s As String = readKey(keyPos.Integratore1_fondoScala)
        Return toDouble(s)
    End Function

    Public Sub save_Integratore2_unitaTemporale(ByRef d As Double)

        writeKey(keyPos.Integratore2_unitaTemporale, toDoubleStr(d))
    End Sub

    Public Function load_Integratore2_unitaTemporale() As Double

        Dim s As String = readKey(keyPos.Integratore2_unitaTemporale)
        Return toDouble(s)
    End Function

    Public Sub save_Integratore2_fondoScala(ByRef d As Double)

        writeKey(keyPos.Integratore2_fondoScala, toDoubleStr(d))
    End Sub

    Public Function load_Integratore2_fondoScala() As Double

        Dim s As String = readKey(keyPos.Integratore2_fondoScala)
        Return toDouble(s)
    End Function


    ''' <summary>
    ''' The divisor settings live under a shared section rather than one per totalizer, and each
    ''' defaults to 1.0. Load and save are listed in the opposite order from the other settings, but
    ''' they work the same way.
    ''' </summary>
    Public Function load_Totalizzatori_Divisore_T1() As Double

        Dim s As String = readKey(keyPos.Totalizzatori_Divisore_T1)
        Return toDouble(s)
    End Function

    Public Sub save_Totalizzatori_Divisore_T1(ByRef d As Double)

        writeKey(keyPos.Totalizzatori_Divisore_T1, toDoubleStr(d))
    End Sub

    Public Function load_Totalizzatori_Divisore_T2() As Double

        Dim s As String = readKey(keyPos.Totalizzatori_Divisore_T2)
        Return toDouble(s)
    End Function

    Public Sub save_Totalizzatori_Divisore_T2(ByRef d As Double)

        writeKey(keyPos.Totalizzatori_Divisore_T2, toDoubleStr(d))
    End Sub

    Public Function load_Totalizzatori_Divisore_T3() As Double

        Dim s As String = readKey(keyPos.Totalizzatori_Divisore_T3)
        Return toDouble(s)
    End Function

    Public Sub save_Totalizzatori_Divisore_T3(ByRef d As Double)

        writeKey(keyPos.Totalizzatori_Divisore_T3, toDoubleStr(d))
    End Sub

    Public Function load_Totalizzatori_Divisore_T4() As Double

        Dim s As String = readKey(keyPos.Totalizzatori_Divisore_T4)
        Return toDouble(s)
    End Function

    ''' <summary>
    ''' Writes to the section name that getSecKey picks for the language active when this is called.
    ''' </summary>
    Public Sub save_Totalizzatori_Divisore_T4(ByRef d As Double)

        writeKey(keyPos.Totalizzatori_Divisore_T4, toDoubleStr(d))
    End Sub


End Class
