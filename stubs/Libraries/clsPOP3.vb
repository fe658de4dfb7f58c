' Stand-in for Controlli.clsPOP3 (the maker's own library, not to be had) and for
' OpenPOP.MIMEParser.Message (an old POP3 library): hands on to MailKit/MimeKit.
Imports MailKit.Net.Pop3

Namespace Controlli

    ' getPOP3emails downloads every message and then deletes them on the server (in the same session,
    ' committed by QUIT only when all came down): the datastore polls every minute and would
    ' otherwise store the same mails again. Messages are numbered from 1.
    Public Class clsPOP3
        Inherits clsConLog
        Private server, user, psw As String
        Private port As Integer = 110
        Private tmo As Integer = 20000
        Private msgs As New List(Of OpenPOP.MIMEParser.Message)

        Public Sub setPOP3server(ByVal server As String, ByVal port As String, ByVal user As String, ByVal psw As String, ByVal timeoutMs As Integer)
            Me.server = server
            Me.user = user
            Me.psw = psw
            If Not Integer.TryParse(port, Me.port) Then Me.port = 110
            tmo = timeoutMs
        End Sub

        ' Number of messages downloaded; -1 on error (then none is kept or deleted).
        Public Function getPOP3emails() As Integer
            msgs.Clear()
            Try
                Using c As New Pop3Client()
                    c.Timeout = tmo
                    c.Connect(server, port, MailKit.Security.SecureSocketOptions.None)
                    c.Authenticate(user, psw)
                    For i As Integer = 0 To c.Count - 1
                        Dim raw As New IO.MemoryStream
                        c.GetStream(i).CopyTo(raw)
                        msgs.Add(New OpenPOP.MIMEParser.Message(raw.ToArray))
                    Next
                    If msgs.Count > 0 Then c.DeleteAllMessages()
                    c.Disconnect(True)
                End Using
                trace("POP3 " & server & ": " & msgs.Count & " e-mail")
                Return msgs.Count
            Catch ex As Exception
                trace("POP3 " & server & " error: " & ex.Message)
                msgs.Clear()
                Return -1
            End Try
        End Function

        Public Function getEmailSubject(ByVal ind As Integer) As String
            Return If(msgs(ind - 1).mime.Subject, "")
        End Function

        ' The text body, one String per line.
        Public Function getEmailBody(ByVal ind As Integer) As ArrayList
            Dim m As MimeKit.MimeMessage = msgs(ind - 1).mime
            Dim t As String = m.TextBody
            If t Is Nothing Then
                For Each p As MimeKit.MimeEntity In m.BodyParts
                    If TypeOf p Is MimeKit.TextPart Then t = CType(p, MimeKit.TextPart).Text : Exit For
                Next
            End If
            Return New ArrayList(If(t, "").Replace(vbCrLf, vbLf).TrimEnd(ChrW(10)).Split(ChrW(10)))
        End Function

        Public Function getEmailMessage(ByVal ind As Integer) As OpenPOP.MIMEParser.Message
            Return msgs(ind - 1)
        End Function
    End Class

End Namespace

Namespace OpenPOP.MIMEParser
    ' A received message: the bytes as the server sent them, and MimeKit's reading of them.
    Public Class Message
        Private raw() As Byte
        Friend mime As MimeKit.MimeMessage

        Friend Sub New(ByVal b() As Byte)
            raw = b
            mime = MimeKit.MimeMessage.Load(New IO.MemoryStream(b))
        End Sub

        Public Function SaveToMIMEEmailFile(ByVal file As String, ByVal replaceExisting As Boolean) As Boolean
            If IO.File.Exists(file) AndAlso Not replaceExisting Then Return False
            IO.File.WriteAllBytes(file, raw)
            Return True
        End Function
    End Class
End Namespace
