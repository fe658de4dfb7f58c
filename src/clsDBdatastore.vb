''' <summary>
''' Base-dati del progetto (prj.namedb) attraverso ODBC con il driver Access. Ogni chiamata apre e
''' chiude la propria connessione, perché la usano sia il thread del datastore sia l'interfaccia.
''' ind è l'indice della stazione in prj.stazioni, -1 per le tabelle e gli SMS del progetto; le
''' righe delle misure portano il nome della stazione.
''' </summary>
Public Class clsDBdatastore

    ''' <summary>
    ''' Source of namedb for every connection and of the station list; staz stays Nothing when the
    ''' constructor gets a negative ind, so the measurement members (ain1, ain2, the row builders,
    ''' the GP inserts and select_Traccia) need an ind of 0 or more, while the SMS members and
    ''' creaTabelle never touch it.
    ''' </summary>
    Private prj As clsProgetto
    Private staz As clsRTUds

    ' tabelle: nome e colonne, nella forma che Access e il driver SQLite accettano entrambi
    Private tabelle(,) As String = {
        {"GP_SMS", "STAZIONE VARCHAR(50), DATAORA DATETIME, TIPO INTEGER, EVENTO INTEGER, EVENTO_LABEL VARCHAR(50), IN1 INTEGER, IN2 INTEGER, IN3 INTEGER, IN4 INTEGER, OUT1 INTEGER, OUT2 INTEGER, AIN1 DOUBLE, AIN2 DOUBLE, TOT1 DOUBLE, TOT2 DOUBLE, TOT3 DOUBLE, TOT4 DOUBLE"},
        {"GP_FILE0", "STAZIONE VARCHAR(50), DATAORA DATETIME, AIN1 DOUBLE, AIN2 DOUBLE"},
        {"GP_FILE1", "STAZIONE VARCHAR(50), DATAORA DATETIME, STATO DOUBLE, EVENTO DOUBLE, AIN1 DOUBLE, AIN2 DOUBLE, TOT1 DOUBLE, TOT2 DOUBLE, TOT3 DOUBLE, TOT4 DOUBLE"},
        {"SMS_ELABORATI", "ID INTEGER CONSTRAINT PK_SMS_ELABORATI PRIMARY KEY, DATAORA VARCHAR(50), MITTENTE VARCHAR(50), MESSAGGIO VARCHAR(255)"},
        {"SMS_NON_GESTITI", "ID INTEGER CONSTRAINT PK_SMS_NON_GESTITI PRIMARY KEY, DATAORA VARCHAR(50), MITTENTE VARCHAR(50), MESSAGGIO VARCHAR(255)"}}

    ''' <summary>
    ''' ODBC binds the ? markers by position only, so each row array handed to esegui must list its
    ''' values in exactly this column order: 17 values here, 4 for GP_FILE0 and 10 for GP_FILE1.
    ''' </summary>
    Private Const sqlGPsms As String = "INSERT INTO GP_SMS (STAZIONE, DATAORA, TIPO, EVENTO, EVENTO_LABEL, IN1, IN2, IN3, IN4, OUT1, OUT2, AIN1, AIN2, TOT1, TOT2, TOT3, TOT4) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
    Private Const sqlFile0 As String = "INSERT INTO GP_FILE0 (STAZIONE, DATAORA, AIN1, AIN2) VALUES (?, ?, ?, ?)"
    Private Const sqlFile1 As String = "INSERT INTO GP_FILE1 (STAZIONE, DATAORA, STATO, EVENTO, AIN1, AIN2, TOT1, TOT2, TOT3, TOT4) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"

    ' variabili del report (ucReportTraccia.varsGP): 0 AIN1, 1 AIN2, 2-5 TOT1-4, 6-9 IN1-4, 10-11 OUT1-2
    Private colonne() As String = {"AIN1", "AIN2", "TOT1", "TOT2", "TOT3", "TOT4", "IN1", "IN2", "IN3", "IN4", "OUT1", "OUT2"}
    ' bit della parola di stato (file 1) per IN1-4 e OUT1-2, come il registro 4 letto da read_Test
    Private bitStato() As Integer = {0, 1, 2, 3, 6, 7}

    ''' <summary>
    ''' ind picks the station from prj.stazioni; -1 leaves staz Nothing, which is enough for tables
    ''' and SMS.
    ''' </summary>
    Public Sub New(ByRef prj As clsProgetto, ByVal ind As Integer)
        Me.prj = prj
        If ind >= 0 Then staz = prj.stazioni(ind)
    End Sub

#Region " accesso "

    Private Function apri() As Odbc.OdbcConnection
        ' The same file is named both as Dbq and as Database; Open throws if the file can't be
        ' opened, and the caller owns the open connection and must close it.
        Dim cn As New Odbc.OdbcConnection("Driver={Microsoft Access Driver (*.mdb)};Dbq=" & prj.namedb & ";Database=" & prj.namedb & ";")
        cn.Open()
        Return cn
    End Function

    ''' <summary>
    ''' Every value becomes one parameter, in array order; the "?" name itself carries no meaning,
    ''' since ODBC binds by position.
    ''' </summary>
    Private Function comando(ByVal cn As Odbc.OdbcConnection, ByVal sql As String, ByVal v() As Object) As Odbc.OdbcCommand
        Dim cmd As New Odbc.OdbcCommand(sql, cn)
        For Each o As Object In v
            cmd.Parameters.AddWithValue("?", o)
        Next
        Return cmd
    End Function

    ' esegue il comando una volta per ogni riga di valori, tutte in una transazione
    Private Function esegui(ByVal sql As String, ByVal righe As List(Of Object())) As Boolean
        ' Kept Nothing until apri succeeds, so Finally closes only a connection that was really
        ' opened.
        Dim cn As Odbc.OdbcConnection = Nothing
        Try
            cn = apri()
            ' One transaction for the whole batch: if any row throws, Commit is skipped and
            ' closing the connection rolls the pending rows back, so a file is stored entirely or
            ' not at all and the method returns False. An empty list commits nothing and returns
            ' True.
            Dim tr As Odbc.OdbcTransaction = cn.BeginTransaction()
            For Each v As Object() In righe
                Dim cmd As Odbc.OdbcCommand = comando(cn, sql, v)
                cmd.Transaction = tr
                cmd.ExecuteNonQuery()
            Next
            tr.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            If cn IsNot Nothing Then cn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Wraps the values as a one-row list, so single inserts go through the same transactional path
    ''' as batches.
    ''' </summary>
    Private Function esegui(ByVal sql As String, ByVal ParamArray v() As Object) As Boolean
        Return esegui(sql, New List(Of Object()) From {v})
    End Function

    ''' <summary>
    ''' Unlike esegui, errors are not caught here: they reach the caller after Finally closes the
    ''' connection, and creaTabelle relies on that throw to detect a missing table.
    ''' </summary>
    Private Function leggi(ByVal sql As String, ByVal ParamArray v() As Object) As DataTable
        Dim cn As Odbc.OdbcConnection = apri()
        Try
            Dim t As New DataTable
            Dim da As New Odbc.OdbcDataAdapter(comando(cn, sql, v))
            da.Fill(t)
            Return t
        Finally
            cn.Close()
        End Try
    End Function

#End Region

    Public Function creaTabelle() As Boolean
        ' Each table is probed with a COUNT; any failure counts as "missing". Existing tables are
        ' never altered, even when their columns differ. The loop stops at the first CREATE that
        ' fails, and tables created before it stay.
        For i As Integer = 0 To tabelle.GetLength(0) - 1
            Try
                leggi("SELECT COUNT(*) FROM " & tabelle(i, 0))
            Catch ex As Exception
                ' tabella mancante (o base-dati non apribile: allora fallisce anche la CREATE)
                If Not esegui("CREATE TABLE " & tabelle(i, 0) & " (" & tabelle(i, 1) & ")") Then Return False
            End Try
        Next
        Return True
    End Function

#Region " misure GP "

    ' conversione in unità ingegneristiche come in clsGPsms
    Private Function ain1(ByVal reg As Integer) As Double
        ' The raw register goes first through the scaling1 of the GP configuration and its result
        ' through staz.cfg.scaling1; the CType throws if mCfg is not a clsRTUcfgGP.
        Return staz.cfg.scaling1(CType(staz.cfg.mCfg, clsRTUcfgGP).scaling1(reg))
    End Function

    Private Function ain2(ByVal reg As Integer) As Double
        Return staz.cfg.scaling2(CType(staz.cfg.mCfg, clsRTUcfgGP).scaling2(reg))
    End Function

    ' data-ora dei record dello strumento: secondi dal 01/01/2000 00:00:00
    Private Function dataStrumento(ByVal t As Long) As Date
        ' Example: t = 86400 gives 02/01/2000 00:00:00, and t = 3600 gives 01/01/2000 01:00:00; no
        ' time-zone shift is applied.
        Return New Date(2000, 1, 1).AddSeconds(t)
    End Function

    Private Function insert_GP_sms(ByRef d As clsGPsms) As Boolean
        ' A missing eventoLabel is stored as an empty string, and the totalizers are converted to
        ' Double to match the DOUBLE columns.
        Return esegui(sqlGPsms, staz.nome, d.timestamp, d.tipo, d.evento, If(d.eventoLabel, ""), d.input1, d.input2, d.input3, d.input4,
                      d.output1, d.output2, d.ain1, d.ain2, CDbl(d.tot1), CDbl(d.tot2), CDbl(d.tot3), CDbl(d.tot4))
    End Function

    ''' <summary>
    ''' RP and EV records land in the same GP_SMS table through the same row; only the record's own
    ''' fields tell them apart.
    ''' </summary>
    Public Function insert_GP_RP(ByRef dati As clsGPsms) As Boolean
        Return insert_GP_sms(dati)
    End Function

    Public Function insert_GP_EV(ByRef dati As clsGPsms) As Boolean
        Return insert_GP_sms(dati)
    End Function

    ''' <summary>
    ''' The analog values are stored already converted by ain1/ain2, not as raw registers, so
    ''' changing a station's scaling does not touch rows already written.
    ''' </summary>
    Private Function rigaFile0(ByVal d As Date, ByVal in1 As Integer, ByVal in2 As Integer) As Object()
        Return New Object() {staz.nome, d, ain1(in1), ain2(in2)}
    End Function

    Private Function rigaFile1(ByVal d As Date, ByVal in1 As Integer, ByVal in2 As Integer, ByVal stato As Long, ByVal evento As Long, ByVal t1 As Long, ByVal t2 As Long, ByVal t3 As Long, ByVal t4 As Long) As Object()
        ' stato is stored as a Double; select_Traccia reads it back with CLng to extract the
        ' IN/OUT bits.
        Return New Object() {staz.nome, d, CDbl(stato), CDbl(evento), ain1(in1), ain2(in2), CDbl(t1), CDbl(t2), CDbl(t3), CDbl(t4)}
    End Function

    ''' <summary>
    ''' Each single-row call opens its own connection and commits its own transaction.
    ''' </summary>
    Public Function insert_GP_File0_riga(ByVal d As Date, ByVal in1 As Integer, ByVal in2 As Integer) As Boolean
        Return esegui(sqlFile0, rigaFile0(d, in1, in2))
    End Function

    Public Function insert_GP_File1_riga(ByVal d As Date, ByVal in1 As Integer, ByVal in2 As Integer, ByVal stato As Long, ByVal evento As Long, ByVal t1 As Long, ByVal t2 As Long, ByVal t3 As Long, ByVal t4 As Long) As Boolean
        Return esegui(sqlFile1, rigaFile1(d, in1, in2, stato, evento, t1, t2, t3, t4))
    End Function

    Public Function insert_GP_File0(ByRef f As clsFileDati_file0_GP) As Boolean
        Dim righe As New List(Of Object())
        ' Only the first mintNrecordInserted entries are taken; with zero records the empty batch
        ' still returns True.
        For i As Integer = 0 To f.mintNrecordInserted - 1
            righe.Add(rigaFile0(dataStrumento(f.mintTimeStamp(i)), f.mintCanaleAnalogico1(i), f.mintCanaleAnalogico2(i)))
        Next
        Return esegui(sqlFile0, righe)
    End Function

    Public Function insert_GP_File1(ByRef f As clsFileDati_file1_GP) As Boolean
        Dim righe As New List(Of Object())
        For i As Integer = 0 To f.mintNrecordInserted - 1
            righe.Add(rigaFile1(dataStrumento(f.mintTimeStamp(i)), f.mintMisureIngressoAnalogico1(i), f.mintMisureIngressoAnalogico2(i), f.mintStato(i), f.mintEvento(i),
                                f.mintTotalizzatoreCanaleDigitale1(i), f.mintTotalizzatoreCanaleDigitale2(i), f.mintTotalizzatoreCanaleDigitale3(i), f.mintTotalizzatoreCanaleDigitale4(i)))
        Next
        Return esegui(sqlFile1, righe)
    End Function

    ''' <summary>
    ''' Misure della stazione per la variabile del report (0 AIN1, 1 AIN2, 2-5 TOT1-4, 6-9 IN1-4,
    ''' 10-11 OUT1-2) tra dataDa e dataA compresi, dagli SMS (RP/EV) e/o dai file dati, in ordine di
    ''' tempo: righe DataOra, Valore. Il file 0 ha solo AIN1/AIN2; IN/OUT del file 1 vengono dalla
    ''' parola di stato.
    ''' </summary>
    Public Function select_Traccia(ByVal variabile As Integer, ByVal sms As Boolean, ByVal dati As Boolean, ByVal dataDa As Date, ByVal dataA As Date, ByRef dt As DataTable) As Boolean
        Try
            ' These three markers are repeated once per UNION branch, because positional binding
            ' gives no way to share one value between branches.
            Dim filtro As String = " WHERE STAZIONE = ? AND DATAORA >= ? AND DATAORA <= ?"
            Dim sql As New List(Of String)
            Dim par As New List(Of Object)
            ' A BITSTATO of -1 marks a value to be copied as it is; 0 or more is the bit to
            ' extract from STATO. The rows are read by position, so the column names do not matter
            ' whichever branch comes first.
            If sms Then sql.Add("SELECT DATAORA, " & colonne(variabile) & " AS VALORE, -1 AS BITSTATO FROM GP_SMS" & filtro)
            ' Routing: variables 0-1 can come from FILE0 and FILE1, 2-5 from FILE1 only, and 6-11
            ' from bits of STATO. For example, variable 7 (IN2) uses bitStato(1) = 1, and variable
            ' 10 (OUT1) uses bitStato(4) = 6.
            If dati And variabile < 2 Then sql.Add("SELECT DATAORA, " & colonne(variabile) & ", -1 FROM GP_FILE0" & filtro)
            If dati And variabile < 6 Then sql.Add("SELECT DATAORA, " & colonne(variabile) & ", -1 FROM GP_FILE1" & filtro)
            If dati And variabile >= 6 Then sql.Add("SELECT DATAORA, STATO, " & bitStato(variabile - 6) & " FROM GP_FILE1" & filtro)
            ' An existing dt is appended to, not cleared, and it must already have the DataOra and
            ' Valore columns.
            If dt Is Nothing Then
                dt = New DataTable
                dt.Columns.Add("DataOra", GetType(Date))
                dt.Columns.Add("Valore", GetType(String))
            End If
            ' With neither source chosen, no query runs and the result is True with dt unchanged.
            If sql.Count = 0 Then Return True
            For i As Integer = 1 To sql.Count
                par.AddRange(New Object() {staz.nome, dataDa, dataA})
            Next
            ' ORDER BY applies to the whole union, so SMS rows and file rows interleave by time.
            For Each r As DataRow In leggi(String.Join(" UNION ALL ", sql) & " ORDER BY DATAORA", par.ToArray).Rows
                If CInt(r(2)) < 0 Then
                    ' CStr formats the number in the current culture; a NULL value makes CDbl
                    ' throw, and the method returns False with the rows added so far left in dt.
                    dt.Rows.Add(CDate(r(0)), CStr(CDbl(r(1))))
                Else
                    ' Example: STATO 69 with bit 2 gives 69 >> 2 = 17, And 1 = 1, stored as the
                    ' text "1".
                    dt.Rows.Add(CDate(r(0)), CStr((CLng(r(1)) >> CInt(r(2))) And 1))
                End If
            Next
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

#End Region

#Region " SMS "

    ' l'ID della nuova riga è calcolato (MAX + 1), come Access e SQLite accettano entrambi
    Private Function insertSMS(ByVal tabella As String, ByRef sms As Controlli.clsSMS) As Boolean
        Try
            ' MAX on an empty table gives NULL, so the first ID is 1.
            Dim t As DataTable = leggi("SELECT MAX(ID) FROM " & tabella)
            Dim id As Integer = 1
            If Not IsDBNull(t.Rows(0)(0)) Then id = CInt(t.Rows(0)(0)) + 1
            ' timeStamp goes into a VARCHAR column, so it is stored and read back as text, not as
            ' a date.
            Return esegui("INSERT INTO " & tabella & " (ID, DATAORA, MITTENTE, MESSAGGIO) VALUES (?, ?, ?, ?)", id, sms.timeStamp, sms.sender, sms.message)
        Catch ex As Exception
            Return False
        End Try
    End Function

    ' più recenti per primi; index porta l'ID della riga
    Private Function selectSMS(ByVal tabella As String, ByRef sms As Controlli.clsSMS()) As Boolean
        Try
            ' IDs only grow, so descending ID puts the newest first; an empty table yields a
            ' zero-length array.
            Dim t As DataTable = leggi("SELECT ID, DATAORA, MITTENTE, MESSAGGIO FROM " & tabella & " ORDER BY ID DESC")
            Dim a(t.Rows.Count - 1) As Controlli.clsSMS
            For i As Integer = 0 To t.Rows.Count - 1
                a(i) = New Controlli.clsSMS
                ' The ID is carried as text in index; delete_SMSnonGestito turns it back with
                ' CInt.
                a(i).index = CStr(t.Rows(i)(0))
                a(i).timeStamp = CStr(t.Rows(i)(1))
                a(i).sender = CStr(t.Rows(i)(2))
                a(i).message = CStr(t.Rows(i)(3))
            Next
            ' Assigned only when every row is read, so on failure the caller's array is unchanged.
            sms = a
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function insert_SMSnonGestito(ByRef sms As Controlli.clsSMS) As Boolean
        Return insertSMS("SMS_NON_GESTITI", sms)
    End Function

    ''' <summary>
    ''' Writes the same table in the same way as insert_SMSnonGestito.
    ''' </summary>
    Public Function insert_SMSnonGestito2(ByRef sms As Controlli.clsSMS) As Boolean
        Return insertSMS("SMS_NON_GESTITI", sms)
    End Function

    Public Function insert_SMS_ELABORATO(ByRef sms As Controlli.clsSMS) As Boolean
        Return insertSMS("SMS_ELABORATI", sms)
    End Function

    Public Function select_SMS(ByRef sms As Controlli.clsSMS()) As Boolean
        Return selectSMS("SMS_NON_GESTITI", sms)
    End Function

    Public Function select_SMS_ELABORATO(ByRef sms As Controlli.clsSMS()) As Boolean
        Return selectSMS("SMS_ELABORATI", sms)
    End Function

    Public Function delete_SMSnonGestito(ByRef sms As Controlli.clsSMS) As Boolean
        Try
            ' A non-numeric index throws in CInt and gives False; an ID with no row deletes
            ' nothing and still returns True.
            Return esegui("DELETE FROM SMS_NON_GESTITI WHERE ID = ?", CInt(sms.index))
        Catch ex As Exception
            Return False
        End Try
    End Function

#End Region

End Class
