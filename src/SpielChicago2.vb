''' <summary>
''' Runs a dice game on a form for human and computer players, where each turn throws three dice up
''' to three times; a 1 counts 100, a 6 counts 60, other faces count their pips, and a final 4-5-6
''' scores 301. NächsterSpieler picks the next player still in the game, and Würfeln starts the
''' animated throw on Timer1. Timer1's last tick calls WurfAuswertung, which throws again, waits for
''' a human, or ends the turn and returns to NächsterSpieler. Humans keep dice by clicking them or
''' stop with Button1 (Aufhören), which also caps later players' throws for the round. After the
''' last player, Rundenwertung gives the lowest scorer a chip and removes players who reach
''' MaxChips, repeating rounds until one player is left. All state lives in the form's fields and in
''' 1-based arrays indexed by player number.
''' </summary>
Public Class SpielChicago2
    Public Gewinner As Integer 'Der Gewinner ist erst nach Spielende bekannt
    Public Spieler As Integer ' Anzahl der nicht-virtuellen Spieler
    Public Gegner As Integer 'Anzahl der virtuellen Spieler
    Public SpielerName(15) As String
    ''' <summary>
    ''' Number of the player whose turn it is, 1-based; values above Spieler are virtual players,
    ''' and a value past Spieler + Gegner means the round is over.
    ''' </summary>
    Private Reihe As Integer
    Private xNeigung1 As Integer ' Wert der Flugbahn eines Würfels
    Private xNeigung2 As Integer
    Private xNeigung3 As Integer
    ''' <summary>
    ''' Timer1 tick counter; tick 37 ends the throw.
    ''' </summary>
    Private xSchritt As Integer '26 Schritte
    Private Wurf1 As Integer ' Zahl eines Würfels
    Private Wurf2 As Integer
    Private Wurf3 As Integer
    Public SpielZeit As Integer
    ''' <summary>
    ''' Player number with the highest finished score this round, 0 while no finished turn has
    ''' scored above 0.
    ''' </summary>
    Private BestSpieler As Integer
    Private BestPunkte As Integer
    ''' <summary>
    ''' Running score of each player for the current round, cleared by Rundenwertung.
    ''' </summary>
    Private Punkte(15) As Integer
    ''' <summary>
    ''' Reset to 0 at the end of each turn; Button1 is only enabled for a human once it is above 0.
    ''' </summary>
    Private Versuch As Integer ' aktuelle Wurfnummer 
    ''' <summary>
    ''' Chip pictures 1 to 40 inside GroupBox2; index 0 stays unused, so at most 40 chips can be
    ''' shown.
    ''' </summary>
    Private Chips(40) As PictureBox
    Private SpielerChips(15) As Integer
    Public Ausgeschieden(15) As Boolean
    ''' <summary>
    ''' Throw limit per turn: 3 at the start of each round, lowered to the throw count at which a
    ''' player stops via Aufhören, so later players get no more throws than that.
    ''' </summary>
    Private BestVersuche As Integer
    ''' <summary>
    ''' Indexes 1 to 3 are used; True means the die is thrown again, False means its points are
    ''' already counted.
    ''' </summary>
    Private AktivWürfel(3) As Boolean ' Stehen die Punkte des Würfel immer noch zur Wertung an  
    ''' <summary>
    ''' Chip count that eliminates a player, set once at load from the number of players.
    ''' </summary>
    Private MaxChips As Integer
    ''' <summary>
    ''' Chips still in the common pool, which a loser takes from first.
    ''' </summary>
    Private Vorrat As Integer
    ''' <summary>
    ''' Wird aufgerufen, wenn die Runde abgeschlossen ist, bzw. zur Initiation der Runde
    ''' </summary>
    Public Sub NächsterSpieler()
        ' Würfelanzeige der alten Runde zurücksetzen
        PictureBox1.Visible = False
        PictureBox2.Visible = False
        PictureBox3.Visible = False
        ' Advance to the next player who is still in the game; running past the last player scores
        ' the round instead of starting a turn.
        Do
            Reihe += 1
            If Reihe > Spieler + Gegner Then
                Rundenwertung()
                Exit Sub
            End If
        Loop Until Ausgeschieden(Reihe) = False

        SpielerdatenAnzeigen()
        ' Würfeln
        If Reihe <= Spieler Then
            If Versuch > 0 Then
                Button1.Enabled = True
            Else
                Button1.Enabled = False
            End If
            Button2.Enabled = True ' Knopf zum Würfeln freigeben
            ' Timer2 only counts while dice are rolling, not while a human is deciding.
            Timer2.Enabled = False
        Else
            ' Virtual players throw at once without waiting for input.
            Würfeln()
        End If

    End Sub
    ''' <summary>
    ''' Anzeige der Spielerdaten auf dem Schreibblock
    ''' </summary>
    Public Sub SpielerdatenAnzeigen()
        Label1.Text = SpielerName(Reihe)
        Label5.Text = "Wurf: " & Versuch
        Label7.Text = "Summe: " & Punkte(Reihe)
        Label4.Text = "Ausscheiden bei " & MaxChips & " Chips"
        ' Beste Ergebnisse
        If BestSpieler <> 0 Then
            Label2.Text = "Bestes Ergebnis: " & SpielerName(BestSpieler)
            Label3.Text = "Punkte: " & BestPunkte & "; Würfe: " & BestVersuche
        Else
            Label2.Text = ""
            Label3.Text = ""
        End If
        ' Chips Anzeigen
        For Chip As Integer = 1 To SpielerChips(Reihe)
            Chips(Chip).Visible = True
        Next
        For Chip As Integer = SpielerChips(Reihe) + 1 To 40
            Chips(Chip).Visible = False
        Next
        ' Kept dice are drawn from the dark grey image set, so the player sees which dice are
        ' already counted.
        If AktivWürfel(1) = False Then PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf1 & ".jpg")
        If AktivWürfel(2) = False Then PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf2 & ".jpg")
        If AktivWürfel(3) = False Then PictureBox3.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf3 & ".jpg")
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Würfeln()
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        xSchritt += 1
        Select Case xSchritt
            ' Each active die gets a new face from Zufallszahl(1, 6) on every tick, so the face at
            ' tick 26 is the result. It rises a fixed amount per tick and drifts sideways
            ' linearly: at tick 26 Left equals its start plus its xNeigung, e.g. die 1 with
            ' xNeigung1 = -96 ends at Left 0. Kept dice keep their image and position.
            Case 1 To 26
                If AktivWürfel(1) Then
                    Wurf1 = Zufallszahl(1, 6)
                    ' The previous image is disposed before loading the next one, so the 26 loads
                    ' per die do not pile up bitmaps.
                    If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
                    PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf1 & ".jpg")
                    PictureBox1.Top = PictureBox1.Top - 10
                    PictureBox1.Left = CInt(96 + xNeigung1 / 26 * xSchritt)
                End If
                If AktivWürfel(2) Then
                    Wurf2 = Zufallszahl(1, 6)
                    If PictureBox2.Image IsNot Nothing Then PictureBox2.Image.Dispose()
                    PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf2 & ".jpg")
                    PictureBox2.Top = PictureBox2.Top - 8
                    PictureBox2.Left = CInt(134 + xNeigung2 / 26 * xSchritt)
                End If
                If AktivWürfel(3) Then
                    Wurf3 = Zufallszahl(1, 6)
                    If PictureBox3.Image IsNot Nothing Then PictureBox3.Image.Dispose()
                    PictureBox3.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf3 & ".jpg")
                    PictureBox3.Top = PictureBox3.Top - 6
                    PictureBox3.Left = CInt(172 + xNeigung3 / 26 * xSchritt)
                End If
            ' Ticks 27 to 36 do nothing, which leaves the dice at rest for a pause; Timer1 is
            ' stopped before WurfAuswertung, so no further tick can start a second evaluation.
            Case 37
                Timer1.Enabled = False
                WurfAuswertung()
        End Select
    End Sub
    Public Sub WurfAuswertung()
        ' Virtual players and any last allowed throw are scored here; a human's intermediate throw
        ' only re-enables the buttons, and they keep dice by clicking them.
        If Reihe > Spieler Or Versuch = BestVersuche Then 'Virtuelle Spieler oder letzter Wurf
            ' A 1 or 6 is kept at once; other faces stay in play and are counted at face value
            ' only on the last allowed throw.
            If AktivWürfel(1) Then
                Select Case Wurf1
                    Case 1
                        AktivWürfel(1) = False ' Der Würfel ist beendet
                        Punkte(Reihe) += 100
                    Case 6
                        AktivWürfel(1) = False ' Der Würfel ist beendet
                        Punkte(Reihe) += 60
                    Case Else
                        If Versuch = BestVersuche Then
                            AktivWürfel(1) = False ' Der Würfel ist beendet
                            Punkte(Reihe) += Wurf1
                        End If
                End Select
            End If
            If AktivWürfel(2) Then
                Select Case Wurf2
                    Case 1
                        AktivWürfel(2) = False ' Der Würfel ist beendet
                        Punkte(Reihe) += 100
                    Case 6
                        AktivWürfel(2) = False ' Der Würfel ist beendet
                        Punkte(Reihe) += 60
                    Case Else
                        If Versuch = BestVersuche Then
                            AktivWürfel(2) = False ' Der Würfel ist beendet
                            Punkte(Reihe) += Wurf2
                        End If
                End Select
            End If
            If AktivWürfel(3) Then
                Select Case Wurf3
                    Case 1
                        AktivWürfel(3) = False ' Der Würfel ist beendet
                        Punkte(Reihe) += 100
                    Case 6
                        AktivWürfel(3) = False ' Der Würfel ist beendet
                        Punkte(Reihe) += 60
                    Case Else
                        If Versuch = BestVersuche Then
                            AktivWürfel(3) = False ' Der Würfel ist beendet
                            Punkte(Reihe) += Wurf3
                        End If
                End Select
            End If
            ' Frage: Ist der Spielzug bisher beendet
            Dim Summe As Integer = 0
            ' Summe counts dice still in play; 0 means all three are kept.
            For Würfelnummer As Integer = 1 To 3
                If AktivWürfel(Würfelnummer) Then Summe += 1
            Next Würfelnummer
            ' The turn ends on the last allowed throw, or when no die is still active
            ' after this throw. Otherwise the remaining dice are thrown again.
            If Versuch = BestVersuche Or Summe = 0 Then
                ' A 4, 5 and 6 in any order replaces the whole turn score with 301; e.g. a final
                ' 6-4-5 first adds 60 + 4 + 5 = 69 above and is then set to 301.
                If Wurf1 = 4 And Wurf2 = 5 And Wurf3 = 6 Then Punkte(Reihe) = 301
                If Wurf1 = 4 And Wurf2 = 6 And Wurf3 = 5 Then Punkte(Reihe) = 301
                If Wurf1 = 5 And Wurf2 = 4 And Wurf3 = 6 Then Punkte(Reihe) = 301
                If Wurf1 = 5 And Wurf2 = 6 And Wurf3 = 4 Then Punkte(Reihe) = 301
                If Wurf1 = 6 And Wurf2 = 4 And Wurf3 = 5 Then Punkte(Reihe) = 301
                If Wurf1 = 6 And Wurf2 = 5 And Wurf3 = 4 Then Punkte(Reihe) = 301
                ' Only a strictly higher score takes the lead, so a tie keeps the earlier player.
                If Punkte(Reihe) > BestPunkte Then
                    BestSpieler = Reihe
                    BestPunkte = Punkte(Reihe)
                End If
                ' Dice and throw count are reset before handing over, so the next player starts
                ' with three free dice.
                For Würfelnummer As Integer = 1 To 3
                    AktivWürfel(Würfelnummer) = True
                Next Würfelnummer
                Versuch = 0
                NächsterSpieler()
            Else
                ' Turn not finished: refresh the display and throw only the dice still in play.
                SpielerdatenAnzeigen()
                Würfeln()
            End If

        Else ' Aktion eines menschlichen Spielers
            ' If Versuch has reached BestVersuche, the next evaluation takes the scoring branch
            ' and ends the turn.
            If Versuch < 3 Then Button2.Enabled = True 'kein letzter Versuch
            Button1.Enabled = True ' Man kann auch aufhören
        End If
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        SpielZeit += 1
    End Sub
    ''' <summary>
    ''' Durchführung des Wurfes
    ''' </summary>
    Public Sub Würfeln()
        ' Both buttons stay disabled while the dice are in the air; WurfAuswertung re-enables them
        ' for humans.
        Button1.Enabled = False
        Button2.Enabled = False
        Timer2.Enabled = True
        PictureBox1.Visible = True
        PictureBox2.Visible = True
        PictureBox3.Visible = True
        ' Counted before the display update, so the label shows the throw now in progress.
        Versuch += 1

        SpielerdatenAnzeigen()
        ' Only dice still in play go back to the start row; kept dice stay where they landed.
        If AktivWürfel(1) Then
            PictureBox1.Left = 96
            PictureBox1.Top = 262
        End If
        If AktivWürfel(2) Then
            PictureBox2.Left = 134
            PictureBox2.Top = 262
        End If
        If AktivWürfel(3) Then
            PictureBox3.Left = 172
            PictureBox3.Top = 262
        End If
        ' Each range is offset by the die's start Left: die 1 at 96 with -96 to 172, die 2 at 134
        ' with -134 to 134, die 3 at 172 with -172 to 96, so the bounds give end positions from 0
        ' to 268 for all three.
        xNeigung1 = Zufallszahl(-96, 172) ' Negativ = Flug nach links 
        xNeigung2 = Zufallszahl(-134, 134) ' Negativ = Flug nach links 
        xNeigung3 = Zufallszahl(-172, 96) ' Negativ = Flug nach links 
        xSchritt = 0


        Timer1.Enabled = True ' Wurf
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Aufhören()
    End Sub

    Public Sub Rundenwertung()
        ' BestWert starts at Int32.MaxValue, so the first active player becomes the provisional
        ' loser; ties go to the lower player number because only a strictly smaller score replaces
        ' it.
        Dim BestWert As Integer = Int32.MaxValue
        Dim Verlierer, SpielerNr, Gewinnerwert, Wert, Letzter As Integer
        Wert = 0
        ' Reihe is Spieler + Gegner + 1 here, and the check keeps it within SpielerName before the
        ' last data are shown.
        If Reihe <= UBound(SpielerName) Then SpielerdatenAnzeigen()
        Button1.Enabled = False
        Button2.Enabled = False
        Timer2.Enabled = False
        For SpielerNr = 1 To Spieler + Gegner
            If Ausgeschieden(SpielerNr) = False Then
                If Punkte(SpielerNr) < BestWert Then
                    BestWert = Punkte(SpielerNr)
                    Verlierer = SpielerNr
                End If
            End If
        Next
        ' The top scorer search starts at 0, so if no active player has more than 0 points,
        ' Gewinnerwert stays 0.
        For SpielerNr = 1 To Spieler + Gegner
            If Ausgeschieden(SpielerNr) = False Then
                If Punkte(SpielerNr) > Wert Then
                    Wert = Punkte(SpielerNr)
                    Gewinnerwert = SpielerNr
                End If
            End If
        Next
        MsgBox(SpielerName(Verlierer) & " muss einen Chip nehmen.")
        SpielerChips(Verlierer) += 1 ' Chip nehmen
        ' Example with 4 players: MaxChips and Vorrat are 6, so the first six losers take chips
        ' from the pool; after that each chip passes from the round's top scorer, if they hold
        ' one, to the loser.
        If Vorrat > 0 Then 'der Chip kommt aus dem Vorrat
            Vorrat -= 1
        Else 'Der Vorrat ist leer, der Chip kommt von einem Spieler der mehr als 0 Chips hat
            If SpielerChips(Gewinnerwert) > 0 Then SpielerChips(Gewinnerwert) -= 1
        End If
        ' Only exactly reaching MaxChips eliminates; the player's chips are added back to the
        ' pool.
        If SpielerChips(Verlierer) = MaxChips Then
            MsgBox(SpielerName(Verlierer) & " muss ausscheiden.")
            Ausgeschieden(Verlierer) = True
            Vorrat += SpielerChips(Verlierer)
            'Siegerermittlung
            Dim Zähler As Integer = 0
            For SpielerNr = 1 To Spieler + Gegner
                If Ausgeschieden(SpielerNr) = False Then
                    Zähler += 1
                    Letzter = SpielerNr
                End If
            Next
            ' A single remaining player wins, and setting Gewinner before Close lets the Closing
            ' handler allow the form to close.
            If Zähler = 1 Then
                Gewinner = Letzter
                MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
                Close()
                Exit Sub
            End If
        End If
        ' Round reset: turn order restarts, the throw limit goes back to 3 and scores are cleared
        ' for all 15 slots.
        Reihe = 0
        BestPunkte = 0
        BestSpieler = 0
        Versuch = 0
        BestVersuche = 3
        For SpielerNr = 1 To 15
            Punkte(SpielerNr) = 0
        Next
        For Würfelnummer As Integer = 1 To 3
            AktivWürfel(Würfelnummer) = True
        Next Würfelnummer
        NächsterSpieler()
    End Sub
    Public Sub Aufhören()
        ' With Versuch now equal to BestVersuche, the Case Else branches below count every die
        ' still in play at face value, and later players this round may throw at most this many
        ' times.
        BestVersuche = Versuch
        If AktivWürfel(1) Then
            Select Case Wurf1
                Case 1
                    AktivWürfel(1) = False ' Der Würfel ist beendet
                    Punkte(Reihe) += 100
                Case 6
                    AktivWürfel(1) = False ' Der Würfel ist beendet
                    Punkte(Reihe) += 60
                Case Else
                    If Versuch = BestVersuche Then
                        AktivWürfel(1) = False ' Der Würfel ist beendet
                        Punkte(Reihe) += Wurf1
                    End If
            End Select
        End If
        If AktivWürfel(2) Then
            Select Case Wurf2
                Case 1
                    AktivWürfel(2) = False ' Der Würfel ist beendet
                    Punkte(Reihe) += 100
                Case 6
                    AktivWürfel(2) = False ' Der Würfel ist beendet
                    Punkte(Reihe) += 60
                Case Else
                    If Versuch = BestVersuche Then
                        AktivWürfel(2) = False ' Der Würfel ist beendet
                        Punkte(Reihe) += Wurf2
                    End If
            End Select
        End If
        If AktivWürfel(3) Then
            Select Case Wurf3
                Case 1
                    AktivWürfel(3) = False ' Der Würfel ist beendet
                    Punkte(Reihe) += 100
                Case 6
                    AktivWürfel(3) = False ' Der Würfel ist beendet
                    Punkte(Reihe) += 60
                Case Else
                    If Versuch = BestVersuche Then
                        AktivWürfel(3) = False ' Der Würfel ist beendet
                        Punkte(Reihe) += Wurf3
                    End If
            End Select
        End If

        ' The 301 check uses the faces of all three dice, including those kept in earlier throws.
        If Wurf1 = 4 And Wurf2 = 5 And Wurf3 = 6 Then Punkte(Reihe) = 301
        If Wurf1 = 4 And Wurf2 = 6 And Wurf3 = 5 Then Punkte(Reihe) = 301
        If Wurf1 = 5 And Wurf2 = 4 And Wurf3 = 6 Then Punkte(Reihe) = 301
        If Wurf1 = 5 And Wurf2 = 6 And Wurf3 = 4 Then Punkte(Reihe) = 301
        If Wurf1 = 6 And Wurf2 = 4 And Wurf3 = 5 Then Punkte(Reihe) = 301
        If Wurf1 = 6 And Wurf2 = 5 And Wurf3 = 4 Then Punkte(Reihe) = 301
        If Punkte(Reihe) > BestPunkte Then
            BestSpieler = Reihe
            BestPunkte = Punkte(Reihe)
        End If
        ' The turn ends the same way as in WurfAuswertung: dice freed, throw count reset, next
        ' player.
        For Würfelnummer As Integer = 1 To 3
            AktivWürfel(Würfelnummer) = True
        Next Würfelnummer

        Versuch = 0
        NächsterSpieler()
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        ' Keeping a die is refused while dice are rolling, during a virtual player's turn, or for
        ' a die already kept.
        If Timer1.Enabled Or Reihe > Spieler Or AktivWürfel(1) = False Then Exit Sub
        ' A kept die is scored at once; unlike automatic scoring, a 2 to 5 is counted here at face
        ' value even before the last throw.
        AktivWürfel(1) = False
        Select Case Wurf1
            Case 1
                Punkte(Reihe) += 100
            Case 6
                Punkte(Reihe) += 60
            Case Else
                Punkte(Reihe) += Wurf1
        End Select
        ' Redraw, so the die switches to the dark grey image.
        SpielerdatenAnzeigen()
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        ' Same rules as PictureBox1_Click, for die 2.
        If Timer1.Enabled Or Reihe > Spieler Or AktivWürfel(2) = False Then Exit Sub
        AktivWürfel(2) = False
        Select Case Wurf2
            Case 1
                Punkte(Reihe) += 100
            Case 6
                Punkte(Reihe) += 60
            Case Else
                Punkte(Reihe) += Wurf2
        End Select
        SpielerdatenAnzeigen()
    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        ' Same rules as PictureBox1_Click, for die 3.
        If Timer1.Enabled Or Reihe > Spieler Or AktivWürfel(3) = False Then Exit Sub
        AktivWürfel(3) = False
        Select Case Wurf3
            Case 1
                Punkte(Reihe) += 100
            Case 6
                Punkte(Reihe) += 60
            Case Else
                Punkte(Reihe) += Wurf3
        End Select
        SpielerdatenAnzeigen()
    End Sub

    Private Sub SpielChicago2_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Gewinner stays 0 until Rundenwertung finds the last player, so any earlier attempt to
        ' close the form is cancelled.
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub

    Private Sub SpielChicago2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Spieler, Gegner and SpielerName are read here, so they must be set before the form
        ' loads.
        Reihe = 0
        SpielZeit = 0
        Gewinner = 0
        BestPunkte = 0
        BestSpieler = 0
        Versuch = 0
        BestVersuche = 3
        ' The player count times √2, rounded by CInt; e.g. 4 players give 5.66, so 6 chips, and 3
        ' players give 4.24, so 4.
        MaxChips = CInt((Spieler + Gegner) * Math.Sqrt(2))
        Vorrat = MaxChips
        For SpielerNr As Integer = 1 To 15
            SpielerChips(SpielerNr) = 0
            Punkte(SpielerNr) = 0
        Next
        ' Chips are laid out in rows of ten 26-pixel squares starting at Top 205; e.g. chip 11
        ' lands in row Int(10 / 10) = 1, so at Top 231 and Left 5.
        For Chip As Integer = 1 To 40
            Chips(Chip) = New PictureBox
            Chips(Chip).SizeMode = PictureBoxSizeMode.StretchImage
            Chips(Chip).Width = 26
            Chips(Chip).Height = 26
            Chips(Chip).BackColor = Color.White
            Chips(Chip).Image = Image.FromFile(My.Application.Info.DirectoryPath & "\material\chip.ico")
            Chips(Chip).Top = CInt(205 + Int((Chip - 1) / 10) * 26)
            Chips(Chip).Left = 5 + ((Chip - 1) Mod 10) * 26
            GroupBox2.Controls.Add(Chips(Chip))
        Next
        For Würfelnummer As Integer = 1 To 3
            AktivWürfel(Würfelnummer) = True
        Next Würfelnummer
        ' All dice start in play, and with Reihe at 0 this call begins the first turn with player
        ' 1.
        NächsterSpieler()
    End Sub
End Class
