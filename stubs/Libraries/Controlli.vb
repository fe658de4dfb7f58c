' Stand-in for Controlli, the maker's own communication library (not to be had): only the members
' the program calls. SKELETON: bodies to be written.
Imports System.IO.Ports

Namespace Controlli

    Public Class clsLog
        Public Sub New(ByVal capacity As Integer)
        End Sub
        Public Sub addEvent(ByVal msg As String)
        End Sub
        Public Sub getLogs(ByRef ts() As DateTime, ByRef msgs() As String)
            ts = New DateTime() {}
            msgs = New String() {}
        End Sub
        Public Sub resize(ByVal n As Integer)
        End Sub
        Public Sub setLogFile(ByVal path As String)
        End Sub
    End Class

    Public Class clsSMS
        Public index As String = ""
        Public sender As String = ""
        Public timeStamp As String = ""
        Public message As String = ""
    End Class

    Public Class clsSeriale
        Public Function Get_Serial() As String()
            Return SerialPort.GetPortNames()
        End Function
        Public Function Serial_Open(ByVal port As String, ByVal baud As Integer, ByVal parity As Parity, ByVal dataBits As Integer, ByVal stopBits As StopBits, ByVal timeoutMs As Integer, ByVal handshake As Handshake) As Boolean
            Return False
        End Function
        Public Sub Serial_Close()
        End Sub
        Public Sub setLog(ByVal l As clsLog)
        End Sub
    End Class

    Public Class clsModbus
        Public Property Address As Integer
        Public Property Timeout As Integer
        Public Property nRetry As Integer
        Public Sub Modbus_setSerial(ByVal s As clsSeriale)
        End Sub
        Public Sub setLog(ByVal l As clsLog)
        End Sub
        Public Function Read_Holding_Registers(ByVal start As Integer, ByVal count As Integer) As Integer()
            Return New Integer() {}
        End Function
        Public Function Write_Multiple_Register(ByVal start As Integer, ByVal count As Integer, ByVal values() As Integer) As Byte()
            Return New Byte() {}
        End Function
        Public Function Read_File_Record_Simple(ByVal fileNo As Integer, ByVal recordNo As Integer, ByVal nRegs As Integer) As Integer()
            Return New Integer() {}
        End Function
    End Class

    Public Class clsModem
        Public Sub Modem_setSerial(ByVal s As clsSeriale)
        End Sub
        Public Sub setLog(ByVal l As clsLog)
        End Sub
        Public Function Set_Modem_Config(ByVal cs As String, ByVal pin As String, ByVal numTel As String, ByVal timeoutMs As Integer) As Integer
            Return 1
        End Function
        Public Function Connetti(ByVal numTel As String) As Integer
            Return 1
        End Function
        Public Function Disconnetti(ByVal mode As Integer) As Integer
            Return 1
        End Function
        Public Sub EnableRxHandler(ByVal enable As Boolean)
        End Sub
        Public Function Ricevi_SMS(ByRef list As ArrayList) As Integer
            Return 1
        End Function
        Public Function Cancella_SMS(ByVal index As Integer) As Integer
            Return 1
        End Function
    End Class

    Public Class clsPOP3
        Public Sub setLog(ByVal l As clsLog)
        End Sub
        Public Sub setPOP3server(ByVal server As String, ByVal port As String, ByVal user As String, ByVal psw As String, ByVal timeoutMs As Integer)
        End Sub
        Public Function getPOP3emails() As Integer
            Return 0
        End Function
        Public Function getEmailBody(ByVal ind As Integer) As ArrayList
            Return New ArrayList
        End Function
        Public Function getEmailSubject(ByVal ind As Integer) As String
            Return ""
        End Function
        Public Function getEmailMessage(ByVal ind As Integer) As OpenPOP.MIMEParser.Message
            Return Nothing
        End Function
    End Class

    Public Class clsFTP
        Public Sub setLog(ByVal l As clsLog)
        End Sub
        Public Sub setFTPserver(ByVal server As String, ByVal user As String, ByVal psw As String, ByVal timeoutMs As Integer, ByVal port As String)
        End Sub
        Public Function Get_Dir_Files(ByVal dir As String, ByRef list() As String, ByVal detailed As Boolean) As Integer
            list = New String() {}
            Return 0
        End Function
        Public Function Get_Files(ByVal remote() As String, ByVal local() As String) As Integer
            Return 0
        End Function
        Public Function Delete_Files(ByVal remote() As String, ByVal flag As Boolean) As Integer
            Return 0
        End Function
        Public Function Close() As Integer
            Return 0
        End Function
    End Class

End Namespace

Namespace OpenPOP.MIMEParser
    Public Class Message
        Public Function SaveToMIMEEmailFile(ByVal file As String, ByVal replaceExisting As Boolean) As Boolean
            Return False
        End Function
    End Class
End Namespace
