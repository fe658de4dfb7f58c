' Shows a report whose data comes only from the constructor. It copies eight tables of the passed
' dsTraccia, each sorted newest first by DataOra, a second DataTable, and two images stored as BMP
' byte arrays into the form's own datasets. On load the viewer is set to print layout at 100% zoom
' and refreshed, then the layout is fitted once. The user can print, save a PDF, or press OK,
' which hides the form without disposing it.
Imports System.Data
Imports System.Data.Common
Imports System.Data.OleDb
Imports Microsoft.Reporting.WinForms


Public Class frmReport

    Private Sub frmReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        Me.ReportViewer1.ZoomMode = ZoomMode.Percent
        Me.ReportViewer1.ZoomPercent = 100
        Me.ReportViewer1.RefreshReport()
        ' The Resize raised while the designer sized the form came before the split panels had their width.
        frmReport_Resize(sender, e)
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

        Dim SaveFileDialog As New System.Windows.Forms.SaveFileDialog

        SaveFileDialog.Title = My.Resources.SelPDFSaveFile
        SaveFileDialog.Filter = "PDF (*.pdf)|*.pdf"
        If SaveFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then


            Dim warnings() As Microsoft.Reporting.WinForms.Warning = Nothing
            Dim streamIds() As String = Nothing
            Dim mimeType As String = Nothing
            Dim encoding As String = Nothing
            Dim extension As String = Nothing

            ' Render returns the whole PDF as one byte array, and Nothing as device info means
            ' default settings. The mime type, encoding, extension, stream ids and warnings it
            ' fills in are not read.
            Dim bytes() As Byte = Me.ReportViewer1.LocalReport.Render("PDF", Nothing, mimeType, encoding, extension, streamIds, warnings)

            ' FileMode.Create overwrites a file that already exists at the chosen path.
            Using fs As New System.IO.FileStream(SaveFileDialog.FileName, IO.FileMode.Create)

            fs.Write(bytes, 0, bytes.Length)
            End Using
           End If
        Catch ex As Exception
            ' A failure while rendering or writing, such as a locked file, is only shown as a
            ' message.
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the lower panel 80 pixels high. For a height of 500 the splitter goes to 420, and only
    ''' when 420 is at least Panel1MinSize, because a smaller value would make the setter throw.
    ''' Heights of 40 or less set the distance to 80.
    ''' </summary>
    Private Sub frmReport_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        If SplitContainer1.Height > 40 Then
            If SplitContainer1.Height - 80 >= SplitContainer1.Panel1MinSize Then
                SplitContainer1.SplitterDistance = SplitContainer1.Height - 80
            End If
        Else
            SplitContainer1.SplitterDistance = 80
        End If

        ' Centres Panel1 across Panel2 and keeps its Y. For widths of 600 and 200, X becomes 200.
        Me.Panel1.Location = New System.Drawing.Point(CInt((SplitContainer1.Panel2.Width - Me.Panel1.Width) / 2), Me.Panel1.Location.Y)

    End Sub

    Public Sub New(ByRef ds As dsTraccia, ByRef ds2 As DataTable, ByRef im As Object, ByRef im2 As Object)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Dim dw1 As DataView
        Dim dw2 As DataView
        Dim dw2_2 As DataView
        Dim dw3 As DataView
        Dim dw4 As DataView
        Dim dw5 As DataView
        Dim dw6 As DataView
        Dim dw7 As DataView
        Dim dw8 As DataView

        dw1 = ds.DataTable1.DefaultView
        ' Sorting the caller's DefaultView leaves this sort on their table too. ToTable copies the
        ' rows in that order, and Merge adds them to the form's table.
        dw1.Sort = "DataOra DESC"
        Me.DsTraccia1.Tables(0).Merge(dw1.ToTable())

        dw2 = ds.DataTable2.DefaultView
        dw2.Sort = "DataOra DESC"
        Me.DsTraccia1.DataTable2.Merge(dw2.ToTable())

        dw3 = ds.DataTable3.DefaultView
        dw3.Sort = "DataOra DESC"
        Me.DsTraccia1.DataTable3.Merge(dw3.ToTable())

        dw4 = ds.DataTable4.DefaultView
        dw4.Sort = "DataOra DESC"
        Me.DsTraccia1.DataTable4.Merge(dw4.ToTable())

        dw5 = ds.DataTable5.DefaultView
        dw5.Sort = "DataOra DESC"
        Me.DsTraccia1.DataTable5.Merge(dw5.ToTable())

        dw6 = ds.DataTable6.DefaultView
        dw6.Sort = "DataOra DESC"
        Me.DsTraccia1.DataTable6.Merge(dw6.ToTable())

        dw7 = ds.DataTable7.DefaultView
        dw7.Sort = "DataOra DESC"
        Me.DsTraccia1.DataTable7.Merge(dw7.ToTable())

        dw8 = ds.DataTable8.DefaultView
        dw8.Sort = "DataOra DESC"
        Me.DsTraccia1.DataTable8.Merge(dw8.ToTable())

        ' No sort is set here, so ds2 keeps whatever order its view already has.
        dw2_2 = ds2.DefaultView
        Me.DsTraccia21.DataTable1.Merge(dw2_2.ToTable())


        ' CType throws unless im is a Bitmap.
        Dim bmpData As Drawing.Bitmap = CType(im, System.Drawing.Bitmap)
        Dim bmpData2 As Drawing.Bitmap = CType(im2, System.Drawing.Bitmap)
        Dim ms As System.IO.MemoryStream
        ms = New System.IO.MemoryStream()
        bmpData.Save(ms, System.Drawing.Imaging.ImageFormat.Bmp)
        Dim bytBmp As Byte() = ms.ToArray()
        ' Each image table gets a single row that holds the BMP bytes for the report to show.
        Me.DsImage1.DataTable1.Rows.Add(New Object() {bytBmp})


        Dim ms2 As System.IO.MemoryStream
        ms2 = New System.IO.MemoryStream()
        bmpData2.Save(ms2, System.Drawing.Imaging.ImageFormat.Bmp)
        Dim bytBmp2 As Byte() = ms2.ToArray()
        Me.DsImage2.DataTable1.Rows.Add(New Object() {bytBmp2})


    End Sub



End Class
