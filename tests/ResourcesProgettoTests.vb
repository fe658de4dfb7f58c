' Builds ucProgetto first under the invariant UI culture, which must give the Italian texts, and
' then under "en", which must give the English ones. Each case checks one tab caption and one
' combo item, and the Finally restores the thread's UI culture.
Imports System.Globalization
Imports System.Threading

Public Class ResourcesProgettoTests

    ' ucProgetto reads every layout, text and combo item from ucProgetto.resx (ucProgetto.en.resx for English).
    <Fact>
    Public Sub UcProgetto_SiCostruisceDaiResourceInItalianoEInglese()
        Dim prima As CultureInfo = Thread.CurrentThread.CurrentUICulture
        Try
            Thread.CurrentThread.CurrentUICulture = CultureInfo.InvariantCulture
            Using uc As New ucProgetto()
                Assert.Equal("Progetto", uc.TabPage2.Text)
                Assert.Equal("19200 Baud", uc.cmbModemBaud.Items(5))
            End Using
            Thread.CurrentThread.CurrentUICulture = New CultureInfo("en")
            Using uc As New ucProgetto()
                Assert.Equal("Project", uc.TabPage2.Text)
                Assert.Equal("Odd", uc.cmbStazioneModbusParity.Items(2))
            End Using
        Finally
            Thread.CurrentThread.CurrentUICulture = prima
        End Try
    End Sub

End Class
