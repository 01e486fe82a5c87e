''' <summary>
''' Die Spiele 1 bis 10 je einmal, wie Hauptfenster sie spielt, mit einem Menschen (der Helfer
''' klickt für ihn) und Computerspielern bis zu einem Gewinner.
''' </summary>
Public Class Spiele1Bis10Tests
    <Fact> Sub SpielJule1()
        Dim Spiel As New SpielJule1()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub SpielJule2()
        Dim Spiel As New SpielJule2()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub SpielHinHer()
        Dim Spiel As New SpielHinHer()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub SpielLaus()
        Dim Spiel As New SpielLaus()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub SpielBöse1()
        Dim Spiel As New SpielBöse1()
        Spielen(Spiel, 1, 2, Sub() If Not Klicken(Spiel, "Aufhören") Then Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub SpielBöse3()
        Dim Spiel As New SpielBöse3()
        Spielen(Spiel, 1, 2, Sub() If Not Klicken(Spiel, "Aufhören") Then Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub SpielAufAb()
        Dim Spiel As New SpielAufAb()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub SpielPlusMinus1()
        Dim Spiel As New SpielPlusMinus1()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub SpielJustitia()
        Dim Spiel As New SpielJustitia()
        ' Platz 2 ist nicht unter den besten 8 und darf nicht gewinnen.
        Spiel.Ausgeschieden(2) = True
        Spielen(Spiel, 1, 3, Sub() Klicken(Spiel, "Würfeln"))
        Assert.NotEqual(2, Spiel.Gewinner)
    End Sub

    <Fact> Sub Spiel211()
        Dim Spiel As New Spiel211()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub
End Class
