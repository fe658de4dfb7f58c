' The project's database through clsDBdatastore, as the datastore jobs and the report screen use it.
' Needs ODBCSYSINI=<repo>/stubs (the Access driver name served by the SQLite ODBC driver).
Public Class DatabaseTests
    Implements IDisposable

    ''' <summary>
    ''' Each xUnit test runs on a new instance, so every test gets its own project, folder and
    ''' database, and no rows carry over between tests.
    ''' </summary>
    Private prj As clsProgetto
    Private dir As String = Path.Combine(Path.GetTempPath(), "dbtest_" & Guid.NewGuid.ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(dir)
        prj = New clsProgetto
        ' The project is emptied and then holds one GP station built from default values, which
        ' the tests reach as stazioni(0).
        prj.svuota()
        prj.namedb = Path.Combine(dir, "prova.mdb")
        File.WriteAllBytes(prj.namedb, New Byte() {})          ' copia di Vuoto.mdb
        prj.addStazionePath(Path.Combine(dir, "staz.urtu"))     ' stazione GP dai valori di default
        Dim s As clsRTUds = prj.stazioni(0)
        ' The spans fix the scaling the assertions rely on: raw*span/10000, e.g. AIN1
        ' 2500*100/10000 = 25.0, AIN2 -1000*10/10000 = -1.0.
        s.cfg.sensore1_span = 100
        s.cfg.sensore2_span = 10
        ' The index -1 is used here and for the unhandled-SMS table; 0 is used for the station's
        ' own rows.
        Assert.True(New clsDBdatastore(prj, -1).creaTabelle)
    End Sub

    ''' <summary>
    ''' Runs after each test and removes the database file with the whole temp folder.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(dir, True)
    End Sub

    ''' <summary>
    ''' Indices used below: 0 AIN1, 1 AIN2, 5 TOT4, 6 IN1, 7 IN2, 10 OUT1, 11 OUT2. sms and dati
    ''' pick which sources feed the trace, and da..a bounds the time.
    ''' </summary>
    Private Function traccia(ByVal variabile As Integer, ByVal sms As Boolean, ByVal dati As Boolean, ByVal da As Date, ByVal a As Date) As DataTable
        Dim dt As DataTable = Nothing
        Assert.True(New clsDBdatastore(prj, 0).select_Traccia(variabile, sms, dati, da, a, dt))
        Return dt
    End Function

    <Fact>
    Public Sub RP_SMS_decoded_and_stored_reads_back_as_a_trace()
        Dim gp As New clsGPsms(prj.stazioni(0))
        ' D> bits give IN2 = 0 and OUT2 = 1. The fourth total is the 32-bit unsigned maximum and
        ' must come back as that exact text. The letters in the other totals and the
        ' colon/time-zone stamp still decode.
        Assert.True(gp.decode("RP D> 10110001 1> 2500 2> -1000 T: 7 8 9 4294967295 a b c d e f ""24/03/15,10:20:30+04"" GP/RTU:0001"))
        Assert.True(New clsDBdatastore(prj, 0).insert_GP_RP(gp))     ' as clsDatastoreSMS.insertDB_GP_RP
        Dim t As Date = New Date(2024, 3, 15, 10, 20, 30)
        ' da = a = t, so this only finds the row because both bounds are inclusive.
        Dim ain1 As DataTable = traccia(0, True, False, t, t)
        Assert.Equal(1, ain1.Rows.Count)
        Assert.Equal(t, ain1.Rows(0)("DataOra"))
        Assert.Equal(25.0, CDbl(ain1.Rows(0)("Valore")), 6)
        Assert.Equal(-1.0, CDbl(traccia(1, True, False, t, t).Rows(0)("Valore")), 6)
        Assert.Equal("4294967295", traccia(5, True, False, t, t).Rows(0)("Valore"))
        Assert.Equal("0", traccia(7, True, False, t, t).Rows(0)("Valore"))       ' IN2
        Assert.Equal("1", traccia(11, True, False, t, t).Rows(0)("Valore"))      ' OUT2
        ' An SMS row must not appear when only data-file rows are asked for.
        Assert.Equal(0, traccia(0, False, True, t, t).Rows.Count)               ' not a data file row
    End Sub

    <Fact>
    Public Sub Unhandled_SMS_is_listed_and_exactly_its_row_is_removed_when_reprocessed()
        Dim db As New clsDBdatastore(prj, -1)
        ' The same SMS is stored twice; both rows must be kept, and later only one of them is
        ' removed.
        For i As Integer = 1 To 2
            Dim s As New Controlli.clsSMS
            s.timeStamp = "24/03/15,10:20:30+04" : s.sender = "+393331234567" : s.message = "testo senza codice"
            Assert.True(db.insert_SMSnonGestito(s))
        Next
        Dim ds As New clsDatastoreSMS(prj)
        Dim lista() As Controlli.clsSMS = Nothing
        Assert.True(ds.selectSMSnonGestito(lista))
        Assert.Equal(2, lista.Length)
        Assert.Equal("+393331234567", lista(0).sender)
        Assert.Equal("24/03/15,10:20:30+04", lista(0).timeStamp)
        ' still not handled after the edit: the old row goes, the edited text comes back once
        ds.rielaboraSMS(lista(1), "ancora senza codice")
        Assert.True(ds.selectSMSnonGestito(lista))
        Assert.Equal(2, lista.Length)
        Assert.Equal("ancora senza codice", lista(0).message)
        Assert.Equal("testo senza codice", lista(1).message)
        ' Deleting one of the two rows must leave the other in place.
        Assert.True(db.delete_SMSnonGestito(lista(0)))
        Assert.True(ds.selectSMSnonGestito(lista))
        Assert.Equal("testo senza codice", Assert.Single(lista).message)
    End Sub

    <Fact>
    Public Sub File0_download_stores_two_samples_per_record_with_device_time()
        Dim f As New clsFileDati_file0_GP(prj, 0)
        f.init(1)
        ' ts 65541 s = 1 * &H10000 + 5 (hi word second), then 60 s later
        f.addRecord(0, New Integer() {5, 1, 2500, 5000, 65, 1, 5000, 65535})
        Assert.True(f.insertDB())
        Dim t0 As New Date(2000, 1, 1, 18, 12, 21)
        Dim dt As DataTable = traccia(0, False, True, t0, t0.AddSeconds(60))
        Assert.Equal(2, dt.Rows.Count)
        Assert.Equal(t0, dt.Rows(0)("DataOra"))
        Assert.Equal(25.0, CDbl(dt.Rows(0)("Valore")), 6)
        Assert.Equal(t0.AddSeconds(60), dt.Rows(1)("DataOra"))
        Assert.Equal(50.0, CDbl(dt.Rows(1)("Valore")), 6)
        Assert.Equal(-0.001, CDbl(traccia(1, False, True, t0, t0.AddSeconds(60)).Rows(1)("Valore")), 6)
        ' bounds are inclusive, one second past either end is outside
        Assert.Equal(1, traccia(0, False, True, t0.AddSeconds(1), t0.AddSeconds(60)).Rows.Count)
        Assert.Equal(1, traccia(0, False, True, t0, t0.AddSeconds(59)).Rows.Count)
    End Sub

    <Fact>
    Public Sub File1_state_word_gives_inputs_and_outputs_and_merges_in_time_order_with_SMS()
        Dim f As New clsFileDati_file1_GP(prj, 0)
        f.init(1)
        ' ts 100 s, state &H42 (IN2, OUT1), ain 2500/0, event 3, totals 1..4
        f.addRecord(0, New Integer() {100, 0, &H42, 0, 2500, 0, 3, 0, 1, 0, 2, 0, 3, 0, 4, 0})
        Assert.True(f.insertDB())
        Dim gp As New clsGPsms(prj.stazioni(0))
        ' This SMS is 50 s earlier than the file row, so the merged IN2 trace must list it first.
        gp.timestamp = New Date(2000, 1, 1, 0, 0, 50) : gp.input2 = 0 : gp.output1 = 0
        Assert.True(New clsDBdatastore(prj, 0).insert_GP_RP(gp))
        Dim da As New Date(2000, 1, 1), a As New Date(2000, 1, 2)
        Dim in2 As DataTable = traccia(7, True, True, da, a)
        Assert.Equal(2, in2.Rows.Count)
        Assert.Equal("0", in2.Rows(0)("Valore"))                                 ' SMS, 00:00:50
        Assert.Equal(New Date(2000, 1, 1, 0, 1, 40), in2.Rows(1)("DataOra"))    ' file 1, 00:01:40
        Assert.Equal("1", in2.Rows(1)("Valore"))
        Assert.Equal("1", traccia(10, False, True, da, a).Rows(0)("Valore"))     ' OUT1
        Assert.Equal("0", traccia(6, False, True, da, a).Rows(0)("Valore"))      ' IN1
        Assert.Equal("4", traccia(5, False, True, da, a).Rows(0)("Valore"))      ' TOT4
    End Sub

    <Fact>
    Public Sub CreaTabelle_runs_again_and_keeps_stored_rows()
        ' A second creaTabelle on existing tables must succeed and leave this 2024-01-02 row in
        ' place.
        Assert.True(New clsDBdatastore(prj, 0).insert_GP_File0_riga(New Date(2024, 1, 2, 3, 4, 5), 2500, 0))
        Assert.True(New clsDBdatastore(prj, -1).creaTabelle)
        Assert.Equal(1, traccia(0, False, True, New Date(2024, 1, 1), New Date(2024, 1, 3)).Rows.Count)
    End Sub

End Class
