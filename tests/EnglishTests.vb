Public Class EnglishTests

    ' Salva with English chosen: clsProgetto.save(file, "en") writes the English sections, keys and
    ' values (parity "Even", not "Pari"), and load finds the language in LANG and reads them back.
    <Fact>
    Public Sub ProgettoSalvatoInIngleseHaLeChiaviIngleseESiRicarica()
        Dim fn As String = Path.Combine(Path.GetTempPath(), "en_" & Guid.NewGuid.ToString("N") & ".prjds")
        Try
            Dim prj As New clsProgetto
            prj.descrizione = "Water works"
            prj.modemBaud = 5
            prj.modemParity = 1
            Assert.True(prj.save(fn, "en"))

            Dim testo As String = File.ReadAllText(fn)
            Assert.Contains("LANGUAGE=en", testo)
            Assert.Contains("[DATASTORE PROJECT SETTINGS]", testo)
            Assert.Contains("DESCRIPTION=Water works", testo)
            Assert.Contains("MODEM PARITY=Even", testo)
            Assert.DoesNotContain("CONFIGURAZIONE", testo)

            Dim letto As New clsProgetto
            Assert.True(letto.load(fn))
            Assert.Equal("Water works", letto.descrizione)
            Assert.Equal(5, letto.modemBaud)
            Assert.Equal(1, letto.modemParity)
        Finally
            File.Delete(fn)
        End Try
    End Sub

End Class
