''' <summary>
''' Hosts a logging control in a window that is hidden instead of closed, so messages keep
''' accumulating while it is out of sight. The addLog overloads move calls from other threads onto
''' the UI thread with Invoke before handing them to the control. On load, the log file path is read
''' from the INI store and given to the control's log object. A timer then repeatedly asks the
''' control to refresh. Choosing a new file updates the log object, the text box and the INI store
''' together.
''' </summary>
Public Class frmVisualizzaLog
    Private Delegate Sub addLogDsDelegate(ByVal msg As String)
    Private Delegate Sub addLogDsDelegate2(ByVal ts As DateTime, ByVal msg As String)

    Public Function getLogRef() As Controlli.clsLog
        Return UcDsLogger1.mLog
    End Function

    Public Sub addLog(ByVal msg As String)
        ' Invoke blocks the calling thread until the UI thread re-enters addLog, where
        ' InvokeRequired is False and the message reaches the control.
        If Me.InvokeRequired Then
            Me.Invoke(New addLogDsDelegate(AddressOf addLog), msg)
        Else
            UcDsLogger1.addLog(msg)
        End If
    End Sub

    Public Sub addLog(ByVal ts As DateTime, ByVal msg As String)
        If Me.InvokeRequired Then
            Me.Invoke(New addLogDsDelegate2(AddressOf addLog), ts, msg)
        Else
            UcDsLogger1.addLog(ts, msg)
        End If
    End Sub

    Private Sub frmVisualizzaLog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim inif As clsINI_Datastore

        inif = New clsINI_Datastore(mFrmMain.inifile)
        Dim logfname As String = inif.load_Log_file()
        UcDsLogger1.mLog.setLogFile(logfname)
        txtLogFile.Text = logfname
        Me.Timer1.Start()
    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Stopping before aggiorna and restarting afterwards means the next interval is timed from
        ' the end of the refresh.
        Me.Timer1.Stop()
        UcDsLogger1.aggiorna()
        Me.Timer1.Start()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        UcDsLogger1.ridimensionaLog(CInt(numDimLog.Value))
    End Sub

    ''' <summary>
    ''' Closing by the user is cancelled so the logger and its buffer survive; the menu check follows the
    ''' visibility.
    ''' </summary>
    Private Sub frmVisualizzaLog_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        'Questa è la chiusura del Form quindi viene   
        'nascosto al posto di esser chiuso.  
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
            ' Unchecking the menu item keeps it in step with the hidden window; closes for any
            ' other reason are not cancelled.
            frmDatastore.LoggerToolStripMenuItem.Checked = False
        End If


    End Sub

    Private Sub btnSetLogFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetLogFile.Click
        Dim browse_sd As System.Windows.Forms.SaveFileDialog

        browse_sd = New SaveFileDialog
        If browse_sd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim inif As clsINI_Datastore
            Dim logfname As String = browse_sd.FileName
            UcDsLogger1.mLog.setLogFile(logfname)
            txtLogFile.Text = logfname
            inif = New clsINI_Datastore(mFrmMain.inifile)
            ' Saving the path to the INI store makes it the file that the Load handler reads back
            ' the next time the form loads.
            inif.save_Log_file(logfname)
        End If
    End Sub

End Class
