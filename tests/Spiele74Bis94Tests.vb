''' <summary>
''' Die Spiele 74, 81, 82, 88, 89 und 94 je einmal, wie Hauptfenster sie spielt, mit einem Menschen
''' (der Helfer drückt für ihn "Würfeln") und zwei Computerspielern bis zu einem Gewinner.
''' </summary>
Public Class Spiele74Bis94Tests
    <Fact> Sub SpielTurmbläser()
        Dim Spiel As New SpielTurmbläser()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub SpielTief()
        Dim Spiel As New SpielTief()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub Spiel1_2()
        Dim Spiel As New Spiel1_2()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub Spiel66()
        Dim Spiel As New Spiel66()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub SpielGerneklein()
        Dim Spiel As New SpielGerneklein()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub SpielRaten()
        Dim Spiel As New SpielRaten()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub
End Class
