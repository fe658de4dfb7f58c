''' <summary>
''' Report screen: eight traces (station, variable, source) over a date span, drawn as two charts (analog and
''' digital) and listed in tables through frmSelezioneReport and the report forms.
''' </summary>
Public Class ucReport
    Public Event Esci()

    Private tracce() As ucReportTraccia
    ''' <summary>
    ''' Colour of each trace, by index, in the charts and in the legend.
    ''' </summary>
    Private tavolozza() As Color = {Color.Red, Color.Blue, Color.Green, Color.Orange, Color.Magenta, Color.DarkCyan, Color.Brown, Color.Gray}
    Private prj As clsProgetto
    ''' <summary>
    ''' Built by creaReport: DataTable1..8 hold the rows of traces 1..8, ds2 the legend (one row per shown trace),
    ''' im and im2 the analog and the digital chart.
    ''' </summary>
    Friend ds As dsTraccia
    Friend ds2 As DataTable
    Friend im, im2 As Bitmap

    Public Sub New()
        InitializeComponent()
        tracce = New ucReportTraccia() {UcReportTraccia1, UcReportTraccia2, UcReportTraccia3, UcReportTraccia4, UcReportTraccia5, UcReportTraccia6, UcReportTraccia7, UcReportTraccia8}
        Dim res As New System.ComponentModel.ComponentResourceManager(GetType(ucReport))
        For i As Integer = 0 To 7
            tracce(i).nome = res.GetString("nomeTraccia") & " " & (i + 1)
            tracce(i).setTracciaColor(tavolozza(i))
        Next
        dtpDa.Value = Today.AddDays(-7)
    End Sub

    ''' <summary>
    ''' Called each time the screen is shown: the traces list the stations of the datastore's selected project.
    ''' Without a project (or stations) the lists hold DS_noProgetto and no report can be made.
    ''' </summary>
    Public Sub init()
        Dim ini As New clsINI_Datastore(mFrmMain.inifile)
        Dim staz As New List(Of String)
        prj = New clsProgetto
        If prj.load(ini.load_progetto_selezionato()) Then
            For Each r As clsRTUds In prj.stazioni
                staz.Add(r.nome)
            Next
        End If
        btnReport.Enabled = staz.Count > 0
        btnReportCompleto.Enabled = staz.Count > 0
        If staz.Count = 0 Then staz.Add(My.Resources.DS_noProgetto)
        setStazioni(staz.ToArray())
    End Sub

    Friend Sub setStazioni(ByVal staz() As String)
        For Each t As ucReportTraccia In tracce
            t.setStazioni(staz)
            t.setVarsGP()
        Next
    End Sub

    ''' <summary>
    ''' Whole days: from the start of the first day to the end of the last one.
    ''' </summary>
    Private Function dataDa() As Date
        Return dtpDa.Value.Date
    End Function
    Private Function dataA() As Date
        Return dtpA.Value.Date.AddDays(1).AddSeconds(-1)
    End Function

    ''' <summary>
    ''' Reads the rows (DataOra, Valore) of each shown trace from its station's database; Nothing for hidden ones.
    ''' </summary>
    Private Function leggiTracce() As DataTable()
        Dim righe(7) As DataTable
        Dim sms, dati As Boolean
        For i As Integer = 0 To 7
            If tracce(i).getTracciaSelected Then
                tracce(i).getAINflags(sms, dati)
                Dim db As New clsDBdatastore(prj, tracce(i).getTracciaStazione)
                db.select_Traccia(tracce(i).getTracciaVariabile, sms, dati, dataDa(), dataA(), righe(i))
            End If
        Next
        Return righe
    End Function

    ''' <summary>
    ''' Builds ds, ds2, im and im2 from the rows read for each trace.
    ''' </summary>
    Friend Sub creaReport(ByVal righe() As DataTable)
        ds = New dsTraccia
        For i As Integer = 0 To 7
            If righe(i) IsNot Nothing Then
                For Each r As DataRow In righe(i).Rows
                    ds.Tables(i).Rows.Add(r("DataOra"), r("Valore"))
                Next
            End If
        Next
        ds2 = legenda(-1)
        im = grafico(False, My.Resources.RP_analogica)
        im2 = grafico(True, My.Resources.RP_digitale)
    End Sub

    ''' <summary>
    ''' One row per shown trace (or only trace solo, if 0 or more): name, station, variable and colour.
    ''' </summary>
    Private Function legenda(ByVal solo As Integer) As DataTable
        Dim t As New DataTable("DataTable1")
        t.Columns.Add("Traccia")
        t.Columns.Add("Stazione")
        t.Columns.Add("Variabile")
        t.Columns.Add("Colore")
        For i As Integer = 0 To 7
            If tracce(i).getTracciaSelected And (solo < 0 Or solo = i) Then
                t.Rows.Add(tracce(i).nome, tracce(i).cmbStazione.Text, tracce(i).cmbVar.Text, ColorTranslator.ToHtml(tavolozza(i)))
            End If
        Next
        Return t
    End Function

    ''' <summary>
    ''' Draws the shown traces that are digital (or analog) over the chosen span, each in its colour: digital
    ''' ones as steps, interpolated analog ones as curves. Values that are not numbers are left out.
    ''' </summary>
    Private Function grafico(ByVal digitale As Boolean, ByVal titoloY As String) As Bitmap
        Dim bmp As New Bitmap(800, 300)
        Dim g As Graphics = Graphics.FromImage(bmp)
        Dim area As New Rectangle(70, 10, 715, 240)
        Dim min As Double = Double.MaxValue, max As Double = Double.MinValue, v As Double
        For i As Integer = 0 To 7
            If tracce(i).getTracciaSelected And tracce(i).isDigitale = digitale Then
                For Each r As DataRow In ds.Tables(i).Rows
                    If Double.TryParse(r("Valore").ToString, v) Then
                        min = Math.Min(min, v)
                        max = Math.Max(max, v)
                    End If
                Next
            End If
        Next
        If min > max Then min = 0 : max = 1
        If min = max Then min -= 1 : max += 1
        g.Clear(Color.White)
        g.DrawRectangle(Pens.Black, area)
        Dim dx As New StringFormat With {.Alignment = StringAlignment.Far}
        g.DrawString(max.ToString("G6"), Font, Brushes.Black, New RectangleF(18, area.Top, 50, 14), dx)
        g.DrawString(min.ToString("G6"), Font, Brushes.Black, New RectangleF(18, area.Bottom - 14, 50, 14), dx)
        g.DrawString(dataDa().ToString, Font, Brushes.Black, area.Left, area.Bottom + 3)
        g.DrawString(dataA().ToString, Font, Brushes.Black, New RectangleF(area.Left, area.Bottom + 3, area.Width, 14), dx)
        g.DrawString(My.Resources.RP_tempo, Font, Brushes.Black, New RectangleF(area.Left, area.Bottom + 24, area.Width, 14), New StringFormat With {.Alignment = StringAlignment.Center})
        g.TranslateTransform(2, area.Bottom)
        g.RotateTransform(-90)
        g.DrawString(titoloY, Font, Brushes.Black, New RectangleF(0, 0, area.Height, 14), New StringFormat With {.Alignment = StringAlignment.Center})
        g.ResetTransform()
        g.SetClip(area)
        Dim secondi As Double = (dataA() - dataDa()).TotalSeconds
        For i As Integer = 0 To 7
            If tracce(i).getTracciaSelected And tracce(i).isDigitale = digitale Then
                Dim pts As New List(Of PointF)
                For Each r As DataRow In ds.Tables(i).Rows
                    If Double.TryParse(r("Valore").ToString, v) Then
                        Dim p As New PointF(area.Left + CSng((CDate(r("DataOra")) - dataDa()).TotalSeconds / secondi * area.Width), _
                                            area.Bottom - CSng((v - min) / (max - min) * area.Height))
                        If digitale And pts.Count > 0 Then pts.Add(New PointF(p.X, pts(pts.Count - 1).Y))
                        pts.Add(p)
                    End If
                Next
                Dim pen As New Pen(tavolozza(i), 2)
                If pts.Count > 2 And Not digitale And tracce(i).getInterpola Then
                    g.DrawCurve(pen, pts.ToArray)
                ElseIf pts.Count > 1 Then
                    g.DrawLines(pen, pts.ToArray)
                ElseIf pts.Count = 1 Then
                    g.FillEllipse(pen.Brush, pts(0).X - 2, pts(0).Y - 2, 4, 4)
                End If
                pen.Dispose()
            End If
        Next
        g.Dispose()
        Return bmp
    End Function

    ''' <summary>
    ''' The form for a choice of frmSelezioneReport: 0 the charts, 1 to 8 the table of that trace; Nothing if cancelled.
    ''' </summary>
    Friend Function formReport(ByVal scelta As Integer) As Form
        If scelta = 0 Then Return New frmReportG(ds, ds2, im, im2)
        If scelta < 1 Then Return Nothing
        Dim dsT As New dsTraccia
        For Each r As DataRow In ds.Tables(scelta - 1).Rows
            dsT.DataTable1.ImportRow(r)
        Next
        Return New frmReportT(dsT, legenda(scelta - 1), im, im2)
    End Function

    Private Sub btnReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReport.Click
        creaReport(leggiTracce())
        Dim n(7) As String
        For i As Integer = 0 To 7
            n(i) = If(tracce(i).getTracciaSelected, tracce(i).nome, "")
        Next
        Dim sel As New frmSelezioneReport(n(0), n(1), n(2), n(3), n(4), n(5), n(6), n(7))
        sel.ShowDialog()
        Using f As Form = formReport(sel.scelta)
            If f IsNot Nothing Then f.ShowDialog()
        End Using
        sel.Dispose()
    End Sub

    Private Sub btnReportCompleto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReportCompleto.Click
        creaReport(leggiTracce())
        Using f As New frmReport(ds, ds2, im, im2)
            f.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' The eight traces' settings go to (and come from) one INI file, sections TRACCIA 1 to 8.
    ''' </summary>
    Friend Function salva(ByVal f As String) As Boolean
        Return Enumerable.Range(0, 8).All(Function(i) tracce(i).save(f, i))
    End Function
    Friend Function carica(ByVal f As String) As Boolean
        Return Enumerable.Range(0, 8).All(Function(i) tracce(i).loadd(f, i))
    End Function

    Private Sub btnSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalva.Click
        Dim sfd As New SaveFileDialog With {.Filter = "INI (*.ini)|*.ini"}
        If sfd.ShowDialog = DialogResult.OK Then salva(sfd.FileName)
    End Sub

    Private Sub btnCarica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCarica.Click
        Dim ofd As New OpenFileDialog With {.Filter = "INI (*.ini)|*.ini"}
        If ofd.ShowDialog = DialogResult.OK Then carica(ofd.FileName)
    End Sub

    Private Sub btnEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEsci.Click
        RaiseEvent Esci()
    End Sub
End Class
