Module modGlobali
    ' The main window, the same object as the default instance (set in frmDatastore.New).
    Public mFrmMain As frmDatastore
    ' The log window, created at start before any connection.
    Public mLog As frmVisualizzaLog
    ' Templates of a new project and of a new station, in the exe folder.
    Public Const nomeProgettoDefault As String = "Default.prjds"
    Public Const nomeStazioneDefault As String = "Default.urtu"
End Module
