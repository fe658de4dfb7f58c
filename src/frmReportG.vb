' Shows a report preview built from data handed to the constructor. The constructor copies a
' table's rows into the form's typed dataset and stores each of two bitmaps as BMP bytes in a
' single row of its own image dataset. Load then sets a 100% print layout and refreshes the
' viewer. The buttons close the dialog with OK, open the print dialog, or render the report to a
' PDF file. Resize keeps an 80-pixel panel and centres Panel1 in it.
Imports System.Data.SqlClient
Imports System.Data.SqlClient.SqlDataAdapter
Imports System.Data.SqlClient.SqlConnection
Imports System.IO
Imports System.Windows.Forms
Imports System.Data
Imports Microsoft.Reporting.WinForms

Public Class frmReportG

    Private Sub frmReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        Me.ReportViewer1.ZoomMode = ZoomMode.Percent
        Me.ReportViewer1.ZoomPercent = 100
        Me.ReportViewer1.RefreshReport()
        ' The Resize raised while the designer sized the form came before the split panels had their width.
        frmReport_Resize(sender, e)
    End Sub

    Public Sub New(ByRef ds As dsTraccia, ByRef ds2 As DataTable, ByRef im As Object, ByRef im2 As Object)

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        Dim dv As DataView = ds2.DefaultView
        ' Copies the rows that ds2's default view currently exposes, so any sort or filter set on
        ' that view applies.
        DsTraccia21.DataTable1.Merge(dv.ToTable)


        ' CType throws if either image is not a Bitmap, so the form is never built.
        Dim bm As Drawing.Bitmap = CType(im, Drawing.Bitmap)
        Dim bm2 As Drawing.Bitmap = CType(im2, Drawing.Bitmap)

        Dim ms As New MemoryStream
        bm.Save(ms, System.Drawing.Imaging.ImageFormat.Bmp)

        Dim bytes() As Byte = ms.ToArray
        ' The byte array goes in as one value, filling the first column of a single new row.
        DsImage1.DataTable1.Rows.Add(bytes)

        Dim ms2 As New MemoryStream
        bm2.Save(ms2, System.Drawing.Imaging.ImageFormat.Bmp)
        Dim bytes2() As Byte = ms2.ToArray
        DsImage2.DataTable1.Rows.Add(bytes2)

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = DialogResult.OK ' ends ShowDialog: under Mono Hide alone leaves the calling window disabled
        Me.Hide()
    End Sub

    Private Sub btnStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStampa.Click
        Me.ReportViewer1.PrintDialog()

    End Sub

    Private Sub btnStampaPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStampaPDF.Click
        Try
            Dim sfd As New SaveFileDialog()
            sfd.Title = My.Resources.SelPDFSaveFile
            sfd.Filter = "PDF (*.pdf)|*.pdf"
            If sfd.ShowDialog() = Windows.Forms.DialogResult.OK Then


                ' Passing Nothing for every other argument renders the PDF with default settings.
                Dim Bytes As Byte() = _
                  Me.ReportViewer1.LocalReport.Render("PDF", Nothing, _
                                                     Nothing, Nothing, Nothing, Nothing, _
                                                     Nothing)
                ' FileMode.Create overwrites any existing file at that path.
                Using stream As New FileStream(sfd.FileName, FileMode.Create)
                    stream.Write(Bytes, 0, Bytes.Length)
                    stream.Close()
                End Using
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frmReport_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Example: height 500, splitter 4, minimum sizes 25 gives a splitter distance of 420,
        ' leaving 76 pixels below the splitter.
        If Me.SplitContainer1.Height - 80 >= Me.SplitContainer1.Panel1MinSize AndAlso _
           80 - Me.SplitContainer1.SplitterWidth >= Me.SplitContainer1.Panel2MinSize Then
            Me.SplitContainer1.SplitterDistance = Me.SplitContainer1.Height - 80
        ElseIf 80 >= Me.SplitContainer1.Panel1MinSize AndAlso _
           Me.SplitContainer1.Height - 80 - Me.SplitContainer1.SplitterWidth >= Me.SplitContainer1.Panel2MinSize Then
            Me.SplitContainer1.SplitterDistance = 80
        End If
        ' Panel2 600 wide and Panel1 300 wide gives x = 150.
        Me.Panel1.Location = New Point((Me.SplitContainer1.Panel2.Width - Me.Panel1.Width) / 2, Me.Panel1.Location.Y)
    End Sub
End Class
