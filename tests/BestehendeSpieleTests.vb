''' <summary>
''' Jedes Spiel des ersten Stands einmal, wie Hauptfenster es spielt, mit Computerspielern bis
''' zu einem Gewinner aus 1 bis Spieler + Gegner.
''' </summary>
Public Class BestehendeSpieleTests
    <Fact> Sub SpielSpatz()
        Dim Spiel As New SpielSpatz()
        Spielen(Spiel, 1, 2, Sub() Klicken(Spiel, "Würfeln"))
    End Sub

    <Fact> Sub Spiel1000()
        Spielen(New Spiel1000())
        ' Ein Mensch allein legt im ersten Spiel stets die größte Zahl und kommt so über 1000;
        ' das Spiel beginnt neu, in dessen erster Runde Wurf 2 und 3 noch nichts zeigen dürfen.
        ' Danach legt er die kleinste Zahl.
        Allgemein.Zufallsgenerator = New Random(1)
        Dim Spiel As New Spiel1000(), Wahl As Integer, Alte As New List(Of String)
        Dim s = Global.WürfelMarathon.My.MyProject.Forms.Stellenregler
        Spielen(Spiel, 1, 0, Sub() Klicken(Spiel, "Würfeln"), Sub()
                                                                  If Not s.Visible Then Exit Sub
                                                                  If Wahl Mod 3 = 0 Then Alte.Add(Spiel.Label3.Text & Spiel.Label4.Text)
                                                                  Dim Zahlen = s.ListBox1.Items.Cast(Of String).OrderBy(Function(z) Val(z)).ToList()
                                                                  s.ListBox1.SelectedItem = If(Wahl < 3, Zahlen.Last(), Zahlen.First())
                                                                  s.DialogResult = DialogResult.OK
                                                                  Wahl += 1
                                                              End Sub)
        Assert.True(Alte.Count > 1)
        Assert.All(Alte, Sub(a) Assert.Equal("00", a))
    End Sub

    <Fact> Sub Spiel10000()
        Spielen(New Spiel10000())
    End Sub

    <Fact> Sub Spiel1Bis16()
        Spielen(New Spiel1Bis16())
    End Sub

    <Fact> Sub Spiel2Lottchen()
        Spielen(New Spiel2Lottchen())
    End Sub

    <Fact> Sub Spiel5Finger()
        Spielen(New Spiel5Finger())
    End Sub

    <Fact> Sub Spiel6()
        Spielen(New Spiel6())
    End Sub

    <Fact> Sub Spiel66_2()
        Spielen(New Spiel66_2())
    End Sub

    <Fact> Sub Spiel9_1()
        Spielen(New Spiel9_1())
    End Sub

    <Fact> Sub Spiel9_2()
        Spielen(New Spiel9_2())
    End Sub

    <Fact> Sub SpielAmerika()
        Spielen(New SpielAmerika())
    End Sub

    <Fact> Sub SpielChicago()
        Spielen(New SpielChicago())
    End Sub

    <Fact> Sub SpielChicago2()
        Spielen(New SpielChicago2())
    End Sub

    <Fact> Sub SpielChicagoHT()
        Spielen(New SpielChicagoHT())
        ' Ein Mensch wählt tief und legt nach dem ersten Wurf alle Würfel ab: jeder zählt seine Augen.
        Dim Spiel As New SpielChicagoHT(), Höchste As Integer
        Dim OnClick = GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Dim d = Global.WürfelMarathon.My.MyProject.Forms.ChicagoDialog
        Spielen(Spiel, 1, 2, Sub()
                                 If Spiel.Button1.Enabled Then
                                     For Each Würfel In {Spiel.PictureBox1, Spiel.PictureBox2, Spiel.PictureBox3}
                                         OnClick.Invoke(Würfel, New Object() {EventArgs.Empty})
                                     Next
                                     If Spiel.Label4.Text = "tief" Then Höchste = Math.Max(Höchste, Val(Mid(Spiel.Label7.Text, 8)))
                                     Spiel.Button1.PerformClick()
                                 Else
                                     Klicken(Spiel, "Würfeln")
                                 End If
                             End Sub, Sub() If d.Visible Then d.DialogResult = DialogResult.Cancel)
        Assert.InRange(Höchste, 3, 18)
    End Sub

    <Fact> Sub SpielFaule6()
        Spielen(New SpielFaule6())
    End Sub

    <Fact> Sub SpielFenster()
        Spielen(New SpielFenster())
    End Sub

    <Fact> Sub SpielFilzlaus1()
        Spielen(New SpielFilzlaus1())
    End Sub

    <Fact> Sub SpielFilzlaus2()
        Spielen(New SpielFilzlaus2())
    End Sub

    <Fact> Sub SpielFilzlaus3()
        Spielen(New SpielFilzlaus3())
    End Sub

    <Fact> Sub SpielGeradeAbwärts()
        Spielen(New SpielGeradeAbwärts())
    End Sub

    <Fact> Sub SpielGeradeAufwärts()
        Spielen(New SpielGeradeAufwärts())
    End Sub

    <Fact> Sub SpielHansel()
        Spielen(New SpielHansel())
    End Sub

    <Fact> Sub SpielHausnummern2()
        Spielen(New SpielHausnummern2())
    End Sub

    <Fact> Sub SpielHerz()
        Spielen(New SpielHerz())
    End Sub

    <Fact> Sub SpielHoch()
        Spielen(New SpielHoch())
    End Sub

    <Fact> Sub SpielKillroy()
        ' Die Gegner rechnen nur, solange ein Mensch rechnet: der Mensch legt Würfel + Würfel +
        ' Würfel, durch Klicks auf die Würfel und das Pluszeichen.
        Dim Spiel As New SpielKillroy()
        Dim OnClick = GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Spielen(Spiel, 1, 2, Sub()
                                 For Each Feld In {Spiel.PictureBox10, Spiel.PictureBox4, Spiel.PictureBox11, Spiel.PictureBox4, Spiel.PictureBox9}
                                     If Feld.Enabled Then OnClick.Invoke(Feld, New Object() {EventArgs.Empty})
                                 Next
                             End Sub)
    End Sub

    <Fact> Sub SpielKleeblatt()
        Spielen(New SpielKleeblatt())
        ' Bei vier Spielern gehen je Wurf drei Chips aus dem Vorrat; er muss trotzdem bei einem enden.
        Spielen(New SpielKleeblatt(), 0, 4)
    End Sub

    <Fact> Sub SpielKniffel()
        Spielen(New SpielKniffel())
    End Sub

    <Fact> Sub SpielLasVegas()
        Spielen(New SpielLasVegas())
    End Sub

    <Fact> Sub SpielMäxchen()
        Spielen(New SpielMäxchen())
    End Sub

    <Fact> Sub SpielMarathon()
        Spielen(New SpielMarathon())
    End Sub

    <Fact> Sub SpielMax()
        Spielen(New SpielMax())
    End Sub

    <Fact> Sub SpielMaxMoritz()
        Spielen(New SpielMaxMoritz())
    End Sub

    <Fact> Sub SpielMeier()
        Spielen(New SpielMeier())
    End Sub

    <Fact> Sub SpielPasch1()
        Spielen(New SpielPasch1())
    End Sub

    <Fact> Sub SpielPasch2()
        Spielen(New SpielPasch2())
    End Sub

    <Fact> Sub SpielPeter()
        Spielen(New SpielPeter())
    End Sub

    <Fact> Sub SpielPlusMinus2()
        Spielen(New SpielPlusMinus2())
    End Sub

    <Fact> Sub SpielPunkteLöschen()
        Spielen(New SpielPunkteLöschen())
    End Sub

    <Fact> Sub SpielRambaZamba()
        Spielen(New SpielRambaZamba())
    End Sub

    <Fact> Sub SpielSequenzen()
        Spielen(New SpielSequenzen())
    End Sub

    <Fact> Sub SpielSiamZwillinge()
        Spielen(New SpielSiamZwillinge())
    End Sub

    <Fact> Sub SpielStreichhölzer()
        Spielen(New SpielStreichhölzer())
    End Sub

    <Fact> Sub SpielSultan()
        Spielen(New SpielSultan())
    End Sub

    <Fact> Sub SpielTeilen()
        Spielen(New SpielTeilen())
    End Sub

    <Fact> Sub SpielVaBanque()
        Spielen(New SpielVaBanque())
    End Sub

    <Fact> Sub SpielWürfelpoker()
        ' Wie aus Hauptfenster, wenn Platz 1 nicht unter den besten fünf ist: der Einsatz muss trotzdem kommen.
        Dim Spiel As New SpielWürfelpoker()
        Spiel.Ausgeschieden(1) = True
        Spielen(Spiel, 0, 4)
        ' Zwei Paare zählen nach dem höheren Paar: Mensch 1 mit 6-6-2-2-1 schlägt Mensch 2 mit
        ' 5-5-4-4-1 in jeder Runde.
        Spiel = New SpielWürfelpoker()
        Poker(Spiel, 2, Function(Name) If(Name = "Mensch 1", {6, 6, 2, 2, 1}, {5, 5, 4, 4, 1}))
        Assert.Equal(1, Spiel.Gewinner)
        ' Acht Spieler haben 64 Chips. Mensch 1 wirft stets fünf Sechsen, Mensch 2 nur in der
        ' ersten Runde auch: Mensch 1 hält bald mehr als 60 Chips, während Mensch 2 noch spielt.
        Dim Runde As Integer
        Spiel = New SpielWürfelpoker()
        Poker(Spiel, 8, Function(Name)
                            If Name = "Mensch 1" Then Runde += 1
                            Return If(Name = "Mensch 1" Or Name = "Mensch 2" And Runde = 1, {6, 6, 6, 6, 6}, {1, 2, 3, 4, 6})
                        End Function)
        Assert.Equal(1, Spiel.Gewinner)
    End Sub

    ''' <summary>
    ''' Spielt die Menschen in SpielWürfelpoker: sie werfen einmal, dann liegen die Augen, die Hand
    ''' dem Spieler am Zug gibt, und der Zug endet.
    ''' </summary>
    Sub Poker(Spiel As SpielWürfelpoker, Spieler As Integer, Hand As Func(Of String, Integer()))
        Spielen(Spiel, Spieler, 0, Sub()
                                       If Spiel.Button1.Enabled Then
                                           Dim Augen = Hand(Spiel.Label1.Text)
                                           For w = 1 To 5
                                               GetType(SpielWürfelpoker).GetField("Wurf" & w, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(Spiel, Augen(w - 1))
                                           Next
                                           Spiel.Button1.PerformClick()
                                       Else
                                           Klicken(Spiel, "Würfeln")
                                       End If
                                   End Sub)
    End Sub

    <Fact> Sub SpielZentavesta()
        Spielen(New SpielZentavesta())
    End Sub

    <Fact> Sub SpielZwillinge()
        Spielen(New SpielZwillinge())
    End Sub
End Class
