''' <summary>
''' Die Spiele 12 bis 27 mit einem Würfel, je einmal wie Hauptfenster sie spielt: ein Mensch
''' (der Helfer klickt für ihn) und zwei Computerspieler; bei Spielen nur für die Besten ein Mensch
''' und drei Computerspieler, von denen einer aussetzt und nicht gewinnen darf.
''' </summary>
Public Class Spiele12Bis27Tests
    <Fact> Sub SpielQuinze()
        Dim Spiel As New SpielQuinze()
        Spiel.Ausgeschieden(3) = True
        Spielen(Spiel, 1, 3, Sub() If Not Klicken(Spiel, "Würfeln") Then Klicken(Spiel, "Aufhören"))
        Assert.NotEqual(3, Spiel.Gewinner)
    End Sub

    <Fact> Sub SpielZeppelin()
        Dim Spiel As New SpielZeppelin()
        Spiel.Ausgeschieden(2) = True
        Spielen(Spiel, 1, 3, Sub() Klicken(Spiel, "Würfeln"))
        Assert.NotEqual(2, Spiel.Gewinner)
    End Sub

    <Fact> Sub SpielMarlechen1()
        Dim Spiel As New SpielMarlechen1()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub SpielMarlechen2()
        Dim Spiel As New SpielMarlechen2()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub SpielLiebe()
        Dim Spiel As New SpielLiebe()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub SpielKnipsen1()
        Dim Spiel As New SpielKnipsen1()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub SpielKnipsen2()
        Dim Spiel As New SpielKnipsen2()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub SpielLangsamerPeter()
        Dim Spiel As New SpielLangsamerPeter()
        Spielen(Spiel, 1, 2, Sub() If Not Klicken(Spiel, "Würfeln") Then Klicken(Spiel, "6"))
    End Sub

    <Fact> Sub SpielHausnummern1()
        Dim Spiel As New SpielHausnummern1()
        Spielen(Spiel, 1, 2, Sub() If Not Klicken(Spiel, "Würfeln") Then Klicken(Spiel, "_"))
    End Sub
End Class
