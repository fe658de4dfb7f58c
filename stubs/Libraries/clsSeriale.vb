' Stand-in for Controlli.clsSeriale (the maker's own library, not to be had): a serial port shared
' by clsModem and clsModbus.
Imports System.IO.Ports

Namespace Controlli

    Public Class clsSeriale
        Inherits clsConLog
        Friend port As SerialPort

        Public Function Get_Serial() As String()
            Return SerialPort.GetPortNames()
        End Function

        ' Throws when the port can't be opened (the callers catch).
        Public Function Serial_Open(ByVal portName As String, ByVal baud As Integer, ByVal parity As Parity, ByVal dataBits As Integer, ByVal stopBits As StopBits, ByVal timeoutMs As Integer, ByVal handshake As Handshake) As Boolean
            Serial_Close()
            port = New SerialPort(portName, baud, parity, dataBits, stopBits)
            port.Handshake = handshake
            port.ReadTimeout = timeoutMs
            port.WriteTimeout = timeoutMs
            port.Encoding = Text.Encoding.GetEncoding(28591)
            Try
                port.Open()
                port.DtrEnable = True
                port.RtsEnable = True
            Catch ex As Exception
                trace("SERIAL " & portName & ": " & ex.Message)
                port = Nothing
                Throw
            End Try
            trace("SERIAL " & portName & " open " & baud & " " & parity.ToString & " " & dataBits & " " & stopBits.ToString)
            Return True
        End Function

        ' Safe when not open.
        Public Sub Serial_Close()
            If port Is Nothing Then Return
            Try
                If port.IsOpen Then port.Close()
                trace("SERIAL " & port.PortName & " closed")
            Catch ex As Exception
            End Try
            port = Nothing
        End Sub
    End Class

End Namespace
