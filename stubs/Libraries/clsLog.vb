' Stand-in for Controlli.clsLog and Controlli.clsSMS (the maker's own library, not to be had).
Namespace Controlli

    ' Ring buffer of the last N timestamped events, optionally appended to a log file; workers log too.
    Public Class clsLog
        Private ts() As DateTime
        Private msgs() As String
        Private first, count As Integer
        Private logFile As String = ""

        Public Sub New(ByVal capacity As Integer)
            ReDim ts(Math.Max(1, capacity) - 1)
            ReDim msgs(ts.Length - 1)
        End Sub

        Public Sub addEvent(ByVal msg As String)
            addEvent(Now, msg)
        End Sub

        Public Sub addEvent(ByVal t As DateTime, ByVal msg As String)
            SyncLock Me
                Dim i As Integer = (first + count) Mod ts.Length
                ts(i) = t
                msgs(i) = msg
                If count < ts.Length Then count += 1 Else first = (first + 1) Mod ts.Length
                If logFile <> "" Then
                    Try
                        IO.File.AppendAllText(logFile, t.ToString("yyyy-MM-dd HH:mm:ss.fff") & " " & msg & Environment.NewLine)
                    Catch ex As Exception
                    End Try
                End If
            End SyncLock
        End Sub

        ' Oldest event first.
        Public Sub getLogs(ByRef t() As DateTime, ByRef m() As String)
            SyncLock Me
                ReDim t(count - 1)
                ReDim m(count - 1)
                For k As Integer = 0 To count - 1
                    t(k) = ts((first + k) Mod ts.Length)
                    m(k) = msgs((first + k) Mod ts.Length)
                Next
            End SyncLock
        End Sub

        ' Keeps the newest events that fit.
        Public Sub resize(ByVal n As Integer)
            SyncLock Me
                Dim t() As DateTime = Nothing, m() As String = Nothing
                getLogs(t, m)
                n = Math.Max(1, n)
                Dim keep As Integer = Math.Min(n, t.Length)
                ReDim ts(n - 1)
                ReDim msgs(n - 1)
                Array.Copy(t, t.Length - keep, ts, 0, keep)
                Array.Copy(m, m.Length - keep, msgs, 0, keep)
                first = 0
                count = keep
            End SyncLock
        End Sub

        ' "" = no file.
        Public Sub setLogFile(ByVal path As String)
            SyncLock Me
                logFile = If(path, "")
            End SyncLock
        End Sub
    End Class

    ' Our own base (not in the stood-in library's surface): setLog and tracing for the classes that log.
    Public MustInherit Class clsConLog
        Protected log As clsLog

        Public Sub setLog(ByVal l As clsLog)
            log = l
        End Sub

        Protected Sub trace(ByVal msg As String)
            If log IsNot Nothing Then log.addEvent(msg)
        End Sub
    End Class

    ' One received SMS as the modem lists it (+CMGL): sender keeps the modem's quotes, timeStamp has none.
    Public Class clsSMS
        Public index As String = ""
        Public sender As String = ""
        Public timeStamp As String = ""
        Public message As String = ""
    End Class

End Namespace
