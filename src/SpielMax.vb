''' <summary>
''' Runs a dice game of Max between human seats (1 to Spieler) and computer seats (the next Gegner
''' seats), where each seat rolls three dice up to three times and a lower combination code is
''' better. Control runs NächsterSpieler, then Würfeln, then the Timer1 animation, then
''' WurfAuswertung, then back to NächsterSpieler until the last seat has played, when Rundenwertung
''' settles chips and starts the next round. Reihe (current seat), Versuch, MaxVersuch, AktivWürfel
''' and Punkte are shared by all of these and reset per turn or per round. The form refuses to close
''' until Rundenwertung has set Gewinner.
''' </summary>
Public Class SpielMax
    Public Gewinner, Spieler, Gegner As Integer
    Public SpielerName(15) As String
    ''' <summary>
    ''' Reihe is the 1-based current seat; Wurf1 to Wurf3 hold the faces 1 to 6; xNeigung and
    ''' xSchritt drive the roll animation.
    ''' </summary>
    Private Reihe, xNeigung1, xNeigung2, xNeigung3, xSchritt, Wurf1, Wurf2, Wurf3 As Integer
    ''' <summary>
    ''' Counts Timer2 ticks; the timer is switched on by each roll and off when a human seat waits
    ''' for input or the round is scored.
    ''' </summary>
    Public SpielZeit As Integer
    ''' <summary>
    ''' BestSpieler = 0 means no seat has finished this round yet.
    ''' </summary>
    Dim BestSpieler, BestPunkte As Integer
    ''' <summary>
    ''' Combination code per seat; 41 means no result and ranks worst.
    ''' </summary>
    Dim Punkte(15) As Integer
    Dim Versuch As Integer
    ''' <summary>
    ''' One picture per chip, indices 1 to 120, laid out ten per row.
    ''' </summary>
    Dim Chips(120) As PictureBox
    Dim SpielerChips(15) As Integer
    Public Ausgeschieden(15) As Boolean
    ''' <summary>
    ''' True means the die is rerolled; False means it is held and shown with the dark grey image.
    ''' </summary>
    Dim AktivWürfel(3) As Boolean
    ''' <summary>
    ''' Fewest rolls used by any finished seat this round; later seats may not roll more often, and
    ''' it is reset to 3 each round.
    ''' </summary>
    Dim MaxVersuch As Integer

    Sub NächsterSpieler()
        PictureBox1.Visible = False
        PictureBox2.Visible = False
        PictureBox3.Visible = False
        ' Skips eliminated seats; the Exit Sub leaves before Ausgeschieden is read with a seat
        ' past the last one.
        Do
            Reihe = Reihe + 1
            If Reihe > (Spieler + Gegner) Then
                Me.Rundenwertung()
                Exit Sub
            End If
        Loop While Ausgeschieden(Reihe)
        SpielerdatenAnzeigen()
        ' Computer seats roll at once, while human seats wait; the stop button needs at least one
        ' roll first.
        If Reihe > Spieler Then
            Würfeln()
        Else
            If Versuch > 0 Then
                Button1.Enabled = True
            Else
                Button1.Enabled = False
            End If
            Button2.Enabled = True
            Timer2.Enabled = False
        End If
    End Sub

    Sub SpielerdatenAnzeigen()
        Me.Label1.Text = SpielerName(Reihe)
        Me.Label5.Text = "Wurf: " & Versuch
        Me.Label7.Text = "Summe: " & Punkte(Reihe)
        If BestSpieler <> 0 Then
            Me.Label2.Text = "Bestes Ergebnis: " & SpielerName(BestSpieler)
            Me.Label3.Text = Wurfergebnis(Punkte(BestSpieler))
        Else
            Me.Label2.Text = ""
            Me.Label3.Text = ""
        End If
        ' Shows exactly SpielerChips(Reihe) chips and hides the rest.
        For i = 1 To SpielerChips(Reihe)
            Chips(i).Visible = True
        Next i
        For i = SpielerChips(Reihe) + 1 To 120
            Chips(i).Visible = False
        Next i
        ' Held dice switch to the dark grey image so the player sees which ones will not be
        ' rerolled.
        If AktivWürfel(1) = False Then
            Me.PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf1 & ".jpg")
        End If
        If AktivWürfel(2) = False Then
            Me.PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf2 & ".jpg")
        End If
        If AktivWürfel(3) = False Then
            Me.PictureBox3.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf3 & ".jpg")
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Würfeln()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        xSchritt = xSchritt + 1
        Select Case xSchritt
            ' For 26 ticks each active die gets a new random face, rises by 10, 8 or 6 px, and
            ' drifts linearly to its xNeigung offset; e.g. xNeigung1 = 52 at step 13 gives Left =
            ' 96 + 2 * 13 = 122. Ticks 27 to 36 do nothing and act as a pause.
            Case 1 To 26
                If AktivWürfel(1) Then
                    Wurf1 = Zufallszahl(1, 6)
                    BildSetzen(Me.PictureBox1, My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf1 & ".jpg")
                    Me.PictureBox1.Top = Me.PictureBox1.Top - 10
                    Me.PictureBox1.Left = 96 + (xNeigung1 / 26) * xSchritt
                End If
                If AktivWürfel(2) Then
                    Wurf2 = Zufallszahl(1, 6)
                    BildSetzen(Me.PictureBox2, My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf2 & ".jpg")
                    Me.PictureBox2.Top = Me.PictureBox2.Top - 8
                    Me.PictureBox2.Left = 134 + (xNeigung2 / 26) * xSchritt
                End If
                If AktivWürfel(3) Then
                    Wurf3 = Zufallszahl(1, 6)
                    BildSetzen(Me.PictureBox3, My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf3 & ".jpg")
                    Me.PictureBox3.Top = Me.PictureBox3.Top - 6
                    Me.PictureBox3.Left = 172 + (xNeigung3 / 26) * xSchritt
                End If
            ' The timer is stopped before evaluation so the animation cannot run again while the
            ' next roll starts.
            Case 37
                Timer1.Enabled = False
                Call WurfAuswertung()
        End Select
    End Sub

    Sub WurfAuswertung()
        ' An active die is held when its face is not above either other die's face, held dice
        ' included, so equal lowest faces are all held.
        If Reihe > Spieler Then 'Der Computer darf, was der Mensch nicht kann. Max!
            If AktivWürfel(1) Then If Wurf1 <= Wurf2 And Wurf1 <= Wurf3 Then AktivWürfel(1) = False
            If AktivWürfel(2) Then If Wurf2 <= Wurf1 And Wurf2 <= Wurf3 Then AktivWürfel(2) = False
            If AktivWürfel(3) Then If Wurf3 <= Wurf1 And Wurf3 <= Wurf2 Then AktivWürfel(3) = False
            Dim f As Integer = 0
            For i = 1 To 3
                If AktivWürfel(i) Then f = f + 1
            Next i
            ' A computer seat stops after its third roll or once it has used as many rolls as
            ' MaxVersuch allows.
            If Versuch = 3 Or f = 3 Or MaxVersuch = Versuch Then
                Punkte(Reihe) = (Würfelkombination())
                If Versuch < MaxVersuch Then MaxVersuch = Versuch
                ' Strict < keeps the earlier seat as best on a tie.
                If BestSpieler = 0 Or Punkte(Reihe) < BestPunkte Then
                    BestSpieler = Reihe
                    BestPunkte = Punkte(Reihe)
                End If
                ' Dice are reactivated and Versuch cleared so the next seat starts fresh.
                For i = 1 To 3
                    AktivWürfel(i) = True
                Next i
                Versuch = 0
                Call NächsterSpieler()
            Else
                SpielerdatenAnzeigen()
                Call Würfeln()
            End If
        Else
            ' A human may roll again only while below the roll count set by the first seat that
            ' finished early.
            If Versuch < MaxVersuch Then
                Button2.Enabled = True
            End If
            Button1.Enabled = True
        End If
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        SpielZeit = SpielZeit + 1
    End Sub

    Sub Würfeln()
        Button1.Enabled = False
        Button2.Enabled = False
        ' Timer2 runs from the first roll until a human seat waits for input or the round is
        ' scored.
        Timer2.Enabled = True
        PictureBox1.Visible = True : PictureBox2.Visible = True : PictureBox3.Visible = True
        ' Incremented before the display so the label shows the roll now in progress.
        Versuch = Versuch + 1
        SpielerdatenAnzeigen()
        ' Only active dice go back to the start row; held dice stay where they landed.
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
        ' The ranges make every die end between Left 0 and 268: 96-96 to 96+172, 134-134 to
        ' 134+134, 172-172 to 172+96.
        xNeigung1 = Zufallszahl(-96, 172)
        xNeigung2 = Zufallszahl(-134, 134)
        xNeigung3 = Zufallszahl(-172, 96)
        xSchritt = 0
        Timer1.Enabled = True
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Stopping early lowers the roll limit for all later seats this round.
        If Versuch < MaxVersuch Then MaxVersuch = Versuch
        ' Setting Versuch to 3 makes Aufhören take its scoring branch.
        Versuch = 3
        Call Aufhören()
    End Sub

    Sub Rundenwertung()
        Dim schlecht As Boolean
        Dim MinPunkte, Gewinnchips, MinSpieler As Integer
        ' 41 is worse than any real code, so any scored seat replaces it.
        MinPunkte = 41
        ' After the last seat Reihe is Spieler + Gegner + 1; the guard keeps it within the bounds
        ' of the 0 to 15 arrays.
        If Reihe <= UBound(SpielerName) Then SpielerdatenAnzeigen()
        Button1.Enabled = False
        Button2.Enabled = False
        Timer2.Enabled = False
        For i = 1 To Spieler + Gegner
            If Ausgeschieden(i) = False Then
                ' Strict < gives a tie to the lower seat number.
                If Punkte(i) < MinPunkte Then
                    MinPunkte = Punkte(i)
                    MinSpieler = i
                End If
            End If
        Next i
        MsgBox(SpielerName(MinSpieler) & " gewinnt von jedem Spieler einen Chip.")
        ' Each other seat pays one chip; with four seats a winner holding 8 ends with 11 and the
        ' others with 7.
        For i = 1 To Spieler + Gegner
            If i <> MinSpieler Then
                SpielerChips(MinSpieler) = SpielerChips(MinSpieler) + 1
                SpielerChips(i) = SpielerChips(i) - 1
            End If
        Next i
        schlecht = False
        ' Any seat at zero chips ends the whole game after this round.
        For i = 1 To Spieler + Gegner
            If SpielerChips(i) = 0 Then
                MsgBox(SpielerName(i) & " hat keine Chips mehr und beendet das Spiel.")
                schlecht = True
            End If
        Next i
        If schlecht Then
            Gewinnchips = 0
            For i = 1 To Spieler + Gegner
                If Ausgeschieden(i) = False Then
                    ' The remaining seat with the most chips wins; strict > gives ties to the
                    ' lower seat number.
                    If SpielerChips(i) > Gewinnchips Then
                        Gewinnchips = SpielerChips(i)
                        Gewinner = i
                    End If
                End If
            Next i
            MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
            ' Gewinner is now non-zero, so SpielMax_Closing lets this close go through.
            Me.Close()
        Else
            ' Resets all round state so that NächsterSpieler starts again at seat 1.
            BestPunkte = 0
            BestSpieler = 0
            Versuch = 0
            Reihe = 0
            MaxVersuch = 3
            For i = 1 To 15
                Punkte(i) = 41
            Next i
            For i = 1 To 3
                AktivWürfel(i) = True
            Next i
            NächsterSpieler()
        End If
    End Sub

    ''' <summary>
    ''' Scores the human seat's turn; it holds dice by the same lowest-face rule as the computer
    ''' before deciding.
    ''' </summary>
    Sub Aufhören()
        If AktivWürfel(1) Then If Wurf1 <= Wurf2 And Wurf1 <= Wurf3 Then AktivWürfel(1) = False
        If AktivWürfel(2) Then If Wurf2 <= Wurf1 And Wurf2 <= Wurf3 Then AktivWürfel(2) = False
        If AktivWürfel(3) Then If Wurf3 <= Wurf1 And Wurf3 <= Wurf2 Then AktivWürfel(3) = False
        Dim f As Integer = 0
        For i = 1 To 3
            If AktivWürfel(i) Then f = f + 1
        Next i
        If Versuch = 3 Or f = 3 Then
            Punkte(Reihe) = (Würfelkombination())
            If Versuch < MaxVersuch Then MaxVersuch = Versuch
            If BestSpieler = 0 Or Punkte(Reihe) < BestPunkte Then
                BestSpieler = Reihe
                BestPunkte = Punkte(Reihe)
            End If
            For i = 1 To 3
                AktivWürfel(i) = True
            Next i
            Versuch = 0
            Call NächsterSpieler()
        Else
            SpielerdatenAnzeigen()
            Call Würfeln()
        End If
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        ' Holding is refused while the dice are animating or during a computer seat; clicking a
        ' held die does not release it.
        If Timer1.Enabled Or Reihe > Spieler Then
            Exit Sub
        End If
        AktivWürfel(1) = False
        SpielerdatenAnzeigen()
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        If Timer1.Enabled Or Reihe > Spieler Then
            Exit Sub
        End If
        AktivWürfel(2) = False
        SpielerdatenAnzeigen()
    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        If Timer1.Enabled Or Reihe > Spieler Then
            Exit Sub
        End If
        AktivWürfel(3) = False
        SpielerdatenAnzeigen()
    End Sub

    ''' <summary>
    ''' Maps a combination code from Würfelkombination to its name; any value outside 1 to 40,
    ''' including 41, gives an empty string.
    ''' </summary>
    Function Wurfergebnis(Wert As Integer) As String
        Select Case Wert
            Case 1
                Wurfergebnis = "General Max"
            Case 2
                Wurfergebnis = "Max mit Sechs"
            Case 3
                Wurfergebnis = "Max mit Fünf"
            Case 4
                Wurfergebnis = "Max mit Vier"
            Case 5
                Wurfergebnis = "Max mit Drei"
            Case 6
                Wurfergebnis = "Max mit Zwei"
            Case 7
                Wurfergebnis = "Harte Sechser"
            Case 8
                Wurfergebnis = "Harte Fünfer"
            Case 9
                Wurfergebnis = "Harte Vierer"
            Case 10
                Wurfergebnis = "Harte Dreier"
            Case 11
                Wurfergebnis = "Harte Zweier"
            Case 12
                Wurfergebnis = "Straße bis 6"
            Case 13
                Wurfergebnis = "Straße bis 5"
            Case 14
                Wurfergebnis = "Straße bis 4"
            Case 15
                Wurfergebnis = "Straße bis 3"
            Case 16
                Wurfergebnis = "Sechser-Pasch mit 5"
            Case 17
                Wurfergebnis = "Sechser-Pasch mit 4"
            Case 18
                Wurfergebnis = "Sechser-Pasch mit 3"
            Case 19
                Wurfergebnis = "Sechser-Pasch mit 2"
            Case 20
                Wurfergebnis = "Sechser-Pasch mit 1"
            Case 21
                Wurfergebnis = "Fünfer-Pasch mit 6"
            Case 22
                Wurfergebnis = "Fünfer-Pasch mit 4"
            Case 23
                Wurfergebnis = "Fünfer-Pasch mit 3"
            Case 24
                Wurfergebnis = "Fünfer-Pasch mit 2"
            Case 25
                Wurfergebnis = "Fünfer-Pasch mit 1"
            Case 26
                Wurfergebnis = "Vierer-Pasch mit 6"
            Case 27
                Wurfergebnis = "Vierer-Pasch mit 5"
            Case 28
                Wurfergebnis = "Vierer-Pasch mit 3"
            Case 29
                Wurfergebnis = "Vierer-Pasch mit 2"
            Case 30
                Wurfergebnis = "Vierer-Pasch mit 1"
            Case 31
                Wurfergebnis = "Dreier-Pasch mit 6"
            Case 32
                Wurfergebnis = "Dreier-Pasch mit 5"
            Case 33
                Wurfergebnis = "Dreier-Pasch mit 4"
            Case 34
                Wurfergebnis = "Dreier-Pasch mit 2"
            Case 35
                Wurfergebnis = "Dreier-Pasch mit 1"
            Case 36
                Wurfergebnis = "Zweier-Pasch mit 6"
            Case 37
                Wurfergebnis = "Zweier-Pasch mit 5"
            Case 38
                Wurfergebnis = "Zweier-Pasch mit 4"
            Case 39
                Wurfergebnis = "Zweier-Pasch mit 3"
            Case 40
                Wurfergebnis = "Zweier-Pasch mit 1"
            Case Else
                Wurfergebnis = ""
        End Select
    End Function


    ''' <summary>
    ''' Counts faces in port and maps them to a code where lower is better: 1 for three ones, 2 to 6
    ''' for two ones, 7 to 11 for triples, 12 to 15 for straights, 16 to 40 for other pairs; any
    ''' other roll keeps 41.
    ''' </summary>
    Function Würfelkombination() As Integer
        Dim port(6) As Integer
        Dim katalog As Integer
        katalog = 41
        For i = 1 To 6
            port(i) = 0
        Next i
        port(Wurf1) = port(Wurf1) + 1
        port(Wurf2) = port(Wurf2) + 1
        port(Wurf3) = port(Wurf3) + 1
        Select Case port(1)
            Case 3
                'General Max
                katalog = 1
            ' Two ones plus face f gives 8 - f; e.g. 1, 1, 4 gives 4, "Max mit Vier". The loop
            ' stops at 2 because port(1) is the pair.
            Case 2
                For f = 6 To 2 Step -1
                    If port(f) = 1 Then katalog = 8 - f
                Next f
            Case Else
                If port(6) = 3 Then
                    'Harte Sechser
                    katalog = 7
                ElseIf port(5) = 3 Then
                    'Harte Fünfer
                    katalog = 8
                ElseIf port(4) = 3 Then
                    'Harte Vierer
                    katalog = 9
                ElseIf port(3) = 3 Then
                    'Harte Dreier
                    katalog = 10
                ElseIf port(2) = 3 Then
                    'Harte Zweier
                    katalog = 11
                ElseIf port(6) = 1 And port(5) = 1 And port(4) = 1 Then
                    'Straße bis 6
                    katalog = 12
                ElseIf port(5) = 1 And port(4) = 1 And port(3) = 1 Then
                    'Straße bis 5
                    katalog = 13
                ElseIf port(4) = 1 And port(3) = 1 And port(2) = 1 Then
                    'Straße bis 4
                    katalog = 14
                ElseIf port(3) = 1 And port(2) = 1 And port(1) = 1 Then
                    'Straße bis 3
                    katalog = 15
                ElseIf port(6) = 2 Then
                    ' A pair of sixes plus face r gives 21 - r; e.g. 6, 6, 3 gives 18,
                    ' "Sechser-Pasch mit 3".
                    For r = 5 To 1 Step -1
                        If port(r) = 1 Then katalog = 21 - r
                    Next r
                ElseIf port(5) = 2 Then
                    ' Only one single face exists beside the pair, so exactly one of these
                    ' assignments applies.
                    If port(6) = 1 Then katalog = 21
                    If port(4) = 1 Then katalog = 22
                    If port(3) = 1 Then katalog = 23
                    If port(2) = 1 Then katalog = 24
                    If port(1) = 1 Then katalog = 25
                ElseIf port(4) = 2 Then
                    If port(6) = 1 Then katalog = 26
                    If port(5) = 1 Then katalog = 27
                    If port(3) = 1 Then katalog = 28
                    If port(2) = 1 Then katalog = 29
                    If port(1) = 1 Then katalog = 30
                ElseIf port(3) = 2 Then
                    If port(6) = 1 Then katalog = 31
                    If port(5) = 1 Then katalog = 32
                    If port(4) = 1 Then katalog = 33
                    If port(2) = 1 Then katalog = 34
                    If port(1) = 1 Then katalog = 35
                ElseIf port(2) = 2 Then
                    If port(6) = 1 Then katalog = 36
                    If port(5) = 1 Then katalog = 37
                    If port(4) = 1 Then katalog = 38
                    If port(3) = 1 Then katalog = 39
                    If port(1) = 1 Then katalog = 40
                End If
        End Select
        ' A roll such as 6, 4, 2 has no pair, triple or straight and returns 41.
        Würfelkombination = katalog
    End Function

    Private Sub SpielMax_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Reihe = 0
        SpielZeit = 0
        Gewinner = 0
        BestPunkte = 0
        BestSpieler = 0
        Versuch = 0
        MaxVersuch = 3
        For i = 1 To 15
            ' Every seat starts with 8 chips and no score.
            SpielerChips(i) = 8
            Punkte(i) = 41
        Next i
        For i = 1 To 120
            Chips(i) = New PictureBox
            Chips(i).SizeMode = PictureBoxSizeMode.StretchImage
            Chips(i).Width = 26
            Chips(i).Height = 26
            Chips(i).BackColor = Color.White
            Chips(i).Image = Image.FromFile(My.Application.Info.DirectoryPath & "\material\chip.ico")
            ' Row is (i - 1) \ 10 and column (i - 1) Mod 10, 26 px apart; e.g. i = 23 gives Top
            ' 257 and Left 57.
            Chips(i).Top = 205 + ((i - 1) \ 10) * 26
            Chips(i).Left = 5 + ((i - 1) Mod 10) * 26
            GroupBox2.Controls.Add(Chips(i))
        Next i
        For i = 1 To 3
            AktivWürfel(i) = True
        Next i
        NächsterSpieler()
    End Sub

    Private Sub SpielMax_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Closing is cancelled until Rundenwertung has named a winner.
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub
End Class
