''' <summary>
''' Die Spiele 95, 96, 101, 102, 103, 105 und 106 je einmal, wie Hauptfenster sie spielt, mit einem
''' Menschen und zwei Computerspielern bis zu einem Gewinner.
''' </summary>
Public Class Spiele95Bis106Tests
    <Fact> Sub SpielPärchen()
        Dim Spiel As New SpielPärchen()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub SpielBeelzebub()
        Dim Spiel As New SpielBeelzebub()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub SpielStielaugen()
        Dim Spiel As New SpielStielaugen()
        Spielen(Spiel, 1, 2, Sub() If Not Klicken(Spiel, "Aufhören") Then Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub Spiel3Pasch()
        Dim Spiel As New Spiel3Pasch()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub Spiel12_9()
        Dim Spiel As New Spiel12_9()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub Spiel7()
        Dim Spiel As New Spiel7()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub SpielSuperpasch()
        Dim Spiel As New SpielSuperpasch()
        ' Wie aus Hauptfenster: viel Restzeit, das Spiel endet trotzdem und läuft die Distanz zu Ende.
        Spiel.Restzeit = 120000
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
        Assert.True(Spiel.SpielZeit >= Spiel.Restzeit)
    End Sub
End Class
