''' <summary>
''' Chooses the next general-purpose station to contact from each one's daily start oraAcc and its
''' window durataAcc in seconds. init must run first: it clears one read flag per station and sets
''' giorno to -1. prossimaStazione returns True and marks the station read when an unread station's
''' window holds the current time. Otherwise it returns False with ind at the nearest later start
''' (at 10:00 with starts 08:00 and 14:00, the 14:00 one). Once past every start, it records today
''' in giorno, clears the flags and sets ind to the earliest start, or -1 if none, then returns
''' False until the day changes.
''' </summary>
Public Class clsSchedulerDS

    Private prj As clsProgetto

    Private giorno As Integer
    Private stazioniLette(-1) As Boolean

    Public Sub New(ByRef p As clsProgetto)
        prj = p
    End Sub

    Public Function init() As Boolean
        Try
            giorno = -1
            Dim nstz As Integer = prj.stazioni.Count
            ReDim stazioniLette(nstz - 1)
            For i As Integer = 0 To nstz - 1
                stazioniLette(i) = False
            Next
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function prossimaStazione(ByRef ind As Integer) As Boolean
        Try
            Dim now As DateTime = DateAndTime.Now
            If (giorno <> DateAndTime.Now.DayOfYear) Then
                For ss As Integer = 0 To stazioniLette.Length - 1
                    If (Not stazioniLette(ss)) Then
                        Dim s As clsRTUds = prj.stazioni(ss)
                        If (s.tipo = clsRTUds.TipoStazione.GeneralPurpose) Then
                            Dim c As clsURTU = s.cfg
                            Dim cGP As clsRTUcfgGP = c.mCfg
                            Dim tcur As Integer = now.Hour * 3600 + now.Minute * 60
                            Dim tacc As Integer = cGP.oraAcc.Hour * 3600 + cGP.oraAcc.Minute * 60
                            If (tcur >= tacc And tcur <= tacc + cGP.durataAcc) Then
                                stazioniLette(ss) = True
                                ind = ss
                                Return True
                            End If
                        End If
                    End If
                Next

                Dim tmax As Integer = -1
                Dim ssel As Integer = -1
                Dim delta As Integer = 24 * 3600 + 1
                Dim tnow As Integer = now.Hour * 3600 + now.Minute * 60
                For ss As Integer = 0 To stazioniLette.Length - 1
                    Dim s As clsRTUds = prj.stazioni(ss)
                    If (s.tipo = clsRTUds.TipoStazione.GeneralPurpose) Then
                        Dim c As clsURTU = s.cfg
                        Dim cGP As clsRTUcfgGP = c.mCfg
                        Dim tacc As Integer = cGP.oraAcc.Hour * 3600 + cGP.oraAcc.Minute * 60
                        If (tmax < tacc) Then tmax = tacc
                        If (tnow < tacc And (tacc - tnow) < delta) Then
                            delta = tacc - tnow
                            ssel = ss
                        End If
                    End If
                Next

                If ((now.Hour * 3600 + now.Minute * 60) > tmax) Then
                    giorno = DateAndTime.Now.DayOfYear
                    For ss As Integer = 0 To stazioniLette.Length - 1
                        stazioniLette(ss) = False
                    Next
                    Dim tmin As Integer = 24 * 3600 + 1
                    Dim ssmin As Integer = -1
                    For ss As Integer = 0 To stazioniLette.Length - 1
                        Dim s As clsRTUds = prj.stazioni(ss)
                        If (s.tipo = clsRTUds.TipoStazione.GeneralPurpose) Then
                            Dim c As clsURTU = s.cfg
                            Dim cGP As clsRTUcfgGP = c.mCfg
                            Dim tacc As Integer = cGP.oraAcc.Hour * 3600 + cGP.oraAcc.Minute * 60
                            If (tmin > tacc) Then
                                tmin = tacc
                                ssmin = ss
                            End If
                        End If
                    Next
                    ind = ssmin
                Else
                    ind = ssel
                End If
            End If

            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
