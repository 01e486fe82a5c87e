''' <summary>
''' Runs a turn-based three-dice game over four variants played in a fixed order, with human players
''' first and automated players after them in the turn order. Load sets the state and calls
''' NächsterSpieler. A human turn enables Button2, and an automated turn starts the throw itself; in
''' both cases Timer1 animates the dice and then calls WurfAuswertung. WurfAuswertung adds the
''' points and calls NächsterSpieler again, which closes the loop. NächsterSpieler also checks at
''' the end of each round whether the current variant is complete. Timer2 only counts play time
''' while a throw is pending or running.
''' </summary>
Public Class SpielFenster
    ''' <summary>
    ''' Stays 0 until a winner's player index (1 or higher) is set, and the Closing handler blocks
    ''' closing while it is 0.
    ''' </summary>
    Public Gewinner As Integer
    ''' <summary>
    ''' Player indices 1 to Spieler are humans, and Spieler+1 to Spieler+Gegner are automated
    ''' players. Together they must fit the 1 to 15 range of SpielerName and Punkte.
    ''' </summary>
    Public Spieler As Integer
    Public Gegner As Integer
    Public SpielerName(15) As String
    ''' <summary>
    ''' Index of the player whose turn it is, starting at 1.
    ''' </summary>
    Dim Reihe As Integer
    ''' <summary>
    ''' Random horizontal drift of each die over a whole throw, and the animation step counter used
    ''' by Timer1.
    ''' </summary>
    Dim xNeigung1, xNeigung2, xNeigung3, xSchritt As Integer
    Dim Wurf1, Wurf2, Wurf3 As Integer
    Public SpielZeit As Integer
    Dim BestSpieler, BestPunkte As Integer
    ''' <summary>
    ''' Running total per player that is never reset between variants, so the targets of 30 and 60
    ''' apply to the total.
    ''' </summary>
    Dim Punkte(15) As Integer
    Dim Versuch, Runde, Variante, MaxPunkte As Integer

    ''' <summary>
    ''' Advances to the next throw, player or round in that order, checks whether the variant is
    ''' complete only when a round wraps, and then prepares the next turn.
    ''' </summary>
    Public Sub NächsterSpieler()
        Dim Wiederholung As Integer
        Select Case Variante
            Case 1 To 3   'Es wird dreimal gewürfelt --> Drei Wiederholungen
                Wiederholung = 3
            Case 4   'Fensterkombination --> Zwei Würfelungen (Wiederholungen)
                Wiederholung = 2
        End Select

        ' Versuch starts at 0 at load, so the first call makes it throw 1 of player 1.
        Versuch += 1   'Zum nächsten Versuch übergehen
        If Versuch > Wiederholung Then   'Versuch "Wiederholung" erreicht --> Nächster Spieler ist an der Reihe
            Reihe += 1   'Nächster Spieler
            Versuch = 1   'Erster Durchgang
            ' Completion checks run only here, after every player has had all throws of the round.
            If Reihe > Spieler + Gegner Then   'Kein Spieler mehr in der Reihe --> Nächste Runde
                Runde += 1
                Reihe = 1   'Vorne anfangen
                Select Case Variante
                    Case 1   'Gefängnisfenster bei 30.
                        For i = 1 To Spieler + Gegner
                            If Punkte(i) >= 30 Then
                                Timer2.Enabled = False
                                SpielerdatenAnzeigen()
                                MsgBox(SpielerName(i) & " hat die »Gefängnisfenster« abgeschlossen." & vbCrLf & "Nächste Variante: »Bauernfenster«" & vbCrLf & "Nächstes Ziel: 60 Punkte")
                                Variante = 2   'Nächste Variante: Bauernfenster
                                Runde = 1   'Variante an Anfang
                            End If
                        Next i
                    Case 2   'Bauernfenster bei 60.
                        For i = 1 To Spieler + Gegner
                            If Punkte(i) >= 60 Then
                                Timer2.Enabled = False
                                SpielerdatenAnzeigen()
                                MsgBox(SpielerName(i) & " hat die »Bauernfenster« abgeschlossen." & vbCrLf & "Nächste Variante: »Kirchenfenster«" & vbCrLf & "Nächstes Ziel: 10 Runden")
                                Variante = 3   'Nächste Variante: Kirchenfenster
                                Runde = 1   'Variante an Anfang
                            End If
                        Next i
                    Case 3   'Kirchenfenster nach zehn Runden
                        If Runde = 11 Then
                            ' The final target is the leader's score plus 30: a leader with 45
                            ' points makes the target 75.
                            MaxPunkte = BestPunkte + 30   'Bestes Ergebnis
                            Timer2.Enabled = False
                            SpielerdatenAnzeigen()
                            MsgBox(SpielerName(BestSpieler) & " hat die »Kirchenfester« abgeschlossen." & vbCrLf & "Nächste Variante: »Fensterkombination«" & vbCrLf & "Nächstes Ziel: " & MaxPunkte & " Punkte")
                            Variante = 4   'Nächste Variante: Fensterkombination
                            Runde = 1   'Variante an Anfang
                        End If
                    Case 4   'Fensterkombination wenn bestes Ergebnis nicht mehr zu übertreffen
                        If BestPunkte >= MaxPunkte Then
                            Timer2.Enabled = False
                            SpielerdatenAnzeigen()
                            ' Gewinner must be set before Close, or the Closing handler would
                            ' cancel the close.
                            Gewinner = BestSpieler   'Zum Gewinner erklären
                            MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(BestSpieler))
                            Close()
                            ' Leaving here keeps the code below from re-enabling the buttons and
                            ' timers of a closed form.
                            Exit Sub
                        End If
                End Select
            End If
        End If
        SpielerdatenAnzeigen()

        If Reihe <= Spieler Then   'Nächster an der Reihe ist ein menschlicher Spieler --> Freigabe der Tasten
            Button2.Enabled = True
            Timer2.Enabled = False
        Else   'Nächster an der Reihe ist ein Automat --> Sperrung der Tasten
            Button2.Enabled = False
            ' Automated turns start the throw themselves, so the play clock runs during them.
            Timer2.Enabled = True

            PictureBox1.Left = 96
            PictureBox1.Top = 262
            PictureBox2.Left = 134
            PictureBox2.Top = 262
            PictureBox3.Left = 172
            PictureBox3.Top = 262

            ' With these bounds the final Left (start plus drift) spans 0 to 268 for every die:
            ' 96−96 to 96+172, 134±134, and 172−172 to 172+96.
            xNeigung1 = Zufallszahl(-96, 172)
            xNeigung2 = Zufallszahl(-134, 134)
            xNeigung3 = Zufallszahl(-172, 96)
            xSchritt = 0
            Timer1.Enabled = True
        End If
    End Sub

    Public Sub SpielerdatenAnzeigen()
        Label1.Text = SpielerName(Reihe)
        Label4.Text = "Runde: " & Runde
        Label5.Text = "Wurf: " & Versuch
        Label7.Text = "Punkte: " & Punkte(Reihe)

        ' For an Integer, Nothing is 0, so the leader labels stay blank until someone has scored.
        If BestSpieler <> Nothing Then
            Label2.Text = "Bestes Ergebnis: " & SpielerName(BestSpieler)
            Label3.Text = "Punkte: " & BestPunkte
        Else
            Label2.Text = ""
            Label3.Text = ""
        End If

        Select Case Variante
            Case 1
                Label6.Text = "Variante: Gefängnisfenster"
            Case 2
                Label6.Text = "Variante: Bauernfenster"
            Case 3
                Label6.Text = "Variante: Kirchenfenster"
            Case 4
                Label6.Text = "Variante: Fensterkombination"
        End Select
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Disabling the button at once stops a second click from starting a second throw during
        ' the animation.
        Button2.Enabled = False
        PictureBox1.Left = 96
        PictureBox1.Top = 262
        PictureBox2.Left = 134
        PictureBox2.Top = 262
        PictureBox3.Left = 172
        PictureBox3.Top = 262

        xNeigung1 = Zufallszahl(-96, 172)
        xNeigung2 = Zufallszahl(-134, 134)
        xNeigung3 = Zufallszahl(-172, 96)

        xSchritt = 0

        Timer1.Enabled = True
        Timer2.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        xSchritt += 1
        Select Case xSchritt
            ' Ticks 1 to 26 show a random face and move each die. Ticks 27 to 36 do nothing and
            ' act as a pause. The values from tick 26 are the ones that count.
            Case 1 To 26
                Wurf1 = Zufallszahl(1, 6)
                ' Disposing the previous image frees it before the next file is loaded, once per
                ' tick for each die.
                If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf1 & ".jpg")
                PictureBox1.Top = PictureBox1.Top - 10
                ' Drift is spread evenly over 26 steps: with xNeigung1 = 52, step 13 gives Left 96
                ' + 2·13 = 122, and step 26 reaches 148.
                PictureBox1.Left = 96 + (xNeigung1 / 26) * xSchritt

                Wurf2 = Zufallszahl(1, 6)
                If PictureBox2.Image IsNot Nothing Then PictureBox2.Image.Dispose()
                PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf2 & ".jpg")
                PictureBox2.Top = PictureBox2.Top - 8
                PictureBox2.Left = 134 + ((xNeigung2 / 26) * xSchritt)

                Wurf3 = Zufallszahl(1, 6)
                If PictureBox3.Image IsNot Nothing Then PictureBox3.Image.Dispose()
                PictureBox3.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf3 & ".jpg")
                PictureBox3.Top = PictureBox3.Top - 6
                PictureBox3.Left = 172 + ((xNeigung3 / 26) * xSchritt)
            Case 37
                Timer1.Enabled = False
                WurfAuswertung()
        End Select
    End Sub

    Public Sub WurfAuswertung()
        Dim Gewürfelt As Integer = 0

        Select Case Variante
            Case 1   'Gefängnisfenster: Zweien zählen
                If Wurf1 = 2 Then Gewürfelt += 1
                If Wurf2 = 2 Then Gewürfelt += 1
                If Wurf3 = 2 Then Gewürfelt += 1
                ' Points are the square of the number of matching dice, so 0, 1, 2 or 3 matches
                ' give 0, 1, 4 or 9.
                Punkte(Reihe) += Gewürfelt ^ 2
            Case 2   'Bauernfenster: Vieren zählen
                If Wurf1 = 4 Then Gewürfelt += 1
                If Wurf2 = 4 Then Gewürfelt += 1
                If Wurf3 = 4 Then Gewürfelt += 1
                Punkte(Reihe) += Gewürfelt ^ 2
            Case 3   'Kirchenfenster: Sechsen zählen
                If Wurf1 = 6 Then Gewürfelt += 1
                If Wurf2 = 6 Then Gewürfelt += 1
                If Wurf3 = 6 Then Gewürfelt += 1
                Punkte(Reihe) += Gewürfelt ^ 2
            Case 4   'Verdoppelung
                ' The target face depends on the throw: 2 on throw 1 and 4 on throw 2, because
                ' this variant has only two throws.
                If Wurf1 = Versuch * 2 Then Gewürfelt += 1
                If Wurf2 = Versuch * 2 Then Gewürfelt += 1
                If Wurf3 = Versuch * 2 Then Gewürfelt += 1
                Punkte(Reihe) += Gewürfelt ^ 2
        End Select

        ' The comparison is strict, so on a tie the earlier leader keeps the lead.
        If Punkte(Reihe) > BestPunkte Then   'Bestes Ergebnis
            BestSpieler = Reihe
            BestPunkte = Punkte(Reihe)
        End If

        NächsterSpieler()
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        SpielZeit += 1
    End Sub

    Private Sub SpielFenster_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Closing is cancelled in every case until NächsterSpieler has set a winner.
        If Gewinner = Nothing Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub

    Private Sub SpielFenster_Load(sender As Object, e As EventArgs) Handles Me.Load
        Reihe = 1
        SpielZeit = 0
        Gewinner = 0
        Runde = 1
        ' Versuch must be 0 here because NächsterSpieler increments it before use.
        Versuch = 0
        BestPunkte = 0
        BestSpieler = 0
        Variante = 1

        NächsterSpieler()
    End Sub
End Class
