''' <summary>
''' Stores SMS messages from stations into the datastore database. getSMS fills the sms list through
''' clsOperazioniProgetto, newSMS reports whether it holds anything, and insertDB walks it. Each
''' message whose ':' code names a GeneralPurpose station and decodes is stored as readings or
''' events and logged as elaborated; otherwise it is logged as unhandled. rielaboraSMS lets an
''' unhandled message be edited and retried, and the select methods read both logs back. Each
''' database call opens its own clsDBdatastore, passing -1 as the index for the message logs.
''' </summary>
Public Class clsDatastoreSMS

    Private prj As clsProgetto
    Private op As clsOperazioniProgetto
    ''' <summary>
    ''' Stays Nothing until getSMS runs, so newSMS and insertDB must follow it.
    ''' </summary>
    Private sms As ArrayList

    Public Sub New(ByRef p As clsProgetto)
        prj = p
        op = New clsOperazioniProgetto
        op.setProgetto(prj)
    End Sub

    Public Function getSMS() As Boolean
        sms = New ArrayList
        If op.getSMS(sms) Then Return True
        Return False
    End Function

    Public Function newSMS() As Boolean
        If sms.Count > 0 Then Return True
        Return False
    End Function

    Public Function insertDB() As Boolean
        Dim ind As Int32
        ' Each message's result is ignored and the method always returns True; failures end up in
        ' the unhandled log instead.
        For ind = 0 To sms.Count - 1
            If insertDB(ind) Then
            Else
            End If
        Next
        Return True
    End Function

    Private Function insertDB(ByVal indsms As Int32) As Boolean
        Dim s As Controlli.clsSMS
        Dim codrtu As Int32
        Dim indrtu As Int32
        Dim rtu As clsRTUds
        s = DirectCast(sms(indsms), Controlli.clsSMS)
        If estraiCodRTU(s, codrtu) Then
            If prj.ricercaCODRTU(codrtu, indrtu) Then
                rtu = DirectCast(prj.stazioni(indrtu), clsRTUds)
                If rtu.tipo = clsRTUds.TipoStazione.GeneralPurpose Then
                    ' Only a successful decode and insert marks the message as elaborated. The
                    ' result of writing to the elaborated log is not checked.
                    If insertDB_GP(s, indrtu) Then
                        insertSMSelaborato(s)
                        Return True
                    End If
                End If
            Else
            End If
        Else
        End If
        Return insertSMSnonGestito(s)
    End Function

    Public Function rielaboraSMS(ByRef c As Controlli.clsSMS, ByRef newmsg As String) As Boolean
        Dim codrtu As Int32
        Dim indrtu As Int32
        Dim rtu As clsRTUds
        ' The old unhandled entry is removed before the retry, and c.message is overwritten on the
        ' caller's object. A failed retry is therefore stored again, with the new text, through
        ' insertSMSnonGestito2.
        deleteSMSnonGestito(c)
        c.message = newmsg
        If estraiCodRTU(c, codrtu) Then
            If prj.ricercaCODRTU(codrtu, indrtu) Then
                rtu = DirectCast(prj.stazioni(indrtu), clsRTUds)
                If rtu.tipo = clsRTUds.TipoStazione.GeneralPurpose Then
                    If insertDB_GP(c, indrtu) Then
                        insertSMSelaborato(c)
                        Return True
                    End If
                End If
            Else
            End If
        Else
        End If
        Return insertSMSnonGestito2(c)
    End Function

    Private Function estraiCodRTU(ByRef sms As Controlli.clsSMS, ByRef codrtu As Int32) As Boolean
        Dim start As Int32
        Dim msg As String
        Try
            msg = sms.message
            start = msg.IndexOf("/")
            If start = -1 Then Return False
            msg = msg.Substring(start)
            start = msg.IndexOf(":")
            If start = -1 Then Return False
            msg = msg.Substring(start)
            ' Unlike the FTP parser, the code must end the message: the remainder from ':' must be
            ' exactly five characters. So '.../x:00A1' gives 161, but '.../x:00A1 ok' is rejected.
            If msg.Length = 5 Then
                codrtu = Convert.ToUInt16(msg.Substring(1), 16)
                Return True
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Function insertDB_GP(ByRef sms As Controlli.clsSMS, ByVal ind As Int32) As Boolean
        Dim gpsms As clsGPsms
        Dim rtu As clsRTUds = DirectCast(prj.stazioni(ind), clsRTUds)
        gpsms = New clsGPsms(rtu)
        ' Same dispatch as the FTP path: tipo 0 stores readings and tipo 1 events, other types
        ' succeed without storing, and a decode failure returns False.
        If gpsms.decode(sms.message) Then
            If gpsms.tipo = 0 Then
                Return insertDB_GP_RP(gpsms, ind)
            ElseIf gpsms.tipo = 1 Then
                Return insertDB_GP_EV(gpsms, ind)
            Else
                Return True
            End If
        Else
            Return False
        End If
    End Function

    Private Function insertDB_GP_RP(ByRef dati As clsGPsms, ByVal ind As Int32) As Boolean
        Dim mdb As clsDBdatastore
        mdb = New clsDBdatastore(prj, ind)
        Return mdb.insert_GP_RP(dati)
    End Function

    Private Function insertDB_GP_EV(ByRef dati As clsGPsms, ByVal ind As Int32) As Boolean
        Dim mdb As clsDBdatastore
        mdb = New clsDBdatastore(prj, ind)
        Return mdb.insert_GP_EV(dati)
    End Function

    Private Function insertSMSnonGestito(ByRef sms As Controlli.clsSMS) As Boolean
        Dim mdb As clsDBdatastore
        mdb = New clsDBdatastore(prj, -1)
        Return mdb.insert_SMSnonGestito(sms)
    End Function

    Private Function insertSMSnonGestito2(ByRef sms As Controlli.clsSMS) As Boolean
        Dim mdb As clsDBdatastore
        mdb = New clsDBdatastore(prj, -1)
        Return mdb.insert_SMSnonGestito2(sms)
    End Function

    Private Function insertSMSelaborato(ByRef sms As Controlli.clsSMS) As Boolean
        Dim mdb As clsDBdatastore
        mdb = New clsDBdatastore(prj, -1)
        Return mdb.insert_SMS_ELABORATO(sms)
    End Function

    Public Function selectSMSnonGestito(ByRef sms As Controlli.clsSMS()) As Boolean
        Dim mdb As clsDBdatastore
        mdb = New clsDBdatastore(prj, -1)
        Return mdb.select_SMS(sms)
    End Function

    Private Function deleteSMSnonGestito(ByRef sms As Controlli.clsSMS) As Boolean
        Dim mdb As clsDBdatastore
        mdb = New clsDBdatastore(prj, -1)
        Return mdb.delete_SMSnonGestito(sms)
    End Function

    Public Function selectSMSelaborati(ByRef sms As Controlli.clsSMS()) As Boolean
        Dim mdb As clsDBdatastore
        mdb = New clsDBdatastore(prj, -1)
        Return mdb.select_SMS_ELABORATO(sms)
    End Function

End Class
