''' <summary>
''' Describes one file to fetch from a station: its kind, plus the first and last record numbers
''' that the download routine passes to the matching record reader.
''' </summary>
Public Class clsDSfile

    Public Enum TipoFile As Integer
        File0_GP
        File1_GP
        File0_PC
        File1_PC
        File2_PC
    End Enum


    Public fileTipo As TipoFile = TipoFile.File0_GP
    Public recordStart As Integer = 0
    Public recordStop As Integer = 0

    Public Sub New()
    End Sub
    Public Sub New(ByVal tipofile As TipoFile, ByVal recStart As Integer, ByVal recStop As Integer)
        fileTipo = tipofile
        recordStart = recStart
        recordStop = recStop
    End Sub
End Class
