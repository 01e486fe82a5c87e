''' <summary>
''' Die Spiele mit zwei Würfeln 38 bis 52 dieser Lieferung je einmal, wie Hauptfenster sie spielt,
''' mit einem Menschen (der Helfer klickt für ihn) und zwei Computerspielern bis zu einem Gewinner.
''' </summary>
Public Class Spiele38Bis52Tests
    <Fact> Sub SpielHimmelHölle()
        Dim Spiel As New SpielHimmelHölle()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub SpielTollpatsch()
        Dim Spiel As New SpielTollpatsch()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub SpielTodessprung()
        Dim Spiel As New SpielTodessprung()
        ' Der Mensch spielt vorsichtig: Er schreibt nach jedem gelungenen Wurf gut.
        Spielen(Spiel, 1, 2, Sub()
                                 If Not Klicken(Spiel, "Aufhören") Then Klicken(Spiel, "Würfeln")
                             End Sub)
    End Sub

    <Fact> Sub SpielKreuzeLöschen()
        Dim Spiel As New SpielKreuzeLöschen()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub SpielHändchen()
        Dim Spiel As New SpielHändchen()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub Spiel12()
        Dim Spiel As New Spiel12()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub Spiel100()
        Dim Spiel As New Spiel100()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub SpielMal()
        Dim Spiel As New SpielMal()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub
End Class
