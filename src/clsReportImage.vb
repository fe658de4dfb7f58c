''' <summary>
''' Pairs a DataTable with an image value held as Object, exposing both as read-write properties
''' without checks or conversion.
''' </summary>
Public Class clsReportImage

    Private table As DataTable
    Private image As Object

    Public Property tab() As DataTable
        Get
            Return table
        End Get
        Set(ByVal value As DataTable)
            table = value
        End Set
    End Property

    Public Property ImageRp() As Object
        Get
            Return image
        End Get
        Set(ByVal value As Object)
            image = value
        End Set
    End Property

End Class
