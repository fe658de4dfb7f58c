' Keeps a size-limited event log (clsLog, created with 100) and shows it in a text box, newest
' first. Each addLog stores the message and then rebuilds the whole text through aggiorna. Every
' public method swallows exceptions, so a failing log call never reaches the caller.
Imports Controlli

Public Class ucDsLogger
    Public mLog As New clsLog(100)


    Public Sub addLog(ByVal msg As String)
        Try
            mLog.addEvent(msg)
            aggiorna()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub addLog(ByVal ts As DateTime, ByVal msg As String)
        Try
            mLog.addEvent(ts, msg)
            aggiorna()
        Catch ex As Exception

        End Try
    End Sub


    Public Sub aggiorna()
        Try
            ' Both arrays start empty and are filled by getLogs. The loop assumes they come back
            ' with the same length.
            Dim eventTs(-1) As DateTime, eventMsg(-1) As String
            mLog.getLogs(eventTs, eventMsg)

            ' scandisco i dati nel senso inverso (parto dal più recente)
            Dim str As String = ""
            For x As Integer = eventTs.Length - 1 To 0 Step -1
                ' correggo i caratteri non standard
                cleanAscii(eventMsg(x))

                ' Milliseconds are added separately and padded to three digits, so 7 ms shows as
                ' ".007 :" right before the message.
                str = str & _
                      Format(eventTs(x), "dd/MM/yyyy HH:mm:ss") & _
                      String.Format(".{0:d3} :", eventTs(x).Millisecond) & _
                      eventMsg(x) & _
                      Environment.NewLine

            Next

            Me.txtLog.Text = str

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Does not call aggiorna, so the text box keeps its old content until the next log entry or
    ''' refresh.
    ''' </summary>
    Public Sub ridimensionaLog(ByVal newdim As Integer)
        Try
            mLog.resize(newdim)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Turns each control character, including CR, LF and tab, into a space. Each message then
    ''' stays on one line and keeps its length.
    ''' </summary>
    Private Sub cleanAscii(ByRef s As String)
        Dim str As String = ""
        For xx As Integer = 0 To s.Length - 1
            If Char.IsControl(s.Chars(xx)) Then
                str = str & " "
            Else
                str = str & s.Chars(xx)
            End If
        Next
        s = str
    End Sub

End Class
