Partial Public Class Allgemein

    ''' <summary>
    ''' Der Name von Spiel n (1 bis 106), wie ihn Titel und Punktetabelle zeigen.
    ''' </summary>
    Public Shared Function SpielName(Nummer As Integer) As String
        Select Case Nummer
            Case 1 : Return "Die verhexten Würfel"
            Case 2 : Return "Die verhexten Würfel"
            Case 3 : Return "Hin und Her"
            Case 4 : Return "Wer hat den Laus?"
            Case 5 : Return "Die bösen Würfel"
            Case 6 : Return "Die bösen Würfel 2"
            Case 7 : Return "Auf und Ab"
            Case 8 : Return "Plus Minus Eins"
            Case 9 : Return "Justitia"
            Case 10 : Return "2:1:1"
            Case 11 : Return "Der Marathon"
            Case 12 : Return "Quinze"
            Case 13 : Return "Der Zeppelin"
            Case 14 : Return "Der Spatz"
            Case 15 : Return "Der Sultan"
            Case 16 : Return "Das Herz"
            Case 17 : Return "Die 6 bringt den Itzig in die Po++ie"
            Case 18 : Return "Marlechen 1"
            Case 19 : Return "Marlechen 2"
            Case 20 : Return "Das Filzläuse-Spiel 1"
            Case 21 : Return "Das Filzläuse-Spiel 2"
            Case 22 : Return "Das Filzläuse-Spiel 3"
            Case 23 : Return "Liebe: antireziproker Altruismus"
            Case 24 : Return "Knipsen 1"
            Case 25 : Return "Knipsen 2"
            Case 26 : Return "Langsamen Peter nicht verrückt machen"
            Case 27 : Return "Der schlaue Fuchs"
            Case 28 : Return "Der schlaue Fuchs 2"
            Case 29 : Return "Früher war alles besser"
            Case 30 : Return "Haus vom Nikolaus Teil 1"
            Case 31 : Return "Hütte"
            Case 32 : Return "Hindernis"
            Case 33 : Return "Abseits"
            Case 34 : Return "Tarnkappe"
            Case 35 : Return "Haus vom Nikolaus Teil 2"
            Case 36 : Return "Neuner 1"
            Case 37 : Return "Macao"
            Case 38 : Return "Himmel und Hölle"
            Case 39 : Return "Der Tollpatsch"
            Case 40 : Return "Todessprung"
            Case 41 : Return "Kreuze löschen"
            Case 42 : Return "Punkte löschen"
            Case 43 : Return "Händchen halten"
            Case 44 : Return "Zwölf Konzern"
            Case 45 : Return "Teilen"
            Case 46 : Return "Hänsel will fressen"
            Case 47 : Return "Peter will fressen"
            Case 48 : Return "Der 100er"
            Case 49 : Return "Pasch 1"
            Case 50 : Return "Plus Minus 2"
            Case 51 : Return "Pasch 2"
            Case 52 : Return "Mal"
            Case 53 : Return "Zwillinge oder: keine Chance der Macht des Faktischen? Reine Morphologie!!"
            Case 54 : Return "Das Mäxchen"
            Case 55 : Return "Augen zu und durch"
            Case 56 : Return "Augen zu und durch 2"
            Case 57 : Return "Sterneanstehen 1"
            Case 58 : Return "Sterneanstehen 2"
            Case 59 : Return "Fenster"
            Case 60 : Return "Spiel 21"
            Case 61 : Return "Chicago"
            Case 62 : Return "Chicago Halbe Tour"
            Case 63 : Return "Sequenzen"
            Case 64 : Return "Pasch 3"
            Case 65 : Return "Pasch 4"
            Case 66 : Return "1 bis 6 - Essig"
            Case 67 : Return "Rentmeister"
            Case 68 : Return "Streichhölzer"
            Case 69 : Return "Kleeblätter"
            Case 70 : Return "1000"
            Case 71 : Return "Zwei Lottchen"
            Case 72 : Return "Siamesische Zwillinge"
            Case 73 : Return "Am Besten faule Gänse überwintern"
            Case 74 : Return "Turmbläser"
            Case 75 : Return "Zentavesta"
            Case 76 : Return "Der Meier"
            Case 77 : Return "Gerade oder Ungerade 1"
            Case 78 : Return "Gerade oder Ungerade 2"
            Case 79 : Return "5 Finger"
            Case 80 : Return "Hoch und Höher"
            Case 81 : Return "Der finstere Brunnen"
            Case 82 : Return "1, 2"
            Case 83 : Return "1 bis 16"
            Case 84 : Return "Chicago 2"
            Case 85 : Return "Max und Moritz"
            Case 86 : Return "Glückspiel, Variante Las Vegas"
            Case 87 : Return "Der Max"
            Case 88 : Return "Die 6 bringt den Itzig in die Po++ie !!!!"
            Case 89 : Return "Gernekleinwürfeln"
            Case 90 : Return "Ramba Zamba"
            Case 91 : Return "Killroy"
            Case 92 : Return "Neuner 2: der große Sog"
            Case 93 : Return "Die 6 bringt den Itzig in die Po++ie !! 2"
            Case 94 : Return "Raten mit Zahlen"
            Case 95 : Return "Pärchenwürfeln"
            Case 96 : Return "Beelzebub"
            Case 97 : Return "Kniffel"
            Case 98 : Return "Va Banque"
            Case 99 : Return "Würfelpoker"
            Case 100 : Return "Der 10.000-er"
            Case 101 : Return "Stielaugen"
            Case 102 : Return "3er Pasch"
            Case 103 : Return "Zwölfen in neun Zügen"
            Case 104 : Return "Der Würfel aus Amerika"
            Case 105 : Return "Die Sieben"
            Case 106 : Return "Superpasch"
        End Select
        Return ""
    End Function

    ''' <summary>
    ''' Die Farbe, in der Spielerplatz 1 bis 15 in der Punktetabelle steht.
    ''' </summary>
    Public Shared Function SpielerFarbe(Platz As Integer) As Color
        Static Farben() As Color = {Color.Black, Color.Red, Color.Blue, Color.Green, Color.DarkOrange, Color.Purple,
            Color.Teal, Color.Brown, Color.DeepPink, Color.Olive, Color.Navy, Color.DarkCyan, Color.Maroon,
            Color.SlateGray, Color.DarkGoldenrod, Color.Indigo}
        If Platz < 1 Or Platz > 15 Then Return Color.Black
        Return Farben(Platz)
    End Function

    ''' <summary>
    ''' Löscht ab Position Start (die erste ist 1) Anzahl Zeichen aus Text. Liegt Start außerhalb
    ''' des Texts, bleibt er, wie er ist. "A, B, " ab 5 um 2 gekürzt ergibt "A, B".
    ''' </summary>
    Public Shared Function ZeichenLöschen(Text As String, Start As Integer, Anzahl As Integer) As String
        If Start < 1 Or Start > Len(Text) Then Return Text
        Return Text.Remove(Start - 1, Math.Min(Anzahl, Len(Text) - Start + 1))
    End Function

    ''' <summary>
    ''' Zeigt das Bild aus Pfad in Box und gibt das vorige Bild frei.
    ''' </summary>
    Public Shared Sub BildSetzen(Box As PictureBox, Pfad As String)
        Dim Alt As Drawing.Image = Box.Image
        Box.Image = Image.FromFile(Pfad)
        If Alt IsNot Nothing Then Alt.Dispose()
    End Sub

End Class
