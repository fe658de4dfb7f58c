' Imports station data files fetched over FTP into the datastore database. getFTPfiles asks
' clsOperazioniProgetto to download the files, then processFTPfiles walks its paired
' ftpDwnFiles/ftpDwnPrefix lists. For each file it loads the lines into body and the
' prefix-stripped name into subj, then picks a parser from the header line. Files with AIN1/AIN2
' or STATE/EVENT headers are split row by row and stored for the station whose hex code opens
' subj. Any other file is treated as one message carrying its code after a '/' and ':'. The
' erroreDB flag, reset per file and set on failed row inserts, decides whether the file is
' deleted.
Imports System.IO

Public Class clsDatastoreFTP

    Private prj As clsProgetto
    Private op As clsOperazioniProgetto
    ''' <summary>
    ''' body and subj hold the current file's lines and its name without the download prefix.
    ''' setBodySubject overwrites both for each file and every parser reads them, so only one file
    ''' can be processed at a time.
    ''' </summary>
    Private body As ArrayList
    Private subj As String
    ''' <summary>
    ''' Set when a row insert returns False or throws. Parse errors inside a row do not set it.
    ''' </summary>
    Private erroreDB As Boolean


    ''' <summary>
    ''' Binds a fresh clsOperazioniProgetto to the project. processFTPfiles later reads its
    ''' ftpDwnFiles and ftpDwnPrefix lists.
    ''' </summary>
    Public Sub New(ByRef p As clsProgetto)
        prj = p
        op = New clsOperazioniProgetto
        op.setProgetto(prj)
    End Sub

    Public Function getFTPfiles() As Boolean
        Return op.getFTPfilesAll
    End Function

    Public Sub processFTPfiles()
        Dim ind As Int32
        ' ftpDwnFiles and ftpDwnPrefix are indexed together, so the prefix list must be at least
        ' as long as the file list.
        For ind = 0 To op.ftpDwnFiles.Count - 1
            ' Reset before each file so that one file's failed insert does not keep later files on
            ' disk.
            erroreDB = False
            processFTP(op.ftpDwnFiles(ind), op.ftpDwnPrefix(ind))
            Try
                ' Each file is deleted after processing unless backupFTP is set or a row could
                ' not be stored. A failed delete is ignored.
                If prj.backupFTP = False AndAlso Not erroreDB Then
                    IO.File.Delete(op.ftpDwnFiles(ind))
                End If
            Catch ex As Exception
            End Try

        Next
    End Sub

    Private Sub setBodySubject(ByRef fn As String, ByRef pfix As String)
        Dim sarr As String()
        Dim col As Int32
        Dim ind As Int32
        subj = IO.Path.GetFileName(fn)
        ' Strips the download prefix by length only. For example, prefix 'dl_' and name
        ' 'dl_01F3.csv' give subj '01F3.csv', whose first four characters the File0/File1 paths
        ' read as hex code 0x01F3 = 499.
        subj = subj.Substring(pfix.Length)
        sarr = System.IO.File.ReadAllLines(fn)
        body = New ArrayList(sarr.Length)
        col = sarr.Length - 1
        For ind = 0 To col
            body.Add(sarr(ind))
        Next
    End Sub

    Private Sub processFTP(ByRef fn As String, ByRef pfix As String)
        Dim riga1 As String
        Try
            setBodySubject(fn, pfix)
            ' An empty file makes body(0) throw. The catch below swallows it, and processFTPfiles
            ' then treats the file as processed.
            riga1 = body(0)
            mLog.addLog(My.Resources.DS_email & My.Resources.DS_prima_riga & riga1)
            ' Header prefixes select the parser: the AIN check runs first, and matching is
            ' case-sensitive.
            If riga1.StartsWith("DATE;TIME;AIN1;AIN2") Then
                mLog.addLog(My.Resources.DS_email & My.Resources.DS_File0)
                insertDB_File0()
            ElseIf riga1.StartsWith("DATE;TIME;STATE;EVENT") Then
                mLog.addLog(My.Resources.DS_email & My.Resources.DS_File1)
                insertDB_File1()
            Else
                mLog.addLog(My.Resources.DS_email & My.Resources.DS_altro)
                insertDB(riga1)
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Function estraiCodRTU(ByRef msg As String, ByRef codrtu As Int32) As Boolean
        Dim start As Int32
        Dim msg2 As String
        Try
            msg2 = msg
            ' Takes the first '/' and then the first ':' after it, and reads the four characters
            ' after the ':' as hex, so 'A/B:00A1xyz' yields 161. Fewer than four characters, or
            ' non-hex digits, throw and give False.
            start = msg2.IndexOf("/")
            If start = -1 Then Return False
            msg2 = msg2.Substring(start)
            start = msg2.IndexOf(":")
            If start = -1 Then Return False
            msg2 = msg2.Substring(start)
            codrtu = Convert.ToUInt16(msg2.Substring(1, 4), 16)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Function insertDB_GP(ByRef msg As String, ByVal ind As Int32) As Boolean
        Dim gpsms As clsGPsms
        Dim rtu As clsRTUds = DirectCast(prj.stazioni(ind), clsRTUds)
        gpsms = New clsGPsms(rtu)
        ' tipo 0 goes to insert_GP_RP and tipo 1 to insert_GP_EV. Any other decoded type counts as
        ' success without storing anything, while a decode failure returns False.
        If gpsms.decode(msg) Then
            If gpsms.tipo = 0 Then
                Return insertDB_GP_RP(gpsms, ind)
            ElseIf gpsms.tipo = 1 Then
                Return insertDB_GP_EV(gpsms, ind)
            Else
                Return True
            End If
        Else
            Return False
        End If
    End Function


    Private Function insertDB_GP_RP(ByRef dati As clsGPsms, ByVal ind As Int32) As Boolean
        Dim mdb As clsDBdatastore
        mdb = New clsDBdatastore(prj, ind)
        Return mdb.insert_GP_RP(dati)
    End Function

    Private Function insertDB_GP_EV(ByRef dati As clsGPsms, ByVal ind As Int32) As Boolean
        Dim mdb As clsDBdatastore
        mdb = New clsDBdatastore(prj, ind)
        Return mdb.insert_GP_EV(dati)
    End Function

    Private Function insertDB_GP_File0_riga(ByVal ind As Int32, ByRef d As Date, ByRef in1 As Int32, ByRef in2 As Int32) As Boolean
        Dim mdb As clsDBdatastore
        mdb = New clsDBdatastore(prj, ind)
        Return mdb.insert_GP_File0_riga(d, in1, in2)
    End Function

    Private Function insertDB_GP_File1_riga(ByVal ind As Int32, ByRef d As Date, ByRef in1 As Int32, ByRef in2 As Int32, ByRef stato As Int64, ByRef evento As Int64, ByRef t1 As Int64, ByRef t2 As Int64, ByRef t3 As Int64, ByRef t4 As Int64) As Boolean
        Dim mdb As clsDBdatastore
        mdb = New clsDBdatastore(prj, ind)
        Return mdb.insert_GP_File1_riga(d, in1, in2, stato, evento, t1, t2, t3, t4)
    End Function

    Private Function insertDB(ByVal msg As String) As Boolean
        Dim codrtu As Int32
        Dim indrtu As Int32
        Dim rtu As clsRTUds
        ' Falls through to insertEMAILnonGestito whenever the code is missing or unknown, the
        ' station is not GeneralPurpose, or decoding or insertion fails.
        If estraiCodRTU(msg, codrtu) Then
            If prj.ricercaCODRTU(codrtu, indrtu) Then
                rtu = DirectCast(prj.stazioni(indrtu), clsRTUds)
                If rtu.tipo = clsRTUds.TipoStazione.GeneralPurpose Then
                    If insertDB_GP(msg, indrtu) Then Return True
                End If
            Else
            End If
        Else
        End If
        Return insertEMAILnonGestito(msg)
    End Function

    Private Function insertEMAILnonGestito(ByRef msg As String) As Boolean
        Dim mdb As clsDBdatastore
        mdb = New clsDBdatastore(prj, -1)
        Return True
    End Function

    Private Function insertDB_File0() As Boolean
        Dim codrtu As Int32
        Dim indrtu As Int32
        Dim rtu As clsRTUds
        Dim ris As Boolean
        Dim codhex As String
        ' A subj shorter than four characters makes Substring throw outside the Try, and
        ' processFTP's catch absorbs it.
        codhex = subj.Substring(0, 4)
        Try
            codrtu = System.Convert.ToUInt16(codhex, 16)
        Catch ex As Exception
            Return False
        End Try
        ' Returns False only when the code cannot be parsed. An unknown or non-GeneralPurpose
        ' station still returns True, and processFTP ignores the result anyway.
        If prj.ricercaCODRTU(codrtu, indrtu) Then
            rtu = DirectCast(prj.stazioni(indrtu), clsRTUds)
            If rtu.tipo = clsRTUds.TipoStazione.GeneralPurpose Then
                ris = process_File0_riga(indrtu)
                If ris Then Return True
            End If
        Else
        End If
        Return True
    End Function

    Private Function process_File0_riga(ByVal ind As Int32) As Boolean
        Dim col As Int32
        Dim indriga As Int32
        Dim rig As String
        col = body.Count - 1
        ' Starts at 1 to skip the header row and skips whitespace-only lines. Each row's outcome
        ' is recorded only through erroreDB.
        For indriga = 1 To col
            rig = body(indriga)
            rig = rig.Trim
            If rig.Length > 0 Then
                add_riga_file0(ind, rig)
            End If
        Next
        Return True
    End Function

    Private Function add_riga_file0(ByVal ind As Int32, ByRef rig As String) As Boolean
        Dim vs As String()
        Dim d As Date
        Dim in1 As Int32
        Dim in2 As Int32
        Try
            vs = rig.Split(";")
            ' Rows without exactly four fields are skipped silently. The function's return value
            ' is never set, and callers ignore it.
            If vs.Length <> 4 Then Exit Function
            ' Uses fixed positions: day 0-1, month 3-4 and year 6-9 of the date field, and hour
            ' 0-1, minute 3-4 and second 6-7 of the time field. So 'dd/mm/yyyy' and 'hh:mm:ss'
            ' with any separators fit, and the substrings are converted implicitly to the
            ' constructor's integers.
            d = New Date(vs(0).Substring(6, 4), vs(0).Substring(3, 2), vs(0).Substring(0, 2), vs(1).Substring(0, 2), vs(1).Substring(3, 2), vs(1).Substring(6, 2))
            in1 = toRegister(vs(2))
            in2 = toRegister(vs(3))
            ' The inner Try separates database failures, which mark the file to be kept, from
            ' parse failures caught by the outer Try, which only drop the row.
            Try
                If Not insertDB_GP_File0_riga(ind, d, in1, in2) Then erroreDB = True
            Catch exDB As Exception
                erroreDB = True
            End Try
        Catch ex As Exception
        End Try
    End Function

    Private Function insertDB_File1() As Boolean
        Dim codrtu As Int32
        Dim indrtu As Int32
        Dim rtu As clsRTUds
        Dim ris As Boolean
        Dim codhex As String
        codhex = subj.Substring(0, 4)
        Try
            codrtu = Convert.ToUInt16(codhex, 16)
        Catch ex As Exception
            Return False
        End Try
        If prj.ricercaCODRTU(codrtu, indrtu) Then
            rtu = DirectCast(prj.stazioni(indrtu), clsRTUds)
            If rtu.tipo = clsRTUds.TipoStazione.GeneralPurpose Then
                ris = process_File1_riga(indrtu)
                If ris Then Return True
            End If
        Else
        End If
        Return True
    End Function

    Private Function process_File1_riga(ByVal ind As Int32) As Boolean
        Dim col As Int32
        Dim indriga As Int32
        Dim rig As String
        col = body.Count - 1
        For indriga = 1 To col
            rig = body(indriga)
            rig = rig.Trim
            If rig.Length > 0 Then
                add_riga_file1(ind, rig)
            End If
        Next
        Return True
    End Function

    Private Function add_riga_file1(ByVal ind As Int32, ByRef rig As String) As Boolean
        Dim vs As String()
        Dim d As Date
        Dim in1 As Int32
        Dim in2 As Int32
        Dim sta As Int64
        Dim eve As Int64
        Dim t1 As Int64
        Dim t2 As Int64
        Dim t3 As Int64
        Dim t4 As Int64
        Try
            vs = rig.Split(";")
            ' Ten fields: date, time, STATE and EVENT in hex, the two analog inputs, then four
            ' counters converted implicitly from decimal text.
            If vs.Length <> 10 Then Exit Function
            d = New Date(vs(0).Substring(6, 4), vs(0).Substring(3, 2), vs(0).Substring(0, 2), vs(1).Substring(0, 2), vs(1).Substring(3, 2), vs(1).Substring(6, 2))
            ' HexNumber parsing accepts no prefix or sign, so '1F' gives 31, while a leading '0x'
            ' throws and drops the row.
            sta = Int64.Parse(vs(2), Globalization.NumberStyles.HexNumber)
            eve = Int64.Parse(vs(3), Globalization.NumberStyles.HexNumber)
            in1 = toRegister(vs(4))
            in2 = toRegister(vs(5))
            t1 = vs(6)
            t2 = vs(7)
            t3 = vs(8)
            t4 = vs(9)
            Try
                If Not insertDB_GP_File1_riga(ind, d, in1, in2, sta, eve, t1, t2, t3, t4) Then erroreDB = True
            Catch exDB As Exception
                erroreDB = True
            End Try
        Catch ex As Exception
        End Try
    End Function

    Private Function toRegister(ByRef s As String) As Int32
        Dim val As Int32
        ' Converts the string implicitly to Int32 and takes negative readings as 16-bit two's
        ' complement, so '-1' becomes 65535 and '-32768' becomes 32768. Non-numeric text throws to
        ' the caller's catch.
        val = s
        If val < 0 Then
            val = 65536 + val
        End If
        Return val
    End Function

End Class
