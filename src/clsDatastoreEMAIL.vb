' Reads received e-mails through a clsOperazioniProgetto bound to the project and stores their
' contents per station. processEMAILs handles messages 1 to op.nEmails, loading each body and
' subject into the shared fields body and subj. The parsers below read those fields, so they only
' make sense inside that loop. processEMAIL dispatches on the first body line. Two known CSV
' headers are parsed row by row into dates and register values, with the station taken from the
' subject. Any other message looks for a station code in its first line and goes through clsGPsms
' decoding. Most failures are swallowed or only logged.
Imports AxWMPLib
Imports MICRO_RTU_GP_CONFIGURATOR.clsGPsms


Public Class clsDatastoreEMAIL
    Private prj As clsProgetto
    Private op As clsOperazioniProgetto
    ''' <summary>
    ''' Lines of the message being processed, as left by op.getEmailBody. Item 0 is the header line
    ''' and items from 1 onward are data rows.
    ''' </summary>
    Private body As ArrayList
    ''' <summary>
    ''' Subject of the message being processed. Its first four characters are read as a hex station
    ''' code, and it also names the backup file.
    ''' </summary>
    Private subj As String


    Public Sub New(ByRef p As clsProgetto)
        prj = p
        op = New clsOperazioniProgetto()
        op.setProgetto(prj)
    End Sub
    Public Function getEMAILs() As Boolean
        'processa le eventuali eMail ricevute
        Return op.getEMAILs()

    End Function
    ''' <summary>
    '''   leggo le eventuali email non lette, nel caso le gestisco
    ''' </summary>
    Public Sub processEMAILs()
        Dim n, i As Integer
        Dim fname As String

        ' The count is read once before the loop, and messages are addressed from 1, not 0.
        n = op.nEmails
        For i = 1 To n
            op.getEmailBody(i, body, subj)
            If prj.backupEMAIL Then
                Try
                    ' GetFileName drops any directory part of the subject, so the backup always
                    ' lands in workingdir. An empty name, ".", or ".." produces no backup.
                    fname = System.IO.Path.GetFileName(subj)
                    If fname.Length > 0 AndAlso fname <> "." AndAlso fname <> ".." Then
                        fname = System.IO.Path.Combine(prj.workingdir, fname)
                        ' A failed backup is swallowed, and the message is still parsed below.
                        op.getEmailMessage(i).SaveToMIMEEmailFile(fname, True)
                    End If
                Catch ex As Exception
                    'errore nella processEMAILs
                End Try
            End If
            ' Parsing runs for every message, whether or not a backup was written.
            processEMAIL()
        Next

    End Sub
    Private Sub processEMAIL()
        Dim s As String
        Try

            ' An empty body throws here, and the catch below logs the error and drops the message.
            s = CStr(body(0))
            mLog.addLog(My.Resources.DS_email & My.Resources.DS_prima_riga & s)

            ' Only the start of the header line is compared, so extra trailing columns still
            ' match.
            If s.StartsWith("DATE;TIME;AIN1;AIN2") Then
                mLog.addLog(My.Resources.DS_email & My.Resources.DS_File0)

                insertDB_File0()
            ElseIf s.StartsWith("DATE;TIME;STATE;EVENT") Then
                mLog.addLog(My.Resources.DS_email & My.Resources.DS_File1)
                insertDB_File1()
            Else
                mLog.addLog(My.Resources.DS_email & My.Resources.DS_altro)
                ' Only the first line is passed on, so the rest of the body is ignored on this
                ' path.
                insertDB(s)
            End If
        Catch ex As Exception
            'errore processo email ' acq dati da RTU - msg da processare non gestito 
            mLog.addLog(My.Resources.DS_email & My.Resources.DS_errore_eccezione & " : " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Takes the first "/", then the first ":" after it, and reads the four characters following
    ''' that colon as hexadecimal. For example, "x/ab:0A1Fzz" gives "0A1F", which is 2591. Fewer
    ''' than four characters, or non-hex text, ends in the catch and returns False.
    ''' </summary>
    Private Function estraiCodRTU(ByRef msg As String, ByRef codrtu As Integer) As Boolean
        Dim s As String
        Dim i As Integer
        Try
            s = msg
            i = s.IndexOf("/")
            If i = -1 Then Return False
            s = s.Substring(i)
            i = s.IndexOf(":")
            If i = -1 Then Return False
            s = s.Substring(i)
            codrtu = Convert.ToUInt16(s.Substring(1, 4), 16)
            Return True

        Catch ex As Exception
            'impossibile riconoscere il COD RTU
            Return False
        End Try

    End Function
    ''' <summary>
    ''' inserisce le misure nel db e gestisce eventuali allarmi
    ''' </summary>
    ''' <param name="msg">messaggio di risposta</param>
    Private Function insertDB_GP(ByRef msg As String, ByVal ind As Integer) As Boolean
        ' Decodes msg with a clsGPsms built for station ind, then routes it by tipo. Tipo 0 goes
        ' to the measurement insert and tipo 1 to the event insert, and their result is returned.
        Dim f As clsGPsms
        Dim rtu As clsRTUds = prj.stazioni(ind)
        f = New clsGPsms(rtu)
        If f.decode(msg) Then
            If f.tipo = 0 Then
                ' File di misure puro
                Return insertDB_GP_RP(f, ind)
            ElseIf f.tipo = 1 Then
                ' File Eventi
                Return insertDB_GP_EV(f, ind)
            End If
            ' Any other tipo counts as success even though nothing is stored.
            Return True

        End If
        ' A decode failure returns False, so insertDB falls back to the unhandled-email path.
        Return False

    End Function
    Private Function insertDB_GP_RP(ByRef dati As clsGPsms, ByVal ind As Integer) As Boolean
        ' Every insert helper builds a fresh clsDBdatastore for the station index, and the per-row
        ' helpers do this once per row.
        Dim db As clsDBdatastore = New clsDBdatastore(prj, ind)
        Return db.insert_GP_RP(dati)


    End Function
    Private Function insertDB_GP_EV(ByRef dati As clsGPsms, ByVal ind As Integer) As Boolean
        Dim db As clsDBdatastore = New clsDBdatastore(prj, ind)
        Return db.insert_GP_EV(dati)

    End Function
    Private Function insertDB_GP_File0_riga(ByVal ind As Integer, ByRef d As Date, ByRef in1 As Integer, ByRef in2 As Integer) As Boolean
        Dim db As clsDBdatastore = New clsDBdatastore(prj, ind)
        Return db.insert_GP_File0_riga(d, in1, in2)


    End Function
    Private Function insertDB_GP_File1_riga(ByVal ind As Integer, ByRef d As Date, ByRef in1 As Integer, ByRef in2 As Integer, ByRef stato As Int64, ByRef evento As Int64, ByRef t1 As Int64, ByRef t2 As Int64, ByRef t3 As Int64, ByRef t4 As Int64) As Boolean
        Dim db As New clsDBdatastore(prj, ind)
        Return db.insert_GP_File1_riga(d, in1, in2, stato, evento, t1, t2, t3, t4)

    End Function
    ''' <summary>
    ''' Returns True directly only when the station is known, is GeneralPurpose, and insertDB_GP
    ''' succeeds. Every other outcome falls through to insertEMAILnonGestito.
    ''' </summary>
    Private Function insertDB(ByVal msg As String) As Boolean
        Dim codrtu, staz As Integer
        If estraiCodRTU(msg, codrtu) Then
            'estraggo il cod e faccio la insert come priva di allarmi 
            If prj.ricercaCODRTU(codrtu, staz) Then
                'è nel progetto
                Dim r As clsRTUds = CType(prj.stazioni(staz), clsRTUds)

                If r.tipo = clsRTUds.TipoStazione.GeneralPurpose Then
                    If insertDB_GP(msg, staz) Then Return True
                End If
            Else
                'codice non trovato nel progetto
            End If
        Else
            ' msg senza codice stazione
        End If
        ' inserisco nella tabella attuale EMAIL non gestito dal programmma
        Return insertEMAILnonGestito(msg)
    End Function
    Private Function insertEMAILnonGestito(ByRef msg As String) As Boolean
        ' Uses station index -1, and the result is True whatever msg holds.
        Dim db As New clsDBdatastore(prj, -1)
        Return True

    End Function
    Private Function insertDB_File0() As Boolean
        Dim cod As String
        Dim cb, staz As Integer
        ' A subject shorter than four characters throws here, outside the Try. processEMAIL's
        ' catch then logs it. For example, subject "0A1F..." gives station code 2591.
        cod = subj.Substring(0, 4)
        Try
            cb = Convert.ToUInt16(cod, 16)
        Catch ex As Exception
            ' Non-hex text returns False, but processEMAIL does not look at the result.
            Return False
        End Try
        If prj.ricercaCODRTU(cb, staz) Then
            'è nel progetto
            Dim r As clsRTUds = CType(prj.stazioni(staz), clsRTUds)
            If r.tipo = clsRTUds.TipoStazione.GeneralPurpose Then
                If process_File0_riga(staz) Then Return True
            End If
        Else
            'rtu non gestito - lo scarto
        End If
        ' Unknown and non-GeneralPurpose stations also return True, so their rows are discarded
        ' silently.
        Return True

    End Function
    Private Function process_File0_riga(ByVal ind As Integer) As Boolean
        Dim i As Integer
        Dim s As String
        ' Starting at 1 skips the header line, and blank rows are ignored. A row that fails does
        ' not stop the remaining rows.
        For i = 1 To body.Count - 1
            s = CStr(body(i))
            s = s.Trim
            If s.Length > 0 Then
                add_riga_file0(ind, s)
            End If
        Next
        Return True
    End Function
    ''' <summary>
    ''' Needs exactly four ";" fields. Date parts are read at positions 0, 3 and 6 (day, month,
    ''' year) and time parts at 0, 3 and 6 (hours, minutes, seconds). The separator characters
    ''' themselves are never checked.
    ''' </summary>
    Private Function add_riga_file0(ByVal ind As Integer, ByRef rig As String) As Boolean
        Dim r, s As String
        Dim a As Boolean
        Dim Y As Integer
        Dim M As Integer
        Dim g As Integer
        Dim h0 As Integer
        Dim m0 As Integer
        Dim s0 As Integer
        Dim d As DateTime
        Dim val1, val2 As Integer

        Dim t() As String
        Try
            t = rig.Split(";"c)

            'DATE;TIME;VOL;VOL2
            'dd/mm/yyyy;hh.mm.ss;
            If t.Length = 4 Then

                Y = CInt(t(0).Substring(6, 4))
                M = CInt(t(0).Substring(3, 2))
                g = CInt(t(0).Substring(0, 2))

                h0 = CInt(t(1).Substring(0, 2))
                m0 = CInt(t(1).Substring(3, 2))
                s0 = CInt(t(1).Substring(6, 2))
                ' An impossible date or time throws, and the catch drops just this row.
                d = New DateTime(Y, M, g, h0, m0, s0)
                val1 = toRegister(t(2))
                val2 = toRegister(t(3))

                ' The insert result is ignored, and the function's own Boolean is never assigned.
                insertDB_GP_File0_riga(ind, d, val1, val2)

            End If
        Catch ex As Exception
            'DSemil - errore inserimenteo riga file0 GP 
        End Try
    End Function
    ''' <summary>
    ''' Works the same way as insertDB_File0, but routes the rows to the event parser.
    ''' </summary>
    Private Function insertDB_File1() As Boolean
        Dim cod As String
        Dim cb, staz As Integer
        cod = subj.Substring(0, 4)
        Try
            cb = Convert.ToUInt16(cod, 16)
        Catch ex As Exception
            Return False
        End Try
        If prj.ricercaCODRTU(cb, staz) Then
            'è nel progetto
            Dim r As clsRTUds = CType(prj.stazioni(staz), clsRTUds)
            If r.tipo = clsRTUds.TipoStazione.GeneralPurpose Then
                If process_File1_riga(staz) Then Return True
            End If
        Else
            'rtu non gestito - lo scarto
        End If
        Return True

    End Function
    Private Function process_File1_riga(ByVal ind As Integer) As Boolean
        Dim i As Integer
        Dim s As String
        ' As for File0, the header is skipped, blank rows are ignored, and each row is
        ' independent.
        For i = 1 To body.Count - 1
            s = CStr(body(i))
            s = s.Trim
            If s.Length > 0 Then
                add_riga_file1(ind, s)
            End If
        Next
        Return True
    End Function
    ''' <summary>
    ''' Needs exactly ten fields: date, time, state and event in hex, two register values, then four
    ''' decimal times.
    ''' </summary>
    Private Function add_riga_file1(ByVal ind As Integer, ByRef rig As String) As Boolean
        Dim r, s As String
        Dim a As Boolean
        Dim Y As Integer
        Dim M As Integer
        Dim g As Integer
        Dim h0 As Integer
        Dim m0 As Integer
        Dim s0 As Integer
        Dim d As DateTime
        Dim val1, val2 As Integer
        Dim stato, evento, tempo1, tempo2, tempo3, tempo4 As Int64

        Dim t() As String
        Try
            t = rig.Split(";"c)

            'dd/mm/yyyy;hh.mm.ss;
            If t.Length = 10 Then

                Y = CInt(t(0).Substring(6, 4))
                M = CInt(t(0).Substring(3, 2))
                g = CInt(t(0).Substring(0, 2))

                h0 = CInt(t(1).Substring(0, 2))
                m0 = CInt(t(1).Substring(3, 2))
                s0 = CInt(t(1).Substring(6, 2))
                d = New DateTime(Y, M, g, h0, m0, s0)
                ' The hex fields have no prefix, so "1F" gives 31. An invalid hex digit sends the
                ' row to the catch.
                stato = Int64.Parse(t(2), Globalization.NumberStyles.HexNumber)
                evento = Int64.Parse(t(3), Globalization.NumberStyles.HexNumber)
                val1 = toRegister(t(4))
                val2 = toRegister(t(5))
                tempo1 = CLng(t(6))
                tempo2 = CLng(t(7))
                tempo3 = CLng(t(8))
                tempo4 = CLng(t(9))

                insertDB_GP_File1_riga(ind, d, val1, val2, stato, evento, tempo1, tempo2, tempo3, tempo4)

            End If
        Catch ex As Exception
            'DSemil - errore inserimenteo riga file1 GP 
        End Try
    End Function
    ''' <summary>
    ''' Turns a negative reading into its unsigned 16-bit form: "-1" becomes 65535 and "-32768"
    ''' becomes 32768, while non-negative values pass unchanged. Non-numeric text throws to the
    ''' caller's catch.
    ''' </summary>
    Private Function toRegister(ByRef s As String) As Integer
        Dim i As Integer
        i = CInt(s)
        If i < 0 Then i = 65536 + i
        Return i
    End Function

End Class
