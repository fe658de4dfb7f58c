' Stand-in for Microsoft.Reporting.WinForms, the report viewer (a renderer; not to be had here), with only the
' members the program calls. As with the real viewer, LocalReport.ReportEmbeddedResource must name a report
' definition (.rdlc) embedded in the program. Its DataSets name the bound data sources the report shows and their
' Fields the columns. The report is laid out on A4 pages: each data source's rows as text, byte-array (image)
' columns as pictures. The viewer paints those pages, Render("PDF") writes them as a PDF 1.4 (Helvetica text,
' JPEG images) and PrintDialog prints them through a PrintDocument.
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Globalization
Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports System.Text
Imports System.Xml.Linq

Namespace Global.Microsoft.Reporting.WinForms
    Public Enum DisplayMode
        Normal
        PrintLayout
    End Enum
    Public Enum ZoomMode
        FullPage
        PageWidth
        Percent
    End Enum
    ''' <summary>
    ''' Empty here; the library's Warning carries members such as Code, Message and Severity.
    ''' </summary>
    Public Class Warning
    End Class
    ''' <summary>
    ''' Only settable properties here; the library also offers a constructor that takes the name and
    ''' the value.
    ''' </summary>
    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object
    End Class

    ' One item of a laid-out page, in points from the page's top left: a line of text or an image.
    Friend Class Voce
        Public X, Y, W, H As Single
        Public Testo As String
        Public Grassetto As Boolean
        Public Immagine As Image
    End Class

    Public Class LocalReport
        Public ReadOnly Property DataSources As New List(Of ReportDataSource)
        ''' <summary>
        ''' Stored but never read here; in the library it decides whether the report may show images
        ''' from external URLs.
        ''' </summary>
        Public Property EnableExternalImages As Boolean
        Public Property ReportEmbeddedResource As String
        Friend Viewer As Control
        Friend Const Larghezza As Single = 595, Altezza As Single = 842
        Private Const Margine As Single = 40, Corpo As Single = 9, Interlinea As Single = 12, Carattere As Single = Corpo * 0.62F

        ' The definition is looked up in the program (entry assembly) and in the assembly of the viewer's form.
        Private Function Definizione() As XDocument
            Dim frm As Form = If(Viewer Is Nothing, Nothing, Viewer.FindForm())
            For Each a As Assembly In {Assembly.GetEntryAssembly(), If(frm Is Nothing, Nothing, frm.GetType().Assembly)}
                If a IsNot Nothing AndAlso ReportEmbeddedResource <> "" Then
                    Dim s As Stream = a.GetManifestResourceStream(ReportEmbeddedResource)
                    If s IsNot Nothing Then
                        Using s
                            Return XDocument.Load(s)
                        End Using
                    End If
                End If
            Next
            Throw New InvalidOperationException("The report definition for report '" & ReportEmbeddedResource & "' has not been specified.")
        End Function

        Private Shared Function Testo(ByVal o As Object) As String
            If o Is Nothing OrElse IsDBNull(o) Then Return ""
            Return o.ToString()
        End Function

        ' Lays the report out: per data set of the definition (in its order) a bold row of field names, then one row
        ' per record, long texts wrapped; image fields follow their row, scaled to the page width. Empty sets are left out.
        Friend Function Impagina() As List(Of List(Of Voce))
            Dim pagine As New List(Of List(Of Voce)) From {New List(Of Voce)}
            Dim y As Single = Margine, utile As Single = Larghezza - 2 * Margine
            Dim spazio = Sub(h As Single)
                             If y + h > Altezza - Margine AndAlso y > Margine Then pagine.Add(New List(Of Voce)) : y = Margine
                         End Sub
            For Each dsx As XElement In Definizione().Descendants().Where(Function(e) e.Name.LocalName = "DataSet")
                Dim nome As String = dsx.@Name
                Dim sorgente As ReportDataSource = DataSources.FirstOrDefault(Function(d) d.Name = nome)
                If sorgente Is Nothing OrElse sorgente.Value Is Nothing Then Throw New InvalidOperationException("A data source instance has not been supplied for the data source '" & nome & "'.")
                Dim campi() As String = dsx.Descendants().Where(Function(e) e.Name.LocalName = "DataField").Select(Function(e) e.Value).ToArray()
                Dim v As Object = sorgente.Value
                If TypeOf v Is IListSource Then v = CType(v, IListSource).GetList()
                Dim righe As New List(Of Object())
                For Each r As DataRowView In CType(v, IEnumerable)
                    righe.Add(campi.Select(Function(c) r(c)).ToArray())
                Next
                If righe.Count = 0 Then Continue For
                Dim testi() As Integer = Enumerable.Range(0, campi.Length).Where(Function(i) Not TypeOf righe(0)(i) Is Byte()).ToArray()
                If testi.Length > 0 Then righe.Insert(0, campi)
                ' Each column gets the width of its longest text, but at most an even share of the width still free:
                ' narrow columns first, so only the widest ones wrap.
                Dim lung() As Integer = testi.Select(Function(i) righe.Max(Function(r) Testo(r(i)).Length)).ToArray()
                Dim larg(testi.Length - 1) As Single, resto As Single = utile, liberi As Integer = testi.Length
                For Each k As Integer In Enumerable.Range(0, testi.Length).OrderBy(Function(c) lung(c))
                    larg(k) = Math.Min((lung(k) + 2) * Carattere, resto / liberi)
                    resto -= larg(k)
                    liberi -= 1
                Next
                For n As Integer = 0 To righe.Count - 1
                    Dim riga() As Object = righe(n)
                    Dim linee = testi.Select(Function(i, k) Spezza(Testo(riga(i)), CInt(Math.Max(1, larg(k) / Carattere - 1)))).ToArray()
                    Dim h As Single = If(linee.Length = 0, 0, linee.Max(Function(l) l.Count) * Interlinea)
                    spazio(h)
                    Dim x As Single = Margine
                    For k As Integer = 0 To linee.Length - 1
                        For j As Integer = 0 To linee(k).Count - 1
                            pagine.Last.Add(New Voce With {.X = x, .Y = y + j * Interlinea, .Testo = linee(k)(j), .Grassetto = n = 0})
                        Next
                        x += larg(k)
                    Next
                    y += h
                    For Each b As Byte() In riga.OfType(Of Byte())()
                        Dim img As Image = Image.FromStream(New MemoryStream(b))
                        Dim f As Single = Math.Min(1, utile / img.Width)
                        spazio(img.Height * f)
                        pagine.Last.Add(New Voce With {.X = Margine, .Y = y, .W = img.Width * f, .H = img.Height * f, .Immagine = img})
                        y += img.Height * f + Interlinea
                    Next
                Next
                y += Interlinea
            Next
            Return pagine
        End Function

        Private Shared Function Spezza(ByVal t As String, ByVal n As Integer) As List(Of String)
            Dim l As New List(Of String)
            For Each riga As String In t.Replace(vbCr, "").Split(CChar(vbLf))
                Do
                    l.Add(Left(riga, n))
                    riga = Mid(riga, n + 1)
                Loop While riga <> ""
            Next
            Return l
        End Function

        ' Draws one page in points (the caller sets the unit or scale).
        Friend Shared Sub Disegna(ByVal g As Graphics, ByVal pagina As List(Of Voce))
            Using f As New Font(FontFamily.GenericSansSerif, Corpo, FontStyle.Regular, GraphicsUnit.World), fb As New Font(FontFamily.GenericSansSerif, Corpo, FontStyle.Bold, GraphicsUnit.World)
                For Each v As Voce In pagina
                    If v.Immagine IsNot Nothing Then
                        g.DrawImage(v.Immagine, v.X, v.Y, v.W, v.H)
                    Else
                        g.DrawString(v.Testo, If(v.Grassetto, fb, f), Brushes.Black, v.X, v.Y)
                    End If
                Next
            End Using
        End Sub

        ''' <summary>
        ''' format and deviceInfo are ignored here: every call returns PDF, whereas the library
        ''' renders the format it is given (such as Excel, Word or Image) and reads deviceInfo for
        ''' page settings.
        ''' </summary>
        Public Function Render(ByVal format As String, ByVal deviceInfo As String, ByRef mimeType As String, ByRef encoding As String, ByRef fileNameExtension As String, ByRef streams As String(), ByRef warnings As Warning()) As Byte()
            mimeType = "application/pdf"
            encoding = Nothing
            fileNameExtension = "pdf"
            streams = New String() {}
            warnings = New Warning() {}
            Return Pdf(Impagina())
        End Function

        ' PDF 1.4: catalog 1, page tree 2 (written last), fonts 3 and 4, then per page its images, content and page.
        Private Shared Function Pdf(ByVal pagine As List(Of List(Of Voce))) As Byte()
            Dim lat As Encoding = System.Text.Encoding.GetEncoding(28591), inv As CultureInfo = CultureInfo.InvariantCulture
            Dim ms As New MemoryStream, pos As New Dictionary(Of Integer, Long)
            Dim scrivi = Sub(s As String)
                             Dim b() As Byte = lat.GetBytes(s)
                             ms.Write(b, 0, b.Length)
                         End Sub
            Dim oggetto = Sub(n As Integer, diz As String, flusso() As Byte)
                              pos(n) = ms.Length
                              If flusso Is Nothing Then
                                  scrivi(n & " 0 obj" & vbLf & "<<" & diz & ">>" & vbLf & "endobj" & vbLf)
                              Else
                                  scrivi(n & " 0 obj" & vbLf & "<<" & diz & " /Length " & flusso.Length & ">>" & vbLf & "stream" & vbLf)
                                  ms.Write(flusso, 0, flusso.Length)
                                  scrivi(vbLf & "endstream" & vbLf & "endobj" & vbLf)
                              End If
                          End Sub
            scrivi("%PDF-1.4" & vbLf)
            oggetto(1, "/Type /Catalog /Pages 2 0 R", Nothing)
            oggetto(3, "/Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding", Nothing)
            oggetto(4, "/Type /Font /Subtype /Type1 /BaseFont /Helvetica-Bold /Encoding /WinAnsiEncoding", Nothing)
            Dim num As Integer = 5, figli As New List(Of String)
            For Each pagina As List(Of Voce) In pagine
                Dim cs As New StringBuilder, xo As New StringBuilder
                For Each v As Voce In pagina
                    If v.Immagine IsNot Nothing Then
                        Using b As New Bitmap(v.Immagine.Width, v.Immagine.Height, PixelFormat.Format24bppRgb), jpg As New MemoryStream
                            Using g As Graphics = Graphics.FromImage(b)
                                g.Clear(Color.White)
                                g.DrawImage(v.Immagine, 0, 0, b.Width, b.Height)
                            End Using
                            b.Save(jpg, ImageFormat.Jpeg)
                            oggetto(num, "/Type /XObject /Subtype /Image /Width " & b.Width & " /Height " & b.Height & " /ColorSpace /DeviceRGB /BitsPerComponent 8 /Filter /DCTDecode", jpg.ToArray())
                        End Using
                        xo.Append(" /I" & num & " " & num & " 0 R")
                        cs.AppendFormat(inv, "q {0:0.##} 0 0 {1:0.##} {2:0.##} {3:0.##} cm /I{4} Do Q" & vbLf, v.W, v.H, v.X, Altezza - v.Y - v.H, num)
                        num += 1
                    Else
                        Dim t As String = v.Testo.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)")
                        cs.AppendFormat(inv, "BT /{0} {1} Tf {2:0.##} {3:0.##} Td ({4}) Tj ET" & vbLf, If(v.Grassetto, "F2", "F1"), Corpo, v.X, Altezza - v.Y - Corpo, t)
                    End If
                Next
                oggetto(num, "", lat.GetBytes(cs.ToString()))
                oggetto(num + 1, "/Type /Page /Parent 2 0 R /MediaBox [0 0 595 842] /Contents " & num & " 0 R /Resources << /Font << /F1 3 0 R /F2 4 0 R >> /XObject <<" & xo.ToString() & " >> >>", Nothing)
                figli.Add((num + 1) & " 0 R")
                num += 2
            Next
            oggetto(2, "/Type /Pages /Kids [" & String.Join(" ", figli) & "] /Count " & figli.Count, Nothing)
            Dim xref As Long = ms.Length
            scrivi("xref" & vbLf & "0 " & num & vbLf & "0000000000 65535 f " & vbLf)
            For n As Integer = 1 To num - 1
                scrivi(pos(n).ToString("0000000000") & " 00000 n " & vbLf)
            Next
            scrivi("trailer" & vbLf & "<< /Size " & num & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
            Return ms.ToArray()
        End Function
    End Class

    Public Class ReportViewer
        Inherits ScrollableControl
        Public ReadOnly Property LocalReport As New LocalReport
        Public Property ZoomMode As ZoomMode = ZoomMode.Percent
        Public Property ZoomPercent As Integer = 100
        Private pagine As List(Of List(Of Voce)), errore As String

        Public Sub New()
            LocalReport.Viewer = Me
            AutoScroll = True
            DoubleBuffered = True
            BackColor = Color.DarkGray
        End Sub

        ' Pages are always shown as laid out for print.
        Public Sub SetDisplayMode(ByVal mode As DisplayMode)
        End Sub

        ' Like the real viewer, a report that can't be processed shows its error in place of the pages.
        Public Sub RefreshReport()
            Try
                pagine = LocalReport.Impagina()
                errore = Nothing
            Catch ex As Exception
                pagine = Nothing
                errore = "An error occurred during local report processing." & vbCrLf & ex.Message
            End Try
            OnResize(EventArgs.Empty)
        End Sub

        ' Pixels per point.
        Private Function Scala() As Single
            If ZoomMode = ZoomMode.PageWidth Then Return Math.Max(0.1F, (Width - 24 - SystemInformation.VerticalScrollBarWidth) / LocalReport.Larghezza)
            If ZoomMode = ZoomMode.FullPage Then Return Math.Max(0.1F, (ClientSize.Height - 20) / LocalReport.Altezza)
            Return ZoomPercent / 100.0F * 96 / 72
        End Function

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            If pagine IsNot Nothing Then AutoScrollMinSize = New Size(CInt(LocalReport.Larghezza * Scala()) + 20, CInt(pagine.Count * (LocalReport.Altezza * Scala() + 10)) + 10)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If errore IsNot Nothing Then e.Graphics.DrawString(errore, Font, Brushes.DarkRed, 10, 10)
            If pagine Is Nothing Then Return
            Dim k As Single = Scala()
            For i As Integer = 0 To pagine.Count - 1
                Dim stato As Drawing2D.GraphicsState = e.Graphics.Save()
                e.Graphics.TranslateTransform(AutoScrollPosition.X + 10, AutoScrollPosition.Y + 10 + i * (LocalReport.Altezza * k + 10))
                e.Graphics.ScaleTransform(k, k)
                e.Graphics.FillRectangle(Brushes.White, 0, 0, LocalReport.Larghezza, LocalReport.Altezza)
                LocalReport.Disegna(e.Graphics, pagine(i))
                e.Graphics.Restore(stato)
            Next
        End Sub

        Public Function PrintDialog() As DialogResult
            Dim doc As New PrintDocument, stampate As Integer, pag As List(Of List(Of Voce)) = Nothing
            AddHandler doc.PrintPage, Sub(s As Object, e As PrintPageEventArgs)
                                          e.Graphics.PageUnit = GraphicsUnit.Point
                                          LocalReport.Disegna(e.Graphics, pag(stampate))
                                          stampate += 1
                                          e.HasMorePages = stampate < pag.Count
                                      End Sub
            Using dlg As New System.Windows.Forms.PrintDialog With {.Document = doc, .UseEXDialog = True}
                Dim r As DialogResult = dlg.ShowDialog()
                If r = DialogResult.OK Then
                    Try
                        pag = LocalReport.Impagina()
                        doc.Print()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                End If
                Return r
            End Using
        End Function
    End Class
End Namespace
