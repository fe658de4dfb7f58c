' Holds a GP station's file 0, where each record carries two samples, each a time stamp built from
' two words plus two analog values. init sizes the arrays, downloadRecord reads eight words per
' record over Modbus and unpacks them with addRecord, and insertDB hands the filled object to the
' station's database.
Imports Controlli
Public Class clsFileDati_file0_GP

    Private prj As clsProgetto
    Private staz As clsRTUds
    Private indStaz As Integer

    Public mintRecordIniziale As Integer
    Public mintNrecordInserted As Integer
    Public mintNrecord As Integer
    Public mintTimeStamp() As Long
    Public mintCanaleAnalogico1() As Integer
    Public mintCanaleAnalogico2() As Integer

    Public Sub init(ByVal n As Integer)
        mintNrecord = n
        mintRecordIniziale = 0
        mintNrecordInserted = 0
        ' ReDim takes the upper bound, so each array has 2n+1 slots: two per record plus one
        ' spare.
        ReDim mintTimeStamp(mintNrecord * 2)
        ReDim mintCanaleAnalogico1(mintNrecord * 2)
        ReDim mintCanaleAnalogico2(mintNrecord * 2)
    End Sub

    Public Sub addRecord(ByVal n As Integer, ByRef b() As Integer)
        ' Record n fills slots 2n and 2n+1; for example, record 3 fills slots 6 and 7.
        n = 2 * n
        ' High word times &H10000 plus low word; the L makes this Long arithmetic, so a high word
        ' of 1 and a low word of &H1234 give 70196.
        mintTimeStamp(n) = b(1) * &H10000L + b(0)
        mintCanaleAnalogico1(n) = b(2)
        mintCanaleAnalogico2(n) = b(3)
        '
        mintTimeStamp(n + 1) = b(5) * &H10000L + b(4)
        mintCanaleAnalogico1(n + 1) = b(6)
        mintCanaleAnalogico2(n + 1) = b(7)
        mintNrecordInserted += 2
    End Sub
    Public Sub New(ByRef progetto As clsProgetto, ByVal indiceStazione As Integer)
        prj = progetto
        indStaz = indiceStazione
        staz = prj.stazioni.Item(indStaz)

    End Sub
    Public Function downloadRecord(ByRef mModbus As clsModbus, ByVal p As Integer, ByVal ind As Integer) As Boolean
        Dim b() As Integer
        b = mModbus.Read_File_Record_Simple(0, p, 8)
        If (b.Length = 8) Then
            addRecord(ind, b)
            Return True
        Else
            Return False
        End If
    End Function
    Public Function insertDB() As Boolean
        Dim db As New clsDBdatastore(prj, indStaz)
        Return db.insert_GP_File0(Me)
    End Function
End Class
