' Displays the SMS report in a ReportViewer and lets the user print it, save it as PDF or close it
' with OK. The constructor copies the caller's SMS rows, newest first by DataOra, and the title
' rows into the form's own datasets before Load refreshes the report. Resize keeps the lower split
' panel near 80 pixels tall and centres Panel1 across it.
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms
Imports System.IO

Public Class frmReportSMS

    Private Sub frmReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
        ReportViewer1.ZoomPercent = 100

        ' Refresh runs after the display settings so the first render already uses print layout at
        ' 100 percent.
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
            Dim SFD As New SaveFileDialog()
            SFD.Title = My.Resources.SelPDFSaveFile
            SFD.Filter = "PDF (*.pdf)|*.pdf"
            ' Cancelling the dialog leaves before any rendering, so no file is created.
            If SFD.ShowDialog <> DialogResult.OK Then Exit Sub
            Dim streamBytes() As Byte
            Dim Mimetype As String
            Dim encoding As String
            Dim extension As String
            Dim filenames() As String = Nothing
            Dim warnings() As Microsoft.Reporting.WinForms.Warning = Nothing

            Mimetype = Nothing
            encoding = Nothing
            extension = Nothing

            ' Null device info renders with the PDF defaults; the output parameters are filled but
            ' not used.
            streamBytes = ReportViewer1.LocalReport.Render("PDF", Nothing, Mimetype, encoding, extension, filenames, warnings)
            Using fs As New FileStream(SFD.FileName, FileMode.Create)
                fs.Write(streamBytes, 0, streamBytes.Length)
                fs.Close()
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frmReport_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' For a 500-pixel-high container with small minimum sizes, the splitter goes to 420,
        ' leaving the lower panel about 80 pixels; otherwise the splitter is set to 80 when the
        ' minimum sizes allow it.
        If SplitContainer1.Height - 80 >= SplitContainer1.Panel1MinSize AndAlso SplitContainer1.Panel2MinSize <= 80 Then
            SplitContainer1.SplitterDistance = SplitContainer1.Height - 80
        ElseIf SplitContainer1.Height - SplitContainer1.Panel2MinSize >= 80 AndAlso SplitContainer1.Panel1MinSize <= 80 Then
            SplitContainer1.SplitterDistance = 80
        End If
        ' The division yields a Double that VB rounds to an Integer, so a 600-wide Panel2 and
        ' 301-wide Panel1 give x = 150.
        Panel1.Location = New System.Drawing.Point((SplitContainer1.Panel2.Width - Panel1.Width) / 2, Panel1.Location.Y)
    End Sub


    Public Sub New(ByRef ds As dsSMS, ByRef dsTitolo As dsTitolo)


        ' Chiamata richiesta da progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata InitializeComponent().
        ' carico i datasource nel report
        Dim dv As DataView
        Dim dvTitolo As DataView


        dv = ds.DataTable1.DefaultView
        dv.Sort = "DataOra DESC"
        ' ToTable materialises the view in DataOra descending order; sorting the view alone would
        ' not reorder the source rows that get merged.
        Me.dsSMS.Tables(0).Merge(dv.ToTable)

        dvTitolo = dsTitolo.DataTable1.DefaultView
        Me.dsTitolo.Tables(0).Merge(dvTitolo.ToTable)
    End Sub

End Class
