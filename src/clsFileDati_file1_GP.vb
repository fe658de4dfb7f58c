' Holds a GP station's file 1, with one record per index: time stamp, event, state, two analog
' measures and four digital totalizers. init sizes the arrays, downloadRecord reads sixteen words
' per record over Modbus and unpacks them with addRecord, and insertDB passes the filled object to
' the station's database.
Imports Controlli
Public Class clsFileDati_file1_GP

    Private prj As clsProgetto
    Private staz As clsRTUds
    Private indStaz As Integer

    Public mintRecordIniziale As Integer
    Public mintNrecord As Integer
    Public mintNrecordInserted As Integer
    Public mintTimeStamp() As Long
    Public mintEvento() As Long
    Public mintStato() As Long
    Public mintMisureIngressoAnalogico1() As Integer
    Public mintMisureIngressoAnalogico2() As Integer
    Public mintTotalizzatoreCanaleDigitale1() As Long
    Public mintTotalizzatoreCanaleDigitale2() As Long
    Public mintTotalizzatoreCanaleDigitale3() As Long
    Public mintTotalizzatoreCanaleDigitale4() As Long

    Public Sub init(ByVal n As Integer)
        mintNrecord = n
        mintRecordIniziale = 0
        mintNrecordInserted = 0
        ' An upper bound of n gives n+1 slots: one per record plus one spare.
        ReDim mintTimeStamp(mintNrecord)
        ReDim mintEvento(mintNrecord)
        ReDim mintStato(mintNrecord)
        ReDim mintMisureIngressoAnalogico1(mintNrecord)
        ReDim mintMisureIngressoAnalogico2(mintNrecord)
        ReDim mintTotalizzatoreCanaleDigitale1(mintNrecord)
        ReDim mintTotalizzatoreCanaleDigitale2(mintNrecord)
        ReDim mintTotalizzatoreCanaleDigitale3(mintNrecord)
        ReDim mintTotalizzatoreCanaleDigitale4(mintNrecord)

    End Sub

    Public Sub addRecord(ByVal n As Integer, ByRef b() As Integer)

        ' Each two-word value is the high word times &H10000 plus the low word, with the low word
        ' first in b. Words 0-1 hold the time stamp, 2-3 the state, 6-7 the event and 8-15 the
        ' four totalizers; words 4 and 5 are single-word analog measures.
        mintTimeStamp(n) = b(1) * &H10000L + b(0)
        mintEvento(n) = b(7) * &H10000L + b(6)
        mintStato(n) = b(3) * &H10000L + b(2)
        mintMisureIngressoAnalogico1(n) = b(4)
        mintMisureIngressoAnalogico2(n) = b(5)
        mintTotalizzatoreCanaleDigitale1(n) = b(9) * &H10000L + b(8)
        mintTotalizzatoreCanaleDigitale2(n) = b(11) * &H10000L + b(10)
        mintTotalizzatoreCanaleDigitale3(n) = b(13) * &H10000L + b(12)
        mintTotalizzatoreCanaleDigitale4(n) = b(15) * &H10000L + b(14)
        '
        mintNrecordInserted += 1

    End Sub
    Public Sub New(ByRef progetto As clsProgetto, ByVal indiceStazione As Integer)
        prj = progetto
        indStaz = indiceStazione
        staz = prj.stazioni.Item(indStaz)

    End Sub

    Public Function downloadRecord(ByRef mModbus As clsModbus, ByVal p As Integer, ByVal ind As Integer) As Boolean
        Dim b() As Integer
        ' Only a reply of exactly 16 words is stored; any other length returns False and leaves
        ' slot ind untouched.
        b = mModbus.Read_File_Record_Simple(1, p, 16)
        If (b.Length = 16) Then
            addRecord(ind, b)
            Return True
        Else
            Return False
        End If
    End Function
    Public Function insertDB() As Boolean
        ' The database object is bound to this station's index, not the -1 used when the tables
        ' are created.
        Dim db As New clsDBdatastore(prj, indStaz)
        Return db.insert_GP_File1(Me)
    End Function

End Class
