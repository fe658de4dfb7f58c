Imports System
Imports System.IO

Public Class clsINI


    ''' <summary>
    ''' Returns the key names of the first section with the given name, in file order and with
    ''' duplicates kept. A missing file, a missing section or a header without "]" gives an empty
    ''' array.
    ''' </summary>
    Public Shared Function INIRead(ByVal INIPath As String, ByVal SectionName As String) As String()

        Dim KeysList() As String = New String() {} 'Qui c'è la lista delle chiavi del file di testo
        Dim SectionFound As Boolean 'Questa variabile permette di determinare se la sezione richiesta è stata trovata
        Dim SectionPosition As Integer 'E' la linea sulla quale è posta la sezione
        Dim EndSectionPosition As Integer 'E' la linea della prossima sezione

        'LEGENDA: 
        'La sezione gestisce il nome delle sezioni come tali (a sinistra [];a destra ] segue a capo)
        'La chiave è la key=value (la chiave è la parte prima dell'uguale della riga)

        Try

            Dim L() As String 'Qui c'è il file di testo spezzettato in linee(L())

            L = File.ReadAllLines(INIPath) 'Leggo il file di testo

            SectionFound = False 'Non ho ancora trovato la sezione

            Dim TextLine As String 'In questa variabile c'è il testo della linea attualmente analizzata

            'Qui cerco la sezione come tale
            For SectionPosition = 0 To L.Length - 1
                TextLine = L(SectionPosition).Trim 'Prendo la linea analizzata
                If TextLine.StartsWith("[") Then 'Se è una sezione...
                    Dim thisSection As String = getSezione(TextLine) 'Prendo la sezione
                    If (thisSection = SectionName) Then ' Se la sezione corrisponde a quella richiesta...
                        SectionFound = True 'Ho trovato la sezione
                        Exit For
                    End If
                End If
            Next

            ' If no section matched, SectionFound stays False and this loop adds nothing.
            For EndSectionPosition = (SectionPosition + 1) To (L.Length - 1)
                If SectionFound Then 'Quando ho trovato la sezione
                    TextLine = L(EndSectionPosition).Trim
                    If (TextLine.StartsWith("[")) Then 'Quando arrivo alla prossima sezione
                        Return KeysList 'Qui ha già finito
                    End If
                    ' Any line containing "=" counts as a key, including lines that start with
                    ' ";".
                    Dim EqualPosition As Integer = TextLine.IndexOf("=")
                    'Cerco le linee che hanno il segno di uguale
                    If (EqualPosition <> -1) Then
                        Dim KeyName As String = getKey(TextLine) 'Nome della chiave
                        ' Grows the array by one: the new upper bound equals the old length.
                        ReDim Preserve KeysList(KeysList.Length)
                        KeysList(KeysList.Length - 1) = KeyName
                    End If
                End If
            Next
            Return KeysList
        Catch
            Return KeysList 'In qualche modo non riesce a trovarlo... meglio che si fermi qua!
        End Try
    End Function


    ''' <param name="INIPath">Percorso del file INI da strapazzare di poteri personali ;-)</param>
    ''' <param name="SectionName">La sezione da leggere</param>
    ''' <param name="KeyName">La chiave da leggere</param>
    ''' <param name="DefaultValue">Questo è il caro valore di default</param>
    Public Shared Function INIRead(ByVal INIPath As String, ByVal SectionName As String, ByVal KeyName As String, ByVal DefaultValue As String) As String
        'Questa sub serve per leggere dal file INI il valore richiesto, oppure
        'se non lo trova ritornare un valore di default
        Try
            ' Only the first section with the requested name is searched: the next header ends the
            ' search and gives DefaultValue. Within it the first matching key wins.
            Dim L() As String = File.ReadAllLines(INIPath) 'Leggo il file di testo
            Dim SectionFound As Boolean = False 'Non ho ancora trovato la sezione

            For SectionPosition As Integer = 0 To L.Length - 1
                Dim TextLine As String = L(SectionPosition).Trim
                Dim CommentPosition As Integer = TextLine.IndexOf(";") 'Cerco se la linea è commentata
                If (TextLine.StartsWith("[")) Then 'Se è una sezione...
                    Dim thisSection As String = getSezione(TextLine) 'Prendo la sezione
                    If (thisSection = SectionName) Then 'Se è quella richiesta...
                        SectionFound = True 'Quindi l'ho trovata...
                        Continue For
                    ElseIf SectionFound Then
                        Return DefaultValue 'Fine della sezione: la chiave non c'è
                    End If
                End If
                If SectionFound Then 'Se ho trovato la sezione
                    Dim EqualPosition As Integer = TextLine.IndexOf("=")
                    'Cerco le linee che hanno il segno di uguale
                    If (EqualPosition <> -1) Then
                        Dim KeyName1 As String = getKey(TextLine) 'Leggo il nome della chiave
                        If (KeyName1 = KeyName) Then 'Se corrisponde
                            ' The value is everything after the first "=", trimmed, so it may
                            ' itself contain "="; e.g. "A = x=1" gives key "A" and value "x=1".
                            Dim KeyValue As String = getValue(TextLine) 'Allora leggo il valore
                            Return KeyValue
                        End If
                    End If
                End If
            Next
            Return DefaultValue
        Catch
            ' A missing file or a header without "]" also gives DefaultValue.
            Return DefaultValue
        End Try
    End Function

    ''' <param name="INIPath">Percorso del file INI da strapazzare di poteri personali ;-)</param>
    ''' <param name="SectionName">Sezione da scrivere</param>
    ''' <param name="KeyName">Chiave da scrivere</param>
    ''' <param name="TheValue">Valore da scrivere</param>
    Public Shared Sub INIWrite(ByVal INIPath As String, ByVal SectionName As String, ByVal KeyName As String, ByVal TheValue As String)
        'Questa sub serve per scrivere un valore nel file ini, e se la chiave ed
        '/o la sezione non esistono le crea
        Try

            ' A new file holds just the header and the key line. Any exception in this method is
            ' swallowed: nothing is written and the caller is not told.
            If Not (File.Exists(INIPath)) Then 'Se il file non esiste lo creo
                Dim L1(1) As String
                L1(0) = "[" & SectionName & "]"
                L1(1) = KeyName & "=" & TheValue
                File.WriteAllLines(INIPath, L1)
                Exit Sub
            End If

            'Adesso cerchiamo la sezione, la chiave ed il valore...
            Dim L() As String = File.ReadAllLines(INIPath) 'Leggo il file di testo
            Dim SectionFound As Boolean = False 'Non ho ancora trovato la sezione


            Dim SectionPosition As Integer
            ' Only the first header named SectionName is used; the write always goes there.
            For SectionPosition = 0 To L.Length - 1
                Dim TextLine As String = L(SectionPosition).Trim
                Dim CommentPosition As Integer = TextLine.IndexOf(";") 'Cerco se la linea è commentata
                If (TextLine.StartsWith("[")) Then 'Se è una sezione...
                    Dim thisSection As String = getSezione(TextLine) 'Prendo la sezione
                    If (thisSection = SectionName) Then 'Se è quella richiesta...
                        SectionFound = True 'Quindi l'ho trovata...
                        Exit For
                    End If
                End If
            Next

            If SectionFound Then
                For KeyPosition As Integer = SectionPosition + 1 To L.Length - 1
                    Dim TextLine As String = L(KeyPosition).Trim
                    ' The next header was reached without finding the key, so the key is inserted
                    ' just before that header. E.g. {"[A]","x=1","[B]"} with y=2: L grows to 4
                    ' slots, "[B]" moves to index 3 and "y=2" takes index 2.
                    If (TextLine.StartsWith("[")) Then
                        'Devo fare un inserimento nella sezione...
                        Dim Lines As Integer = L.Length
                        ReDim Preserve L(0 To Lines)
                        For i As Integer = Lines To KeyPosition + 1 Step -1
                            L(i) = L(i - 1)
                        Next
                        Dim s As String = KeyName & "=" & TheValue
                        L(KeyPosition) = s
                        File.WriteAllLines(INIPath, L)
                        Exit Sub
                    End If
                    Dim EqualPosition As Integer = TextLine.IndexOf("=")
                    'Cerco le linee che hanno il segno di uguale
                    If (EqualPosition <> -1) Then
                        Dim KeyName1 As String = getKey(TextLine) 'Leggo il nome della chiave
                        If (KeyName1 = KeyName) Then 'Se corrisponde...
                            'Ho trovato una chiave uguale a quella che voglio scrivere
                            Dim Newv As String = KeyName & "=" & TheValue
                            ' Rewritten as Key=Value without spaces; the old line's spacing and
                            ' any extra text after the value are lost.
                            L(KeyPosition) = Newv
                            File.WriteAllLines(INIPath, L)
                            Exit Sub
                        End If
                    End If
                Next
            End If


            ' Here the section was found but is the last in the file and lacks the key, so the
            ' line is appended at the end.
            If (SectionFound) Then
                'Non ho scritto nella sezione: quindi vorrà dire che devo creare
                'una chiave...
                ReDim Preserve L(L.Length)
                L(L.Length - 1) = KeyName & "=" & TheValue
            Else
                'Non ho creato la chiave... vuol dire che devo creare la sezione
                'e la chiave!
                ReDim Preserve L(L.Length + 1)
                ' Grows by two slots: header, then key line, both at the end of the file.
                L(L.Length - 2) = "[" & SectionName & "]"
                L(L.Length - 1) = KeyName & "=" & TheValue
            End If
            'Scrivo il tutto nel file INI.
            File.WriteAllLines(INIPath, L)

        Catch
            'Se qualcosa fosse andato male qui ci entro...
        End Try
    End Sub

    Private Shared Function getSezione(ByVal s As String) As String
        Dim p1, p2 As Integer
        p1 = s.IndexOf("[")
        p2 = s.IndexOf("]")
        ' Returns the text between the first "[" and the first "]", e.g. "[LANG]" gives "LANG".
        ' Without "]" the length is negative and Substring throws, which the callers' Catch turns
        ' into not found or no write.
        Dim sez As String = s.Substring(p1 + 1, p2 - p1 - 1)
        Return sez
    End Function

    Private Shared Function getKey(ByVal s As String) As String
        Dim p As Integer
        p = s.IndexOf("=")
        ' Callers check for "=" first; without it Substring(0, -1) would throw.
        Dim k As String = s.Substring(0, p).Trim
        Return k
    End Function

    Private Shared Function getValue(ByVal s As String) As String
        Dim p As Integer
        p = s.IndexOf("=")
        Dim v As String = s.Substring(p + 1).Trim
        Return v
    End Function

    Public Shared Sub INI_SCRIVI(ByVal pstrFile As String, ByVal pstrSezione As String, ByVal pstrChiave As String, ByVal pstrValore As String)

        Dim file As String = pstrFile
        ' Every call reads and rewrites the whole file; several saves in a row mean several full
        ' rewrites.
        INIWrite(file, pstrSezione, pstrChiave, pstrValore)

    End Sub

    Public Shared Function INI_LEGGI(ByVal pstrFile As String, ByVal pstrSezione As String, ByVal pstrChiave As String, ByVal pstrDefault As String) As String
        'Questa funzione restituisce il valore presente nella chiave associata
        'all'interno della sezione, oppure il valore di default se la chiave non esiste
        Dim val As String = ""
        Dim FileVer As String = pstrFile
        ' Every call reads the whole file again.
        val = INIRead(FileVer, pstrSezione, pstrChiave, pstrDefault)
        Return val

    End Function

    Public Shared Function INI_LEGGI(ByVal pstrFile As String, ByVal pstrSezione As String) As String()

        'Questa funzione restituisce la lista delle chiavi presenti
        'all'interno della sezione...
        Dim val() As String = New String() {}
        Dim FileVer As String = pstrFile
        val = INIRead(FileVer, pstrSezione)
        Return val

    End Function

End Class
