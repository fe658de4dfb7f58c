' Stand-in for AxWMPLib.AxWindowsMediaPlayer (the Windows Media Player ActiveX control; no COM here).
Namespace AxWMPLib
    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize
        Public Property OcxState As Object
        Public Property URL As String
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
