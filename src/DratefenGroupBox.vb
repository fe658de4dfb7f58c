''' <summary>
''' A GroupBox that paints through a double buffer and answers background-erase requests itself, so
''' the base control never clears its area before painting.
''' </summary>
Public Class DratefenGroupBox
    Inherits GroupBox
  Public Sub New()
      Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
      Me.SetStyle(ControlStyles.EnableNotifyMessage, True)
      
  End Sub
  Protected Overrides Sub OnNotifyMessage(ByVal m As System.Windows.Forms.Message)
      ' Message 20 (WM_ERASEBKGND) is dropped in WndProc; notifications here cannot filter it.
      If m.Msg <> 20 Then
          MyBase.OnNotifyMessage(m)
      End If
  End Sub
  Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
      If m.Msg = 20 Then
          ' A result of 1 reports the erase as done, and returning early keeps the base handler
          ' from erasing.
          m.Result = New IntPtr(1)
          Return
      End If
      MyBase.WndProc(m)
  End Sub
    
End Class
