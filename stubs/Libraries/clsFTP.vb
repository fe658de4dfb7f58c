' Stand-in for Controlli.clsFTP (the maker's own library, not to be had): FTP on FtpWebRequest,
' one request per operation. Paths are taken from the login folder.
Imports System.Net

Namespace Controlli

    Public Class clsFTP
        Inherits clsConLog
        Private server, user, psw, port As String
        Private tmo As Integer = 20000

        Public Sub setFTPserver(ByVal server As String, ByVal user As String, ByVal psw As String, ByVal timeoutMs As Integer, ByVal port As String)
            Me.server = server
            Me.user = user
            Me.psw = psw
            Me.port = If(String.IsNullOrEmpty(port), "21", port)
            tmo = timeoutMs
        End Sub

        ' list = the lines of the folder listing (LIST when detailed, else NLST); their number, -1 on error.
        Public Function Get_Dir_Files(ByVal dir As String, ByRef list() As String, ByVal detailed As Boolean) As Integer
            Try
                Dim l As New List(Of String)
                Using r As FtpWebResponse = CType(req(dir.TrimEnd("/"c) & "/", If(detailed, WebRequestMethods.Ftp.ListDirectoryDetails, WebRequestMethods.Ftp.ListDirectory)).GetResponse, FtpWebResponse),
                      s As New IO.StreamReader(r.GetResponseStream)
                    Do
                        Dim line As String = s.ReadLine
                        If line Is Nothing Then Exit Do
                        If line.Trim <> "" Then l.Add(line)
                    Loop
                End Using
                list = l.ToArray
                trace("FTP " & server & " " & dir & ": " & list.Length & " entries")
                Return list.Length
            Catch ex As Exception
                trace("FTP " & server & " " & dir & " error: " & ex.Message)
                list = New String() {}
                Return -1
            End Try
        End Function

        ' Downloads remote(i) to local(i); the number downloaded, -1 at the first error.
        Public Function Get_Files(ByVal remote() As String, ByVal local() As String) As Integer
            For i As Integer = 0 To remote.Length - 1
                Try
                    Using r As WebResponse = req(remote(i), WebRequestMethods.Ftp.DownloadFile).GetResponse, f As IO.FileStream = IO.File.Create(local(i))
                        r.GetResponseStream.CopyTo(f)
                    End Using
                    trace("FTP get " & remote(i) & " -> " & local(i))
                Catch ex As Exception
                    trace("FTP get " & remote(i) & " error: " & ex.Message)
                    Return -1
                End Try
            Next
            Return remote.Length
        End Function

        ' Deletes every remote file; the number deleted. (The flag, True at the only call, changes nothing here.)
        Public Function Delete_Files(ByVal remote() As String, ByVal flag As Boolean) As Integer
            Dim n As Integer = 0
            For Each f As String In remote
                Try
                    req(f, WebRequestMethods.Ftp.DeleteFile).GetResponse.Close()
                    n += 1
                    trace("FTP delete " & f)
                Catch ex As Exception
                    trace("FTP delete " & f & " error: " & ex.Message)
                End Try
            Next
            Return n
        End Function

        ' Requests don't keep their connection, so there is nothing left to close.
        Public Function Close() As Integer
            Return 0
        End Function

        Private Function req(ByVal path As String, ByVal method As String) As FtpWebRequest
            Dim r As FtpWebRequest = CType(WebRequest.Create("ftp://" & server & ":" & port & "/" & path.TrimStart("/"c)), FtpWebRequest)
            r.Method = method
            r.Credentials = New NetworkCredential(user, psw)
            r.Timeout = tmo
            r.ReadWriteTimeout = tmo
            r.UsePassive = True
            r.KeepAlive = False
            Return r
        End Function
    End Class

End Namespace
