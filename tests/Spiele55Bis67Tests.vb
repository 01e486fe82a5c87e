''' <summary>
''' Die Spiele 55 bis 67 mit drei Würfeln, je einmal mit einem Menschen (der Helfer klickt für
''' ihn) und Computerspielern bis zu einem Gewinner.
''' </summary>
Public Class Spiele55Bis67Tests
    <Fact> Sub SpielAugen1()
        Dim Spiel As New SpielAugen1()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub SpielAugen2()
        Dim Spiel As New SpielAugen2()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub SpielSterne1()
        Dim Spiel As New SpielSterne1()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub SpielSterne2()
        Dim Spiel As New SpielSterne2()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub Spiel21()
        ' Slot 2 sits out and must not win; the human stops after the first throw.
        Dim Spiel As New Spiel21()
        Spiel.Ausgeschieden(2) = True
        Spielen(Spiel, 1, 3, Sub() If Not Klicken(Spiel, "Aufhören") Then Klicken(Spiel, "Würfeln"))
        Assert.NotEqual(2, Spiel.Gewinner)
    End Sub

    <Fact> Sub SpielPasch3()
        Dim Spiel As New SpielPasch3()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub SpielPasch4()
        Dim Spiel As New SpielPasch4()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub Spiel1x1()
        Dim Spiel As New Spiel1x1()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub SpielRentmeister()
        Dim Spiel As New SpielRentmeister()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub
End Class
