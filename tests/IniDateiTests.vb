''' <summary>
''' IniDatei wie Hauptfenster sie nutzt: Werte schreiben und wieder lesen, fehlende Schlüssel.
''' </summary>
Public Class IniDateiTests
    ReadOnly Ini As New IniDatei With {.Pfad = IO.Path.Combine(IO.Path.GetTempPath(), "IniDateiTest" & Guid.NewGuid().ToString("N") & ".ini")}

    <Fact> Sub SchreibenUndLesen()
        Ini.WertSchreiben("Spielstände", "Max", 1)
        Ini.WertSchreiben("Spiel1", "Spieler", 2)
        Ini.WertSchreiben("Spiel1", "Name1", "Jürgen")
        Ini.WertSchreiben("Spielstände", "Max", 2)
        ' Schreiben ersetzt den Wert; Sektionen und Schlüssel gelten ohne Rücksicht auf die
        ' Schreibweise, wie SpielstandLaden "spieler" liest.
        Assert.Equal("2", Ini.WertLesen("Spielstände", "Max", "", 1024))
        Assert.Equal("2", Ini.WertLesen("spiel1", "spieler", "", 1024))
        Assert.Equal("Jürgen", Ini.WertLesen("Spiel1", "Name1", "", 1024))
        Assert.Equal(1, IO.File.ReadAllLines(Ini.Pfad).Where(Function(z) z.StartsWith("Max=")).Count())
        ' Länge begrenzt wie der Puffer von GetPrivateProfileString auf Länge − 1 Zeichen.
        Assert.Equal("Jü", Ini.WertLesen("Spiel1", "Name1", "", 3))
        IO.File.Delete(Ini.Pfad)
    End Sub

    <Fact> Sub FehlenderSchlüsselGibtDenStandard()
        Assert.Equal("x", Ini.WertLesen("Einstellungen", "Restzeit", "x", 1024))
        Ini.WertSchreiben("Einstellungen", "Passwort", "")
        Assert.Equal("", Ini.WertLesen("Einstellungen", "Restzeit", "", 1024))
        Assert.Equal("", Ini.WertLesen("Spiel1", "Passwort", "", 1024))
        Assert.Equal(0, Val(Ini.WertLesen("Spielstände", "Max", "", 1024)))
        IO.File.Delete(Ini.Pfad)
    End Sub
End Class
