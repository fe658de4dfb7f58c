' Builds report screens with fixed stations and traces, feeds creaReport tables shaped like
' select_Traccia rows, and checks what it produces. The checks cover the typed datasets, the two
' chart bitmaps (by counting pixels of one exact colour) and the local reports rendered to PDF (by
' searching the text operators). A further test saves the eight trace settings with salva and
' reads them back into a fresh control with carica. Another renders frmReportSMS from rows given
' out of order and checks their order in the PDF.
Imports Microsoft.Reporting.WinForms

Public Class ReportsTests

    ' The report screen with two stations, traces 1 (AIN1) and 3 (IN1) shown over 1-2 March 2024.
    Private Shared Function schermo() As ucReport
        Dim uc As New ucReport
        uc.setStazioni(New String() {"Pozzo 1", "Pozzo 2"})
        uc.dtpDa.Value = #3/1/2024#
        uc.dtpA.Value = #3/2/2024#
        uc.UcReportTraccia1.cmbEnable.SelectedIndex = 1
        uc.UcReportTraccia3.cmbEnable.SelectedIndex = 1
        ' Only trace 3's variable is set. Trace 1 keeps the control's default variable.
        uc.UcReportTraccia3.cmbVar.SelectedIndex = 6
        Return uc
    End Function

    ' Rows as select_Traccia gives them: DataOra, Valore, by time.
    Private Shared Function misure(ByVal ParamArray v() As Object) As DataTable
        Dim t As New DataTable
        t.Columns.Add("DataOra", GetType(Date))
        t.Columns.Add("Valore", GetType(String))
        ' The arguments alternate time and value. Step 2 reads them in pairs, so an odd count
        ' would index past the end.
        For i As Integer = 0 To v.Length - 1 Step 2
            t.Rows.Add(v(i), v(i + 1))
        Next
        Return t
    End Function

    ''' <summary>
    ''' Counts the pixels whose ARGB equals c exactly. Blended edge pixels do not count, which is
    ''' why the chart checks use a threshold instead of an exact number.
    ''' </summary>
    Private Shared Function colori(ByVal b As Bitmap, ByVal c As Color) As Integer
        Dim n As Integer
        For x As Integer = 0 To b.Width - 1
            For y As Integer = 0 To b.Height - 1
                If b.GetPixel(x, y).ToArgb = c.ToArgb Then n += 1
            Next
        Next
        Return n
    End Function

    Private Shared Function pdf(ByVal v As ReportViewer) As String
        ' Renders the local report to PDF bytes, with Nothing for every optional argument.
        Dim b() As Byte = v.LocalReport.Render("PDF", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        ' Code page 28591 turns each byte into one character, so strings drawn in the PDF can be
        ' searched as "(text) Tj".
        Return System.Text.Encoding.GetEncoding(28591).GetString(b)
    End Function

    <Fact>
    Public Sub Report_DueTracce_RiempieLeTabelleEDisegnaIDueGrafici()
        Dim uc As ucReport = schermo()
        ' One slot per trace: slot 0 is trace 1 and slot 2 is trace 3. The other slots stay
        ' Nothing because those traces are disabled.
        Dim r(7) As DataTable
        r(0) = misure(#3/1/2024 8:00:00 AM#, "4711", #3/1/2024 12:00:00 PM#, "4800", #3/2/2024 6:00:00 PM#, "4650")
        r(2) = misure(#3/1/2024 9:00:00 AM#, "0", #3/2/2024 9:00:00 AM#, "1")
        uc.creaReport(r)

        ' Trace 1's three rows go to DataTable1 in the given order, so row 1 is the noon value.
        ' Disabled trace 2 leaves DataTable2 empty.
        Assert.Equal(3, uc.ds.DataTable1.Rows.Count)
        Assert.Equal("4800", uc.ds.DataTable1(1).Valore)
        Assert.Equal(2, uc.ds.DataTable3.Rows.Count)
        Assert.Equal(0, uc.ds.DataTable2.Rows.Count)
        Assert.Equal(2, uc.ds2.Rows.Count)
        ' AIN1 (red) only on the analog chart, IN1 (green) only on the digital one.
        Assert.True(colori(uc.im, Color.Red) > 100)
        Assert.Equal(0, colori(uc.im, Color.Green))
        Assert.True(colori(uc.im2, Color.Green) > 100)
        Assert.Equal(0, colori(uc.im2, Color.Red))
    End Sub

    <Fact>
    Public Sub TabellaDiUnaTraccia_IlPdfNeElencaIValori()
        Dim uc As ucReport = schermo()
        Dim r(7) As DataTable
        r(0) = misure(#3/1/2024 8:00:00 AM#, "4711")
        r(2) = misure(#3/1/2024 9:00:00 AM#, "0", #3/1/2024 10:00:00 AM#, "1")
        uc.creaReport(r)
        ' formReport(1) must return the table form. Its PDF is expected to name trace 1 and not
        ' trace 3.
        Dim f As frmReportT = CType(uc.formReport(1), frmReportT)
        Dim s As String = pdf(f.ReportViewer1)

        Assert.StartsWith("%PDF-1.4", s)
        ' The PDF must end with the end-of-file marker followed by a single line feed.
        Assert.EndsWith("%%EOF" & vbLf, s)
        Assert.Contains("(4711) Tj", s)
        Assert.Contains("(" & uc.UcReportTraccia1.nome & ") Tj", s)
        Assert.DoesNotContain("(" & uc.UcReportTraccia3.nome & ") Tj", s)
    End Sub

    <Fact>
    Public Sub SalvaPoiCarica_RidaLeOttoTracce()
        ' GetTempFileName creates an empty file, which salva then writes.
        Dim f As String = Path.GetTempFileName()
        Dim uc As ucReport = schermo()
        ' Three stations, so i Mod 3 can pick each of them.
        uc.setStazioni(New String() {"A", "B", "C"})
        Dim tracce() As ucReportTraccia = {uc.UcReportTraccia1, uc.UcReportTraccia2, uc.UcReportTraccia3, uc.UcReportTraccia4, uc.UcReportTraccia5, uc.UcReportTraccia6, uc.UcReportTraccia7, uc.UcReportTraccia8}
        ' Each field is derived from i so that the traces differ. For example, i = 4 gives enable
        ' 0, station 1, variable 7, data 2 and smoothing off.
        For i As Integer = 0 To 7
            tracce(i).cmbEnable.SelectedIndex = i Mod 2
            tracce(i).cmbStazione.SelectedIndex = i Mod 3
            tracce(i).cmbVar.SelectedIndex = i + 3
            tracce(i).cmbDati.SelectedIndex = (i + 1) Mod 3
            tracce(i).chkSmooth.Checked = (i Mod 3 = 0)
        Next
        Assert.True(uc.salva(f))

        Dim uc2 As New ucReport
        ' The same station list, so the saved station indexes select the same entries again.
        uc2.setStazioni(New String() {"A", "B", "C"})
        Assert.True(uc2.carica(f))
        Dim tracce2() As ucReportTraccia = {uc2.UcReportTraccia1, uc2.UcReportTraccia2, uc2.UcReportTraccia3, uc2.UcReportTraccia4, uc2.UcReportTraccia5, uc2.UcReportTraccia6, uc2.UcReportTraccia7, uc2.UcReportTraccia8}
        For i As Integer = 0 To 7
            Assert.Equal(i Mod 2, tracce2(i).cmbEnable.SelectedIndex)
            Assert.Equal(i Mod 3, tracce2(i).getTracciaStazione)
            Assert.Equal(i + 3, tracce2(i).getTracciaVariabile)
            Assert.Equal((i + 1) Mod 3, tracce2(i).cmbDati.SelectedIndex)
            Assert.Equal(i Mod 3 = 0, tracce2(i).getInterpola)
        Next
        File.Delete(f)
    End Sub

    <Fact>
    Public Sub ReportSMS_IlPdfElencaGliSMSDalPiuRecente()
        ' Rows as ucSMSelaborati.btnReport_Click builds them from the processed SMS (+CMGL time stamps without quotes).
        Dim ds As New dsSMS
        ' Time stamps are year/month/day and are added out of date order. The asserts require the
        ' report to list them newest first, and the numbers keep their quotes.
        ds.DataTable1.Rows.Add("23/12/31,23:50:00+04", """+393331112222""", "RP vecchio")
        ds.DataTable1.Rows.Add("24/03/05,10:00:00+04", """+393331112222""", "RP nuovo")
        ds.DataTable1.Rows.Add("24/01/15,07:30:00+04", """+393334445555""", "EV medio")
        Dim dsTit As New dsTitolo
        dsTit.DataTable1.Rows.Add("SMS RICEVUTI")
        Dim s As String = pdf(New frmReportSMS(ds, dsTit).ReportViewer1)

        Assert.Contains("(SMS RICEVUTI) Tj", s)
        Assert.Contains("(""+393334445555"") Tj", s)
        Assert.True(s.IndexOf("(RP nuovo)") < s.IndexOf("(EV medio)"))
        Assert.True(s.IndexOf("(EV medio)") < s.IndexOf("(RP vecchio)"))
        ' IndexOf returns -1 for a missing string, so this check makes sure the two comparisons
        ' before it did not pass on absent text.
        Assert.True(s.IndexOf("(RP vecchio)") > 0)
    End Sub
End Class
