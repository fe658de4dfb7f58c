''' <summary>
''' Moves per-event enable flags between a clsRTUcfgGP configuration and the 32
''' EventiAbilitazioneItem controls on this class, one control per event index. setAbilitazioni
''' reads every control's checkboxes into the configuration, and getAbilitazioni writes the
''' configuration back into the checkboxes. Both pass through a private per-item helper with the
''' same mapping: control ItemN uses index N-1. Each item has four flags evS1 to evS4, stored in
''' rows 0 to 3 of fsmEventi, plus record and SMS flags stored at the same index in their own
''' collections.
''' </summary>
Public Class EventiAbilitazione


    ''' <summary>
    ''' Control ItemN is written to index N-1, so EventiAbilitazioneItem32 lands at index 31. Only
    ''' indices 0 to 31 are touched, so c must accept them, and any entries of c beyond 31 keep
    ''' their values.
    ''' </summary>
    Public Sub setAbilitazioni(ByRef c As clsRTUcfgGP)
        ' EventiAbilitazioneItem
        setAbilitazione(c, 0, Me.EventiAbilitazioneItem1)
        setAbilitazione(c, 1, Me.EventiAbilitazioneItem2)
        setAbilitazione(c, 2, Me.EventiAbilitazioneItem3)
        setAbilitazione(c, 3, Me.EventiAbilitazioneItem4)
        setAbilitazione(c, 4, Me.EventiAbilitazioneItem5)
        setAbilitazione(c, 5, Me.EventiAbilitazioneItem6)
        setAbilitazione(c, 6, Me.EventiAbilitazioneItem7)
        setAbilitazione(c, 7, Me.EventiAbilitazioneItem8)
        setAbilitazione(c, 8, Me.EventiAbilitazioneItem9)
        setAbilitazione(c, 9, Me.EventiAbilitazioneItem10)
        setAbilitazione(c, 10, Me.EventiAbilitazioneItem11)
        setAbilitazione(c, 11, Me.EventiAbilitazioneItem12)
        setAbilitazione(c, 12, Me.EventiAbilitazioneItem13)
        setAbilitazione(c, 13, Me.EventiAbilitazioneItem14)
        setAbilitazione(c, 14, Me.EventiAbilitazioneItem15)
        setAbilitazione(c, 15, Me.EventiAbilitazioneItem16)
        setAbilitazione(c, 16, Me.EventiAbilitazioneItem17)
        setAbilitazione(c, 17, Me.EventiAbilitazioneItem18)
        setAbilitazione(c, 18, Me.EventiAbilitazioneItem19)
        setAbilitazione(c, 19, Me.EventiAbilitazioneItem20)
        setAbilitazione(c, 20, Me.EventiAbilitazioneItem21)
        setAbilitazione(c, 21, Me.EventiAbilitazioneItem22)
        setAbilitazione(c, 22, Me.EventiAbilitazioneItem23)
        setAbilitazione(c, 23, Me.EventiAbilitazioneItem24)
        setAbilitazione(c, 24, Me.EventiAbilitazioneItem25)
        setAbilitazione(c, 25, Me.EventiAbilitazioneItem26)
        setAbilitazione(c, 26, Me.EventiAbilitazioneItem27)
        setAbilitazione(c, 27, Me.EventiAbilitazioneItem28)
        setAbilitazione(c, 28, Me.EventiAbilitazioneItem29)
        setAbilitazione(c, 29, Me.EventiAbilitazioneItem30)
        setAbilitazione(c, 30, Me.EventiAbilitazioneItem31)
        setAbilitazione(c, 31, Me.EventiAbilitazioneItem32)
    End Sub

    ''' <summary>
    ''' Writes column i of fsmEventi. Row r gets evS(r+1), so with i = 5 and only evS3 checked,
    ''' fsmEventi(2,5) becomes True and rows 0, 1 and 3 become False. The record and SMS flags are
    ''' written at the same index i, so all six values for one event stay aligned.
    ''' </summary>
    Private Sub setAbilitazione(ByRef c As clsRTUcfgGP, ByVal i As Integer, ByRef e As EventiAbilitazioneItem)
        c.fsmEventi(0, i) = e.evS1.Checked
        c.fsmEventi(1, i) = e.evS2.Checked
        c.fsmEventi(2, i) = e.evS3.Checked
        c.fsmEventi(3, i) = e.evS4.Checked
        c.record_Evento(i) = e.evrec.Checked
        c.send_SMS_Evento(i) = e.evsms.Checked
    End Sub

    ''' <summary>
    ''' Uses the same ItemN to N-1 order as setAbilitazioni. Calling this method and then
    ''' setAbilitazioni without user changes writes back the same values for indices 0 to 31.
    ''' </summary>
    Public Sub getAbilitazioni(ByRef c As clsRTUcfgGP)
        ' EventiAbilitazioneItem
        getAbilitazione(c, 0, Me.EventiAbilitazioneItem1)
        getAbilitazione(c, 1, Me.EventiAbilitazioneItem2)
        getAbilitazione(c, 2, Me.EventiAbilitazioneItem3)
        getAbilitazione(c, 3, Me.EventiAbilitazioneItem4)
        getAbilitazione(c, 4, Me.EventiAbilitazioneItem5)
        getAbilitazione(c, 5, Me.EventiAbilitazioneItem6)
        getAbilitazione(c, 6, Me.EventiAbilitazioneItem7)
        getAbilitazione(c, 7, Me.EventiAbilitazioneItem8)
        getAbilitazione(c, 8, Me.EventiAbilitazioneItem9)
        getAbilitazione(c, 9, Me.EventiAbilitazioneItem10)
        getAbilitazione(c, 10, Me.EventiAbilitazioneItem11)
        getAbilitazione(c, 11, Me.EventiAbilitazioneItem12)
        getAbilitazione(c, 12, Me.EventiAbilitazioneItem13)
        getAbilitazione(c, 13, Me.EventiAbilitazioneItem14)
        getAbilitazione(c, 14, Me.EventiAbilitazioneItem15)
        getAbilitazione(c, 15, Me.EventiAbilitazioneItem16)
        getAbilitazione(c, 16, Me.EventiAbilitazioneItem17)
        getAbilitazione(c, 17, Me.EventiAbilitazioneItem18)
        getAbilitazione(c, 18, Me.EventiAbilitazioneItem19)
        getAbilitazione(c, 19, Me.EventiAbilitazioneItem20)
        getAbilitazione(c, 20, Me.EventiAbilitazioneItem21)
        getAbilitazione(c, 21, Me.EventiAbilitazioneItem22)
        getAbilitazione(c, 22, Me.EventiAbilitazioneItem23)
        getAbilitazione(c, 23, Me.EventiAbilitazioneItem24)
        getAbilitazione(c, 24, Me.EventiAbilitazioneItem25)
        getAbilitazione(c, 25, Me.EventiAbilitazioneItem26)
        getAbilitazione(c, 26, Me.EventiAbilitazioneItem27)
        getAbilitazione(c, 27, Me.EventiAbilitazioneItem28)
        getAbilitazione(c, 28, Me.EventiAbilitazioneItem29)
        getAbilitazione(c, 29, Me.EventiAbilitazioneItem30)
        getAbilitazione(c, 30, Me.EventiAbilitazioneItem31)
        getAbilitazione(c, 31, Me.EventiAbilitazioneItem32)
    End Sub

    ''' <summary>
    ''' Uses the same row and field mapping as setAbilitazione. If the two methods ever differ, a
    ''' load followed by a save would move flags between checkboxes or between events.
    ''' </summary>
    Private Sub getAbilitazione(ByRef c As clsRTUcfgGP, ByVal i As Integer, ByRef e As EventiAbilitazioneItem)
        e.evS1.Checked = c.fsmEventi(0, i)
        e.evS2.Checked = c.fsmEventi(1, i)
        e.evS3.Checked = c.fsmEventi(2, i)
        e.evS4.Checked = c.fsmEventi(3, i)
        e.evrec.Checked = c.record_Evento(i)
        e.evsms.Checked = c.send_SMS_Evento(i)
    End Sub

    Private Sub Label238_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label238.Click

    End Sub
End Class
