''' <summary>
''' The plain typed datasets the report forms bind: each holds one table named DataTable1.
''' </summary>
Public Class dsTraccia2
    Inherits DataSet
    ''' <summary>
    ''' Unlike the three classes below, this table gets no columns, so whoever fills it must add
    ''' them first.
    ''' </summary>
    Public ReadOnly DataTable1 As DataTable = Tables.Add("DataTable1")
    Public Sub New()
        DataSetName = "dsTraccia2"
    End Sub
End Class

Public Class dsImage
    Inherits DataSet
    ''' <summary>
    ''' The field initializer runs before the constructor body, so DataTable1 already exists when
    ''' the columns are added.
    ''' </summary>
    Public ReadOnly DataTable1 As DataTable = Tables.Add("DataTable1")
    Public Sub New()
        DataSetName = "dsImage"
        ' A byte-array column, which the report viewer shows as a picture rather than as text.
        DataTable1.Columns.Add("Immagine", GetType(Byte()))
    End Sub
End Class

Public Class dsSMS
    Inherits DataSet
    Public ReadOnly DataTable1 As DataTable = Tables.Add("DataTable1")
    Public Sub New()
        DataSetName = "dsSMS"
        DataTable1.Columns.Add("DataOra", GetType(String))
        DataTable1.Columns.Add("Numero", GetType(String))
        DataTable1.Columns.Add("SMS", GetType(String))
    End Sub
End Class

Public Class dsTitolo
    Inherits DataSet
    Public ReadOnly DataTable1 As DataTable = Tables.Add("DataTable1")
    Public Sub New()
        DataSetName = "dsTitolo"
        DataTable1.Columns.Add("Titolo", GetType(String))
    End Sub
End Class
