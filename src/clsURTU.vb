''' <summary>
''' Holds a station's scaling and description settings and reads and writes them through
''' clsINI_URTU. It then lets a clsRTUcfgGP in mCfg load or save its part and decide the result; any
''' exception shows a message box and returns False. With a clsRTUcfgGP, analog scaling first
''' applies that object's conversion and reads the result as signed 16-bit (65535 becomes -1). It
''' then returns offset + (span - offset) * x / 10000, so with offset 0 and span 100 a count of 5000
''' gives 50. antiScaling inverts this, adding 65536 to negatives, and returns 0 without a
''' clsRTUcfgGP. Threshold setters use antiScaling, getters use scaling. Totalizer counts are
''' divided by their TOTdiv and multiplied back.
''' </summary>
Public Class clsURTU

    Public mCfg As Object
    Public sensore1_offset As Double
    Public sensore1_span As Double
    Public sensore1_unitaMisura As String
    Public sensore1_descrizione As String
    Public sensore2_offset As Double
    Public sensore2_span As Double
    Public sensore2_unitaMisura As String
    Public sensore2_descrizione As String
    Public ingresso1_descrizione As String
    Public ingresso2_descrizione As String
    Public ingresso3_descrizione As String
    Public ingresso4_descrizione As String
    Public uscita1_descrizione As String
    Public uscita2_descrizione As String
    Public totalizzatore1_unitaMisura As String
    Public totalizzatore1_descrizione As String
    Public totalizzatore2_unitaMisura As String
    Public totalizzatore2_descrizione As String
    Public totalizzatore3_unitaMisura As String
    Public totalizzatore3_descrizione As String
    Public totalizzatore4_unitaMisura As String
    Public totalizzatore4_descrizione As String
    Public integratore1_unitaTemporale As Double
    Public integratore1_fondoScala As Double
    Public integratore2_unitaTemporale As Double
    Public integratore2_fondoScala As Double
    Public TOT1div As Double
    Public TOT2div As Double
    Public TOT3div As Double
    Public TOT4div As Double

    Public Function load(filename As String) As Boolean
        Try
            Dim iniFile As New clsINI_URTU
            iniFile.loadCultura(filename)
            sensore1_offset = iniFile.load_Sensore1_offset()
            sensore1_span = iniFile.load_Sensore1_span()
            sensore1_unitaMisura = iniFile.load_Sensore1_unitaMisura()
            sensore1_descrizione = iniFile.load_Sensore1_descrizione()
            sensore2_offset = iniFile.load_Sensore2_offset()
            sensore2_span = iniFile.load_Sensore2_span()
            sensore2_unitaMisura = iniFile.load_Sensore2_unitaMisura()
            sensore2_descrizione = iniFile.load_Sensore2_descrizione()
            ingresso1_descrizione = iniFile.load_Ingresso1_descrizione()
            ingresso2_descrizione = iniFile.load_Ingresso2_descrizione()
            ingresso3_descrizione = iniFile.load_Ingresso3_descrizione()
            ingresso4_descrizione = iniFile.load_Ingresso4_descrizione()
            uscita1_descrizione = iniFile.load_Uscita1_descrizione()
            uscita2_descrizione = iniFile.load_Uscita2_descrizione()
            totalizzatore1_descrizione = iniFile.load_Totalizzatore1_descrizione()
            totalizzatore1_unitaMisura = iniFile.load_Totalizzatore1_unitaMisura()
            totalizzatore2_descrizione = iniFile.load_Totalizzatore2_descrizione()
            totalizzatore2_unitaMisura = iniFile.load_Totalizzatore2_unitaMisura()
            totalizzatore3_descrizione = iniFile.load_Totalizzatore3_descrizione()
            totalizzatore3_unitaMisura = iniFile.load_Totalizzatore3_unitaMisura()
            totalizzatore4_descrizione = iniFile.load_Totalizzatore4_descrizione()
            totalizzatore4_unitaMisura = iniFile.load_Totalizzatore4_unitaMisura()
            integratore1_unitaTemporale = iniFile.load_Integratore1_unitaTemporale()
            integratore1_fondoScala = iniFile.load_Integratore1_fondoScala()
            integratore2_unitaTemporale = iniFile.load_Integratore2_unitaTemporale()
            integratore2_fondoScala = iniFile.load_Integratore2_fondoScala()

            TOT1div = iniFile.load_Totalizzatori_Divisore_T1
            TOT2div = iniFile.load_Totalizzatori_Divisore_T2
            TOT3div = iniFile.load_Totalizzatori_Divisore_T3
            TOT4div = iniFile.load_Totalizzatori_Divisore_T4

            If (TypeOf (mCfg) Is clsRTUcfgGP) Then
                Dim c As clsRTUcfgGP = mCfg
                Return c.load(filename)
            End If

            Return True
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.OkOnly, "clsURTU load")
            Return False
        End Try
    End Function

    Public Function save(filename As String, cult As String) As Boolean
        Try
            Dim iniFile As New clsINI_URTU
            iniFile.saveCultura(filename, cult, System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.CurrencyDecimalSeparator)
            iniFile.save_Sensore1_offset(sensore1_offset)
            iniFile.save_Sensore1_span(sensore1_span)
            iniFile.save_Sensore1_unitaMisura(sensore1_unitaMisura)
            iniFile.save_Sensore1_descrizione(sensore1_descrizione)
            iniFile.save_Sensore2_offset(sensore2_offset)
            iniFile.save_Sensore2_span(sensore2_span)
            iniFile.save_Sensore2_unitaMisura(sensore2_unitaMisura)
            iniFile.save_Sensore2_descrizione(sensore2_descrizione)
            iniFile.save_Ingresso1_descrizione(ingresso1_descrizione)
            iniFile.save_Ingresso2_descrizione(ingresso2_descrizione)
            iniFile.save_Ingresso3_descrizione(ingresso3_descrizione)
            iniFile.save_Ingresso4_descrizione(ingresso4_descrizione)
            iniFile.save_Uscita1_descrizione(uscita1_descrizione)
            iniFile.save_Uscita2_descrizione(uscita2_descrizione)
            iniFile.save_Totalizzatore1_descrizione(totalizzatore1_descrizione)
            iniFile.save_Totalizzatore1_unitaMisura(totalizzatore1_unitaMisura)
            iniFile.save_Totalizzatore2_descrizione(totalizzatore2_descrizione)
            iniFile.save_Totalizzatore2_unitaMisura(totalizzatore2_unitaMisura)
            iniFile.save_Totalizzatore3_descrizione(totalizzatore3_descrizione)
            iniFile.save_Totalizzatore3_unitaMisura(totalizzatore3_unitaMisura)
            iniFile.save_Totalizzatore4_descrizione(totalizzatore4_descrizione)
            iniFile.save_Totalizzatore4_unitaMisura(totalizzatore4_unitaMisura)
            iniFile.save_Integratore1_unitaTemporale(integratore1_unitaTemporale)
            iniFile.save_Integratore1_fondoScala(integratore1_fondoScala)
            iniFile.save_Integratore2_unitaTemporale(integratore2_unitaTemporale)
            iniFile.save_Integratore2_fondoScala(integratore2_fondoScala)

            iniFile.save_Totalizzatori_Divisore_T1(TOT1div)
            iniFile.save_Totalizzatori_Divisore_T2(TOT2div)
            iniFile.save_Totalizzatori_Divisore_T3(TOT3div)
            iniFile.save_Totalizzatori_Divisore_T4(TOT4div)

            If (TypeOf (mCfg) Is clsRTUcfgGP) Then
                Dim c As clsRTUcfgGP = mCfg
                Return c.save(filename, cult)
            End If

            Return True
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.OkOnly, "clsURTU save")
            Return False
        End Try
    End Function

    Public Function scaling1(x As Double) As Double
        If (TypeOf (mCfg) Is clsRTUcfgGP) Then
            Dim c As clsRTUcfgGP = mCfg
            Dim xs As Integer = (c.antiScaling1(x))
            If (xs And &H8000) Then xs -= &H10000
            x = xs
        End If
        Return (sensore1_span - sensore1_offset) * (x / 10000) + sensore1_offset
    End Function

    Public Function scaling2(x As Double) As Double
        If (TypeOf (mCfg) Is clsRTUcfgGP) Then
            Dim c As clsRTUcfgGP = mCfg
            Dim xs As Integer = (c.antiScaling2(x))
            If (xs And &H8000) Then xs -= &H10000
            x = xs
        End If
        Return (sensore2_span - sensore2_offset) * (x / 10000) + sensore2_offset
    End Function

    Public Function antiScaling1(y As Double) As Double
        If (TypeOf (mCfg) Is clsRTUcfgGP) Then
            Dim c As clsRTUcfgGP = mCfg
            Dim x As Integer = ((y - sensore1_offset) / (sensore1_span - sensore1_offset)) * 10000
            If (x < 0) Then x += &H10000
            Return (c.scaling1(x))
        Else
            Return 0
        End If
    End Function

    Public Function antiScaling2(y As Double) As Double
        If (TypeOf (mCfg) Is clsRTUcfgGP) Then
            Dim c As clsRTUcfgGP = mCfg
            Dim x As Integer = ((y - sensore2_offset) / (sensore2_span - sensore2_offset)) * 10000
            If (x < 0) Then x += &H10000
            Return (c.scaling2(x))
        Else
            Return 0
        End If
    End Function

    Public Sub setSoglieAIN1(smax As Double, smin As Double)
        If (TypeOf (mCfg) Is clsRTUcfgGP) Then
            Dim c As clsRTUcfgGP = mCfg
            c.CIAch1smax = antiScaling1(smax)
            c.CIAch1smin = antiScaling1(smin)
        End If
    End Sub

    Public Sub setSoglieAIN2(smax As Double, smin As Double)
        If (TypeOf (mCfg) Is clsRTUcfgGP) Then
            Dim c As clsRTUcfgGP = mCfg
            c.CIAch2smax = antiScaling2(smax)
            c.CIAch2smin = antiScaling2(smin)
        End If
    End Sub

    Public Sub getSoglieAIN1(ByRef smax As Double, ByRef smin As Double)
        If (TypeOf (mCfg) Is clsRTUcfgGP) Then
            Dim c As clsRTUcfgGP = mCfg
            smax = scaling1(c.CIAch1smax)
            smin = scaling1(c.CIAch1smin)
        End If
    End Sub

    Public Sub getSoglieAIN2(ByRef smax As Double, ByRef smin As Double)
        If (TypeOf (mCfg) Is clsRTUcfgGP) Then
            Dim c As clsRTUcfgGP = mCfg
            smax = scaling2(c.CIAch2smax)
            smin = scaling2(c.CIAch2smin)
        End If
    End Sub

    Public Function scalingTOT1(ByRef cnt As Int64) As Double
        Return (cnt / TOT1div)
    End Function
    Public Function scalingTOT2(ByRef cnt As Int64) As Double
        Return (cnt / TOT2div)
    End Function
    Public Function scalingTOT3(ByRef cnt As Int64) As Double
        Return (cnt / TOT3div)
    End Function
    Public Function scalingTOT4(ByRef cnt As Int64) As Double
        Return (cnt / TOT4div)
    End Function
    Public Function antiScalingTOT1(ByRef cnt As Int64) As Double
        Return (cnt * TOT1div)
    End Function
    Public Function antiScalingTOT2(ByRef cnt As Int64) As Double
        Return (cnt * TOT2div)
    End Function
    Public Function antiScalingTOT3(ByRef cnt As Int64) As Double
        Return (cnt * TOT3div)
    End Function
    Public Function antiScalingTOT4(ByRef cnt As Int64) As Double
        Return (cnt * TOT4div)
    End Function

End Class
