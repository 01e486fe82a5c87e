''' <summary>
''' Runs a round-based dice game on a form, where human players (numbers 1 to Spieler) and computer
''' players (the next Gegner numbers) take turns throwing three dice. Würfeln starts a throw and
''' Timer1 animates it, then WurfAuswertung scores it and either hands control back to a human,
''' throws again for the computer, or passes on through NächsterSpieler. A held die counts 100 for a
''' 1, 60 for a 6 and its face value otherwise, and it is not rethrown. Rundenwertung closes each
''' round, and the shared fields Reihe, Versuch, BestVersuche and AktivWürfel carry turn state
''' between these event-driven calls.
''' </summary>
Public Class SpielChicago
    ''' <summary>
    ''' Index of the winning player; 0 means the game is still running, which makes the Closing
    ''' handler refuse to close the form.
    ''' </summary>
    Public Gewinner As Integer
    'Spieler enthält die Anzahl der menschlichen Spieler
    Public Spieler As Integer
    'Gegner enthält die Anzahl der künstlichen Spieler
    Public Gegner As Integer
    'Hier werden die Namen der Spieler gespeichert
    Public SpielerName(15) As String
    ''' <summary>
    ''' Index of the player whose turn it is, counting from 1; values above Spieler mean a computer
    ''' player, and values above Spieler + Gegner end the round.
    ''' </summary>
    Private Reihe As Integer
    ''' <summary>
    ''' Random sideways drift of each die and the animation step counter, both set by Würfeln and
    ''' read by Timer1_Tick.
    ''' </summary>
    Private xNeigung1 As Integer, xNeigung2 As Integer, xNeigung3 As Integer, xSchritt As Integer
    ''' <summary>
    ''' Current face of each die; only active dice get a new value during the animation.
    ''' </summary>
    Private Wurf1 As Integer, Wurf2 As Integer, Wurf3 As Integer
    ''' <summary>
    ''' Counts Timer2 ticks; the timer runs from a throw until the next human turn begins or the
    ''' round is scored.
    ''' </summary>
    Public SpielZeit As Integer
    ''' <summary>
    ''' Highest score recorded this round and who reached it; BestSpieler 0 means nobody has been
    ''' recorded yet, so no best result is shown.
    ''' </summary>
    Private BestSpieler As Integer, BestPunkte As Integer
    'Punkte enthält die im derzeitigen Wurf erreichten Punkte
    Private Punkte(15) As Integer
    ''' <summary>
    ''' Number of throws taken in the current turn; it is reset to 0 whenever a turn ends.
    ''' </summary>
    Private Versuch As Integer
    ''' <summary>
    ''' Chip images created in SpielChicago_Load, used from index 1 to 40.
    ''' </summary>
    Private Chips(40) As PictureBox
    ''' <summary>
    ''' Chips each player has collected; reaching 3 removes the player in Rundenwertung.
    ''' </summary>
    Private SpielerChips(15) As Integer
    Public Ausgeschieden(15) As Boolean
    ''' <summary>
    ''' Maximum throws allowed per turn this round: 3 at the start of each round, lowered to the
    ''' throw count of any human who stops early with Aufhören.
    ''' </summary>
    Private BestVersuche As Integer
    'True, wenn der Spieler auf diesen Würfel klicken kann, False sonst
    Private AktivWürfel(3) As Boolean


    ''' <summary>
    ''' Moves Reihe to the next player not yet removed, hiding the dice first; running past the last
    ''' player hands over to Rundenwertung instead. A human gets the throw button and, only after at
    ''' least one throw, the stop button, while a computer player throws at once.
    ''' </summary>
    Public Sub NächsterSpieler()
        PictureBox1.Visible = False
        PictureBox2.Visible = False
        PictureBox3.Visible = False
        'Als nächstes wird versucht, herauszufinden, wer dran ist. 
        'Um zu überprüfen, was bereits ausgeschiedene Spieler sind, werden wir eine Schleife verwenden.
        Do
            Reihe = Reihe + 1
            ' The exit test comes before Ausgeschieden(Reihe) is read, so the loop never reads
            ' past the last player.
            If Reihe > (Spieler + Gegner) Then
                Rundenwertung()
                Exit Sub
            End If
        Loop While Ausgeschieden(Reihe)
        SpielerdatenAnzeigen()

        If Reihe <= Spieler Then 'Also ist nun ein Mensch dran
            If Versuch = 0 Then
                Button1.Enabled = False
            Else
                Button1.Enabled = True
            End If
            Button2.Enabled = True
            ' Play time is paused while a human has not yet thrown; Würfeln starts Timer2 again.
            Timer2.Enabled = False
        Else
            Würfeln()
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the score pad for player Reihe and marks held dice with the dark grey image,
    ''' loading the images from the program folder each time it runs.
    ''' </summary>
    Public Sub SpielerdatenAnzeigen()
        'Sämtliche auf dem SchreibBlock angezeigten Daten werden hier angezeigt
        Label1.Text = SpielerName(Reihe)
        Label5.Text = "Wurf: " & Versuch
        Label7.Text = "Summe: " & Punkte(Reihe)
        If BestSpieler <> 0 Then
            Label2.Text = "Bestes Ergebnis: " & SpielerName(BestSpieler)
            Label3.Text = "Punkte: " & BestPunkte & "; Würfe: " & BestVersuche
        Else
            Label2.Text = ""
            Label3.Text = ""
        End If

        ' With SpielerChips 2, chips 1 and 2 are shown and chips 3 to 40 hidden.
        For i = 1 To SpielerChips(Reihe) 'Sichtbarmachen der nötigen Anzahl an Chips
            Chips(i).Visible = True
        Next i
        For i = (SpielerChips(Reihe) + 1) To 40 'Unsichtbarmachen der überflüssigen Chips
            Chips(i).Visible = False
        Next i

        'Hier werden die bereits gewerteten Ziffern markiert
        If AktivWürfel(1) = False Then
            PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf1 & ".jpg")
        End If
        If AktivWürfel(2) = False Then
            PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf2 & ".jpg")
        End If
        If AktivWürfel(3) = False Then
            PictureBox3.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf3 & ".jpg")
        End If
    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Würfeln()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        'Hier wird die eigentliche Würfelanimation ausgewertet.
        xSchritt = xSchritt + 1
        ' Steps 1 to 26 move the active dice, steps 27 to 36 leave them resting, and step 37 stops
        ' the animation and scores the throw.
        Select Case xSchritt
            Case 1 To 26
                If AktivWürfel(1) = True Then
                    Wurf1 = Zufallszahl(1, 6)
                    BildSetzen(PictureBox1, My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf1 & ".jpg")
                    ' Over 26 steps die 1 rises 260 pixels from Top 262, die 2 rises 208 and die 3
                    ' rises 156.
                    PictureBox1.Top = PictureBox1.Top - 10
                    ' At step 26 the die has drifted the full xNeigung1; with each drift inside
                    ' the bounds passed in Würfeln, every die's final Left lies between 0 and 268.
                    PictureBox1.Left = 96 + (xNeigung1 / 26) * xSchritt
                End If
                If AktivWürfel(2) = True Then
                    Wurf2 = Zufallszahl(1, 6)
                    BildSetzen(PictureBox2, My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf2 & ".jpg")
                    PictureBox2.Top = PictureBox2.Top - 8
                    PictureBox2.Left = 134 + (xNeigung2 / 26) * xSchritt
                End If
                If AktivWürfel(3) = True Then
                    Wurf3 = Zufallszahl(1, 6)
                    BildSetzen(PictureBox3, My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf3 & ".jpg")
                    PictureBox3.Top = PictureBox3.Top - 6
                    PictureBox3.Left = 172 + (xNeigung3 / 26) * xSchritt
                End If
            Case 37
                Timer1.Enabled = False
                WurfAuswertung()
        End Select
    End Sub



    ''' <summary>
    ''' Scores a finished throw. A computer player, or a human on the last allowed throw, has dice
    ''' scored automatically; otherwise a human only gets the buttons back to hold dice by clicking,
    ''' throw again or stop.
    ''' </summary>
    Public Sub WurfAuswertung()
        If Reihe > Spieler Or Versuch = BestVersuche Then
            'Wenn keine Menschen dran sind, kann man einfach weitermachen.
            If AktivWürfel(1) = True Then
                ' Every 1 and 6 is held; other faces are only taken on the last allowed throw,
                ' when all remaining dice must count. Example: 1, 4, 6 on throw 1 of 3 adds 160
                ' and leaves the 4 active.
                Select Case Wurf1
                    Case 1
                        AktivWürfel(1) = False
                        Punkte(Reihe) = Punkte(Reihe) + 100
                    Case 6
                        AktivWürfel(1) = False
                        Punkte(Reihe) = Punkte(Reihe) + 60
                    Case Else
                        If Versuch = BestVersuche Then
                            AktivWürfel(1) = False
                            Punkte(Reihe) = Punkte(Reihe) + Wurf1
                        End If
                End Select
            End If
            If AktivWürfel(2) = True Then
                Select Case Wurf2
                    Case 1
                        AktivWürfel(2) = False
                        Punkte(Reihe) = Punkte(Reihe) + 100
                    Case 6
                        AktivWürfel(2) = False
                        Punkte(Reihe) = Punkte(Reihe) + 60
                    Case Else
                        If Versuch = BestVersuche Then
                            AktivWürfel(2) = False
                            Punkte(Reihe) = Punkte(Reihe) + Wurf2
                        End If
                End Select
            End If
            If AktivWürfel(3) = True Then
                Select Case Wurf3
                    Case 1
                        AktivWürfel(3) = False
                        Punkte(Reihe) = Punkte(Reihe) + 100
                    Case 6
                        AktivWürfel(3) = False
                        Punkte(Reihe) = Punkte(Reihe) + 60
                    Case Else
                        If Versuch = BestVersuche Then
                            AktivWürfel(3) = False
                            Punkte(Reihe) = Punkte(Reihe) + Wurf3
                        End If
                End Select
            End If


            'Überprüfen, ob man nochmal würfeln soll, wieder mit einer Schleife
            Dim Aktiv As Integer = 0
            For i = 1 To 3
                If AktivWürfel(i) = True Then
                    Aktiv = Aktiv + 1
                End If
            Next i

            ' The turn ends on the last allowed throw, or when no die is still active.
            If Versuch = BestVersuche Or Aktiv = 0 Then
                ' The strict comparison keeps the earlier player as best when scores tie.
                If Punkte(Reihe) > BestPunkte Then
                    BestSpieler = Reihe
                    BestPunkte = Punkte(Reihe)
                End If
                ' Resetting the dice and Versuch before NächsterSpieler lets the next player start
                ' with three fresh dice.
                For n = 1 To 3 : AktivWürfel(n) = True : Next n
                Versuch = 0
                NächsterSpieler()
            Else
                ' Only reached by a computer player with dice left and throws remaining, since a
                ' last throw scores every die and leaves none active.
                SpielerdatenAnzeigen()
                Würfeln()
            End If
        Else
            ' Throwing again is offered only below three throws; a lower limit set by Aufhören is
            ' enforced by the branch above.
            If Versuch < 3 Then Button2.Enabled = True
            Button1.Enabled = True
        End If
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        SpielZeit = SpielZeit + 1
    End Sub

    ''' <summary>
    ''' Starts one throw for player Reihe: counts it in Versuch, puts active dice back at the start
    ''' row while held dice stay where they landed, picks a random drift per die and starts Timer1,
    ''' which ends in WurfAuswertung. Both buttons stay disabled until then.
    ''' </summary>
    Public Sub Würfeln()
        Button1.Enabled = False
        Button2.Enabled = False
        Timer2.Enabled = True
        PictureBox1.Visible = True
        PictureBox2.Visible = True
        PictureBox3.Visible = True
        Versuch = Versuch + 1
        SpielerdatenAnzeigen()
        If AktivWürfel(1) = True Then
            PictureBox1.Left = 96
            PictureBox1.Top = 262
        End If
        If AktivWürfel(2) = True Then
            PictureBox2.Left = 134
            PictureBox2.Top = 262
        End If
        If AktivWürfel(3) = True Then
            PictureBox3.Left = 172
            PictureBox3.Top = 262
        End If
        'Der Zufall entscheidet, wieweit die Ziffern zur Seite fliegen:
        xNeigung1 = Zufallszahl(-96, 172)
        xNeigung2 = Zufallszahl(-134, 134)
        xNeigung3 = Zufallszahl(-172, 96)
        xSchritt = 0
        Timer1.Enabled = True
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Aufhören()
    End Sub

    ''' <summary>
    ''' Closes a round once every remaining player has thrown: the lowest score takes a chip, three
    ''' chips remove the player, and a single remaining player ends the game. Otherwise the round
    ''' state is reset and the first player starts again.
    ''' </summary>
    Public Sub Rundenwertung()
        'Zunächst werden die letzten Änderungen eingetragen.
        Dim MaxWert As Integer = Integer.MaxValue
        ' Setting Reihe to the last player shows that player's final data before the chip is
        ' handed out.
        Reihe = Spieler + Gegner : SpielerdatenAnzeigen()
        Button1.Enabled = False : Button2.Enabled = False
        Timer2.Enabled = False

        'Als erstes wird der Spieler, dessen Punktzahl am niedrigsten ist, herausgefischt
        Dim MinIndex, Wertung, WertungSpieler As Integer
        For i = 1 To Spieler + Gegner
            If Ausgeschieden(i) = False Then
                ' Starting from Integer.MaxValue, the first remaining player always sets a value;
                ' with the strict comparison the lowest-numbered of tied players takes the chip,
                ' e.g. scores 160, 12, 12 give it to player 2.
                If Punkte(i) < MaxWert Then
                    MaxWert = Punkte(i)
                    MinIndex = i
                End If
            End If
        Next i
        MsgBox(SpielerName(MinIndex) & " muss einen Chip nehmen.")
        SpielerChips(MinIndex) = SpielerChips(MinIndex) + 1
        'Nun wird geprüft, ob der Spieler, der gerade einen Chip bekommen hat, ausscheiden muss:
        If SpielerChips(MinIndex) = 3 Then
            MsgBox(SpielerName(MinIndex) & " muss ausscheiden.")
            Ausgeschieden(MinIndex) = True
            Wertung = 0 'Wertung enthält die verbliebene Anzahl von Spielern
            For i = 1 To Spieler + Gegner
                If Ausgeschieden(i) = False Then
                    Wertung = Wertung + 1
                    WertungSpieler = i
                End If
            Next i
            'Wertungsspieler enthält letztlich den Gewinner
            If Wertung = 1 Then
                Gewinner = WertungSpieler
                MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
                ' Gewinner is set before Close, so SpielChicago_Closing lets the form close.
                Close()
                Exit Sub
            End If
        End If
        'Zum Abschluss wird noch der SchreibBlock aufgefrischt.
        Reihe = 0 : BestPunkte = 0 : BestSpieler = 0
        ' BestVersuche returns to 3, so a new round again allows three throws per turn.
        Versuch = 0 : BestVersuche = 3
        For i = 1 To 15 : Punkte(i) = 0 : Next i
        For n = 1 To 3 : AktivWürfel(n) = True : Next n
        NächsterSpieler()
    End Sub

    ''' <summary>
    ''' Refuses to close the form while Gewinner is 0, so the game can only end through
    ''' Rundenwertung.
    ''' </summary>
    Private Sub SpielChicago_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub


    ''' <summary>
    ''' Resets all game state, builds the 40 chip images and starts the first turn, so Spieler,
    ''' Gegner and SpielerName need their values before the form loads.
    ''' </summary>
    Private Sub SpielChicago_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Reihe = 0 : SpielZeit = 0 : Gewinner = 0
        BestPunkte = 0 : BestSpieler = 0
        Versuch = 0 : BestVersuche = 3
        For i = 1 To 15 : SpielerChips(i) = 0 : Punkte(i) = 0 : Next i
        'Jetzt werden die Chips angelegt:
        For i = 1 To 40
            Chips(i) = New PictureBox
            Chips(i).SizeMode = PictureBoxSizeMode.StretchImage
            Chips(i).Width = 26 : Chips(i).Height = 26
            Chips(i).BackColor = Color.White
            Chips(i).Image = Image.FromFile(My.Application.Info.DirectoryPath & "\material\chip.ico")
            ' Chips form rows of 10 at 26 pixels each; chip 23 lands in row Int(22 / 10) = 2 and
            ' column 22 Mod 10 = 2, giving Top 283 and Left 57.
            Chips(i).Top = 231 + Int((i - 1) / 10) * 26
            Chips(i).Left = 5 + ((i - 1) Mod 10) * 26
            GroupBox2.Controls.Add(Chips(i))
        Next i

        For n = 1 To 3 : AktivWürfel(n) = True : Next n
        NächsterSpieler()
    End Sub

    ''' <summary>
    ''' Ends a human's turn early through the stop button. Setting BestVersuche to Versuch can only
    ''' keep or lower the limit, since a turn ends once Versuch reaches BestVersuche. Because the
    ''' two are now equal, every still-active die is scored, then the best result is updated and the
    ''' next player takes over.
    ''' </summary>
    Public Sub Aufhören()
        BestVersuche = Versuch
        If AktivWürfel(1) = True Then
            Select Case Wurf1
                Case 1
                    AktivWürfel(1) = False
                    Punkte(Reihe) = Punkte(Reihe) + 100
                Case 6
                    AktivWürfel(1) = False
                    Punkte(Reihe) = Punkte(Reihe) + 60
                Case Else
                    If Versuch = BestVersuche Then
                        AktivWürfel(1) = False
                        Punkte(Reihe) = Punkte(Reihe) + Wurf1
                    End If
            End Select
        End If
        If AktivWürfel(2) = True Then
            Select Case Wurf2
                Case 1
                    AktivWürfel(2) = False
                    Punkte(Reihe) = Punkte(Reihe) + 100
                Case 6
                    AktivWürfel(2) = False
                    Punkte(Reihe) = Punkte(Reihe) + 60
                Case Else
                    If Versuch = BestVersuche Then
                        AktivWürfel(2) = False
                        Punkte(Reihe) = Punkte(Reihe) + Wurf2
                    End If
            End Select
        End If
        If AktivWürfel(3) = True Then
            Select Case Wurf3
                Case 1
                    AktivWürfel(3) = False
                    Punkte(Reihe) = Punkte(Reihe) + 100
                Case 6
                    AktivWürfel(3) = False
                    Punkte(Reihe) = Punkte(Reihe) + 60
                Case Else
                    If Versuch = BestVersuche Then
                        AktivWürfel(3) = False
                        Punkte(Reihe) = Punkte(Reihe) + Wurf3
                    End If
            End Select
        End If
        If Punkte(Reihe) > BestPunkte Then
            BestSpieler = Reihe
            BestPunkte = Punkte(Reihe)
        End If
        For n = 1 To 3 : AktivWürfel(n) = True : Next n
        Versuch = 0
        NächsterSpieler()
    End Sub

    ''' <summary>
    ''' Holds die 1 for a human between throws; the click is ignored while the animation runs,
    ''' during a computer turn or if the die is already held. The die is scored at once and is not
    ''' rethrown.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        If Timer1.Enabled = True Or Reihe > Spieler Or AktivWürfel(1) = False Then Exit Sub
        AktivWürfel(1) = False
        Select Case Wurf1
            Case 1 : Punkte(Reihe) = Punkte(Reihe) + 100
            Case 6 : Punkte(Reihe) = Punkte(Reihe) + 60
            Case Else : Punkte(Reihe) = Punkte(Reihe) + Wurf1
        End Select
        SpielerdatenAnzeigen()
    End Sub

    ''' <summary>
    ''' Same handling as PictureBox1_Click, for die 2.
    ''' </summary>
    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        If Timer1.Enabled = True Or Reihe > Spieler Or AktivWürfel(2) = False Then Exit Sub
        AktivWürfel(2) = False
        Select Case Wurf2
            Case 1 : Punkte(Reihe) = Punkte(Reihe) + 100
            Case 6 : Punkte(Reihe) = Punkte(Reihe) + 60
            Case Else : Punkte(Reihe) = Punkte(Reihe) + Wurf2
        End Select
        SpielerdatenAnzeigen()
    End Sub

    ''' <summary>
    ''' Same handling as PictureBox1_Click, for die 3.
    ''' </summary>
    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        If Timer1.Enabled = True Or Reihe > Spieler Or AktivWürfel(3) = False Then Exit Sub
        AktivWürfel(3) = False
        Select Case Wurf3
            Case 1 : Punkte(Reihe) = Punkte(Reihe) + 100
            Case 6 : Punkte(Reihe) = Punkte(Reihe) + 60
            Case Else : Punkte(Reihe) = Punkte(Reihe) + Wurf3
        End Select
        SpielerdatenAnzeigen()
    End Sub
End Class
