''' <summary>
''' Die Spiele 29 bis 37 mit einem Würfel, je einmal mit einem Menschen und zwei Computerspielern
''' bis zu einem Gewinner.
''' </summary>
Public Class Spiele29Bis37Tests
    <Fact> Sub SpielFrüh()
        Dim Spiel As New SpielFrüh()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub SpielHaus1()
        Dim Spiel As New SpielHaus1()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub SpielHütte()
        Dim Spiel As New SpielHütte()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub SpielHindernis()
        Dim Spiel As New SpielHindernis()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub SpielAbseits()
        Dim Spiel As New SpielAbseits()
        Spielen(Spiel, 1, 2, Sub() If Not Klicken(Spiel, "Aufhören") Then Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub SpielTarnkappe()
        Dim Spiel As New SpielTarnkappe()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub SpielHaus2()
        Dim Spiel As New SpielHaus2()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub SpielMacao()
        Dim Spiel As New SpielMacao()
        Spielen(Spiel, 1, 2, Sub() If Not Klicken(Spiel, "Aufhören") Then Klicken(Spiel, "Würfeln"))
    End Sub
End Class
