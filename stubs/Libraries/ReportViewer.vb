' Stand-in for Microsoft.Reporting.WinForms, the report viewer (a renderer; not to be had here).
Namespace Microsoft.Reporting.WinForms
    Public Enum DisplayMode
        Normal
        PrintLayout
    End Enum
    Public Enum ZoomMode
        FullPage
        PageWidth
        Percent
    End Enum
    Public Class Warning
    End Class
    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object
    End Class
    Public Class LocalReport
        Public ReadOnly Property DataSources As New List(Of ReportDataSource)
        Public Property EnableExternalImages As Boolean
        Public Property ReportEmbeddedResource As String
        Public Function Render(ByVal format As String, ByVal deviceInfo As String, ByRef mimeType As String, ByRef encoding As String, ByRef fileNameExtension As String, ByRef streams As String(), ByRef warnings As Warning()) As Byte()
            Return New Byte() {}
        End Function
    End Class
    Public Class ReportViewer
        Inherits Control
        Public ReadOnly Property LocalReport As New LocalReport
        Public Property ZoomMode As ZoomMode
        Public Property ZoomPercent As Integer
        Public Sub SetDisplayMode(ByVal mode As DisplayMode)
        End Sub
        Public Sub RefreshReport()
        End Sub
        Public Function PrintDialog() As DialogResult
            Return DialogResult.Cancel
        End Function
    End Class
End Namespace
