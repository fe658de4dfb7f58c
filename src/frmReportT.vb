' Shows a local report in a ReportViewer and lets the user print it, save it as a PDF, or close
' the dialog with OK. The constructor merges the caller's data into the form's datasets, and the
' Load handler then sets the page layout and renders the report. Each resize moves the splitter
' close to the bottom and centres Panel1 below it.
Option Strict On
Option Explicit On

Imports Microsoft.Reporting.WinForms
Public Class frmReportT
    Private Sub frmReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        ReportViewer1.ZoomMode = ZoomMode.PageWidth
        ReportViewer1.ZoomPercent = 100
        ReportViewer1.RefreshReport()
        ' The Resize raised while the designer sized the form came before the split panels had their width.
        frmReport_Resize(sender, e)
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = DialogResult.OK ' ends ShowDialog: under Mono Hide alone leaves the calling window disabled
        Me.Hide()
    End Sub
    Private Sub btnStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStampa.Click
        ReportViewer1.PrintDialog()
    End Sub
    Private Sub btnStampaPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStampaPDF.Click
        Try
            Dim SalvaFile As New System.Windows.Forms.SaveFileDialog
            SalvaFile.Title = My.Resources.SelPDFSaveFile
            SalvaFile.Filter = "PDF (*.pdf)|*.pdf"
            If (SalvaFile.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                Dim bytes As Byte()
                Dim streamids As String()
                Dim mimeType As String
                Dim encoding As String
                Dim extension As String
                Dim warnings As Warning() = Nothing
                streamids = Nothing
                mimeType = Nothing
                encoding = Nothing
                extension = Nothing
                ' Passing Nothing as device info uses the default PDF settings. The call fills the
                ' ByRef mimeType, encoding, extension, streamids and warnings, but only the bytes
                ' are used.
                bytes = ReportViewer1.LocalReport.Render("PDF", Nothing, mimeType, encoding, extension, streamids, warnings)

                ' FileMode.Create replaces any file already at the chosen path.
                Using fs As New System.IO.FileStream(SalvaFile.FileName, System.IO.FileMode.Create)
                    fs.Write(bytes, 0, bytes.Length)
                    fs.Close()
                End Using
            End If
        Catch Ex As Exception
            ' A failure in rendering or writing is shown to the user and not raised to the caller.
            MessageBox.Show(Ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub frmReport_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' maxDist is the largest splitter distance that still leaves Panel2 its minimum size. If
        ' it is below Panel1MinSize, no distance is valid, so the splitter is left alone. For
        ' example, with Height 500, Panel2MinSize 25 and SplitterWidth 4, maxDist is 471 and the
        ' distance becomes 420.
        Dim maxDist As Integer = Me.SplitContainer1.Height - Me.SplitContainer1.Panel2MinSize - Me.SplitContainer1.SplitterWidth
        If maxDist >= Me.SplitContainer1.Panel1MinSize Then
            If Me.SplitContainer1.Height > 40 Then
                Me.SplitContainer1.SplitterDistance = Math.Min(Math.Max(Me.SplitContainer1.Height - 80, Me.SplitContainer1.Panel1MinSize), maxDist)
            Else
                Me.SplitContainer1.SplitterDistance = Math.Min(Math.Max(80, Me.SplitContainer1.Panel1MinSize), maxDist)
            End If
        End If
        ' Centres Panel1 across the width of Panel2 and keeps its vertical position.
        Me.Panel1.Location = New Point(CInt((Me.SplitContainer1.Panel2.Width - Me.Panel1.Width) / 2), Me.Panel1.Location.Y)
    End Sub
    Public Sub New(ByRef ds As dsTraccia, ByRef ds2 As DataTable, ByRef im As Object, ByRef im2 As Object)
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        Dim dv As DataView = ds.DataTable1.DefaultView
        ' The rows are sorted newest first by DataOra, and ToTable copies them in that order
        ' before the merge into the first table.
        dv.Sort = "DataOra DESC"
        Me.DsTraccia1.Tables(0).Merge(dv.ToTable)
        Dim dv2 As DataView = ds2.DefaultView
        ' The second table is merged unsorted into DsTraccia21.
        Me.DsTraccia21.DataTable1.Merge(dv2.ToTable)
    End Sub

End Class
