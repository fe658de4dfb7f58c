' Stand-in for AxWMPLib.AxWindowsMediaPlayer (the Windows Media Player ActiveX control; no COM here):
' setting URL plays a .wav file where the machine can; other formats play nothing. Never throws.
Namespace AxWMPLib
    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize
        Private mUrl As String = ""
        Private player As System.Media.SoundPlayer

        Public Property OcxState As Object

        Public Property URL As String
            Get
                Return mUrl
            End Get
            Set(ByVal value As String)
                mUrl = If(value, "")
                Try
                    If player IsNot Nothing Then player.Stop()
                    player = Nothing
                    If mUrl.ToLowerInvariant.EndsWith(".wav") AndAlso IO.File.Exists(mUrl) Then
                        player = New System.Media.SoundPlayer(mUrl)
                        player.Play()
                    End If
                Catch ex As Exception
                End Try
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
