''' <summary>
''' A form that plays six consecutive games of the Kniffel dice game for up to 15 seats, mixing
''' human players and computer players. Every score lives in the flat array Eintrag, with 19 rows
''' per game and six games per seat, where -1 marks an empty box; the 114 Felder labels show the
''' current seat's cells and double as clickable choices. NächsterSpieler advances seat, round and
''' game, and Würfeln starts the Timer1 animation, whose last step calls WurfAuswertung. Humans roll
''' with Button2, hold dice by clicking them, reveal options with Button1 and commit through
''' FeldKlick; computer seats loop through GegnerSpielzug and then score with Eintragen after the
''' third roll. Each entry runs PunkteBerechnen and then NächsterSpieler, and after the sixth game
''' Auswertung sets Gewinner and closes the form, which the Closing handler refuses to do before a
''' winner exists.
''' </summary>
Public Class SpielKniffel
    ''' <summary>
    ''' Display cells for the current seat. Index is row + (game - 1) * 19, so indices 1 to 19 are
    ''' game 1 and 96 to 114 are game 6. Index 0 is never created.
    ''' </summary>
    Private Felder(114) As Label

    ''' <summary>
    ''' Seats 1 to Spieler are humans and seats Spieler + 1 to Spieler + Gegner are computer
    ''' players. Load and NächsterSpieler read these, so they must be set before the form loads.
    ''' </summary>
    Public Spieler As Integer
    Public Gegner As Integer
    ''' <summary>
    ''' Indexed by seat 1 to 15. Every slot whose Ausgeschieden is False gets a ListView column,
    ''' including slots beyond Spieler + Gegner, while NächsterSpieler skips seats marked True.
    ''' </summary>
    Public Spielername(15) As String
    Public Ausgeschieden(15) As Boolean
    ''' <summary>
    ''' Counts Timer2 ticks, so it grows only while Timer2 is enabled: during dice animations and
    ''' throughout computer turns.
    ''' </summary>
    Public Spielzeit As Integer
    ''' <summary>
    ''' Stays 0 until Auswertung stores the winning seat, and the Closing handler cancels every
    ''' close while it is 0.
    ''' </summary>
    Public Gewinner As Integer

    ''' <summary>
    ''' All seats' score boxes, indexed row + (Spiel - 1) * 19 + (Reihe - 1) * 114, with -1 meaning
    ''' empty. For example, seat 2, game 3, row 15 gives 15 + 38 + 114 = 167, and the last cell,
    ''' seat 15, game 6, row 19, gives 19 + 95 + 1596 = 1710.
    ''' </summary>
    Private Eintrag(1710) As Integer
    ''' <summary>
    ''' Reihe is the current seat, Runde counts 1 to 13 within a game and Spiel counts games 1 to 6.
    ''' </summary>
    Private Reihe As Integer
    Private Runde As Integer
    Private Spiel As Integer

    ''' <summary>
    ''' Per-die horizontal drift for one roll animation, and the current animation step.
    ''' </summary>
    Private xNeigung1 As Integer
    Private xNeigung2 As Integer
    Private xNeigung3 As Integer
    Private xNeigung4 As Integer
    Private xNeigung5 As Integer
    Private xSchritt As Integer
    ''' <summary>
    ''' Wurf1 to Wurf5 hold the face shown on each die, which is kept for held dice. Wurf counts the
    ''' rolls made in the current turn.
    ''' </summary>
    Private Wurf1 As Integer
    Private Wurf2 As Integer
    Private Wurf3 As Integer
    Private Wurf4 As Integer
    Private Wurf5 As Integer
    Private Wurf As Integer
    ''' <summary>
    ''' True means the die is rerolled and False means it is held. NächsterSpieler sets all five
    ''' back to True at the start of each turn.
    ''' </summary>
    Private WürfelAktiv1 As Boolean
    Private WürfelAktiv2 As Boolean
    Private WürfelAktiv3 As Boolean
    Private WürfelAktiv4 As Boolean
    Private WürfelAktiv5 As Boolean


    ''' <summary>
    ''' Per seat, the number of further Kniffel rolls made after the Kniffel box was already filled.
    ''' The ListView shows each one as 50 points.
    ''' </summary>
    Private ExtraKniffel(15) As Integer

    Private Sub SpielKniffel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim x As Integer

        ' Builds one label per cell, with one column per game. For x = 20, Int(19 / 19) = 1 gives
        ' left 162 + 49.3, rounded when stored. Rows 1 to 9 use the first top formula. Rows 10 to
        ' 19 use the second, which adds a larger gap; x Mod 19 = 0 is row 19. For example, x = 29
        ' is row 10, with top 167 + 9 * 26.5 = 405.5.
        For x = 1 To 114
            Felder(x) = New Label
            Felder(x).AutoSize = False
            Felder(x).Width = 47
            Felder(x).Height = 24
            Felder(x).Font = Label1.Font
            Felder(x).TextAlign = ContentAlignment.MiddleCenter
            Felder(x).BackColor = Color.Transparent
            Felder(x).ForeColor = Color.RoyalBlue
            Felder(x).Left = 162 + Int((x - 1) / 19) * 49.3
            If x Mod 19 <= 9 And x Mod 19 <> 0 Then
                Felder(x).Top = 156 + ((x - 1) Mod 19) * 26.4
            Else
                Felder(x).Top = 167 + ((x - 1) Mod 19) * 26.5
            End If
            ' Every cell shares one click handler, and FeldKlick finds the cell by reference.
            AddHandler Felder(x).Click, AddressOf FeldKlick
            GroupBox2.Controls.Add(Felder(x))
        Next

        ' Column 0 holds the row labels and each remaining seat gets a column, in seat order.
        ' SpielerdatenAnzeigen and Auswertung depend on this order to map sub items back to seats.
        ListView1.Columns.Clear()
        ListView1.Columns.Add("Name")
        For x = 1 To 15
            If Ausgeschieden(x) = False Then
                ListView1.Columns.Add(Spielername(x))
                ListView1.Columns(ListView1.Columns.Count - 1).Width = 62
                ListView1.Columns(ListView1.Columns.Count - 1).TextAlign = HorizontalAlignment.Center
            End If
        Next


        ' Fills every box, including sums, with the empty marker so that the display shows blanks
        ' and the choosers treat each box as open.
        For x = 1 To 1710
            Eintrag(x) = -1
        Next

        For x = 1 To 15
            ExtraKniffel(x) = 0
        Next


        ' Reihe starts at 0 so that the first increment in NächsterSpieler lands on seat 1.
        Reihe = 0
        Runde = 1
        Spiel = 1
        NächsterSpieler()
    End Sub

    ''' <summary>
    ''' Passes the turn to the next seat still in play and resets the per-turn dice state. It then
    ''' either waits for a human's Button2 or starts the computer's first roll right away. It also
    ''' detects the end of the sixth game and hands over to Auswertung.
    ''' </summary>
    Public Sub NächsterSpieler()
        ' Wrapping past the last seat begins a new round, and the round counter advances even when
        ' the skipped seats are eliminated. With Spieler = 2 and Gegner = 1, Reihe goes 1, 2, 3
        ' and then wraps to 1 with Runde + 1.
        Do
            Reihe = Reihe + 1
            If Reihe > Spieler + Gegner Then
                Reihe = 1
                Runde = Runde + 1
                ' A game has 13 rounds because each turn fills exactly one of the 13 scoring boxes
                ' (rows 1 to 6 and 10 to 16). After 13 rounds every open box of that game is used.
                If Runde = 14 Then
                    Runde = 1
                    Spiel = Spiel + 1
                    ' Spiel reaches 7 only after game 6 is complete. Exit Sub keeps the dice and
                    ' buttons from being set up for a turn that no longer exists.
                    If Spiel = 7 Then
                        Auswertung()
                        Exit Sub
                    End If
                End If
            End If
        Loop Until Ausgeschieden(Reihe) = False

        Wurf = 0
        WürfelAktiv1 = True
        WürfelAktiv2 = True
        WürfelAktiv3 = True
        WürfelAktiv4 = True
        WürfelAktiv5 = True

        SpielerdatenAnzeigen()


        ' A human turn waits with only the roll button enabled. A computer turn calls Würfeln,
        ' which only starts Timer1 and returns, so the chain of computer turns continues on timer
        ' ticks instead of nesting calls.
        If Reihe <= Spieler Then
            Button2.Enabled = True
            Timer2.Enabled = False
            Button1.Enabled = False
        Else
            Button2.Enabled = False
            Timer2.Enabled = True
            Button1.Enabled = False
            Würfeln()
        End If
    End Sub

    ''' <summary>
    ''' Redraws the cells for the current seat and rebuilds the results list for all remaining
    ''' seats. Every cell's colour is reset to RoyalBlue here, which also removes any RosyBrown
    ''' choices that FeldKlick would accept.
    ''' </summary>
    Public Sub SpielerdatenAnzeigen()
        Dim x As Integer
        Dim Ergebnis As Integer
        Dim Spalte As Integer

        Label1.Text = Spielername(Reihe)

        For x = 1 To 114
            ' Offsets into the current seat's 114-cell slice of Eintrag. Empty boxes show a blank.
            If Eintrag(x + (Reihe - 1) * 114) <> -1 Then
                Felder(x).Text = Eintrag(x + (Reihe - 1) * 114)
                Felder(x).ForeColor = Color.RoyalBlue
            Else
                Felder(x).Text = ""
                Felder(x).ForeColor = Color.RoyalBlue
            End If
        Next

        ListView1.Items.Clear()
        ' Items 0 to 5 hold row 19, the grand total, of each game for each remaining seat. A game
        ' not yet started still holds -1 there and is shown as 0, so the Summe row can add it.
        For Ebene1 = 1 To 6
            ListView1.Items.Add("Spiel " + CStr(Ebene1))
            For Ebene2 = 1 To 15
                If Ausgeschieden(Ebene2) = False Then
                    If Eintrag(19 + (Ebene1 - 1) * 19 + (Ebene2 - 1) * 114) = -1 Then
                        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("0")
                    Else
                        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(Eintrag(19 + (Ebene1 - 1) * 19 + (Ebene2 - 1) * 114))
                    End If
                End If
            Next
        Next
        ' Item 6 shows the extra Kniffel bonus of 50 points per count.
        ListView1.Items.Add("50°P für jeden weiteren Kniffel")
        For x = 1 To 15
            If Ausgeschieden(x) = False Then
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(ExtraKniffel(x) * 50)
            End If
        Next
        ' Item 7 holds the overall total. Auswertung reads this row by its index.
        ListView1.Items.Add("Summe")
        ListView1.Items(ListView1.Items.Count - 1).BackColor = Color.Yellow
        Spalte = 0

        For x = 1 To 15
            If Ausgeschieden(x) = False Then
                Ergebnis = 0
                Spalte = Spalte + 1
                ' Sums items 0 to 6, i.e. the six game totals plus the bonus row. Spalte is this
                ' player's sub item index, since sub item 0 is the row label.
                For ss = 1 To 7
                    Ergebnis = Ergebnis + Val(ListView1.Items(ss - 1).SubItems(Spalte).Text)
                Next
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(Ergebnis)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Picks the seat with the highest overall total from the rebuilt ListView, records it in
    ''' Gewinner, announces it and closes the form.
    ''' </summary>
    Public Sub Auswertung()
        Dim MaxPunkte As Integer = 0
        Dim Sieger As Integer = 0
        Dim wsend As Integer = 0
        Dim wsAkt As Integer

        SpielerdatenAnzeigen()

        ' wsend counts the remaining seats in the same order as the columns were added, so sub
        ' item wsend of item 7 is seat x's total. The strict > means a tie keeps the seat that
        ' comes first in order.
        For x = 1 To 15
            If Ausgeschieden(x) = False Then
                wsend = wsend + 1
                wsAkt = Val(ListView1.Items(7).SubItems(wsend).Text)
                If wsAkt > MaxPunkte Then
                    MaxPunkte = wsAkt
                    Sieger = x
                End If
            End If
        Next

        ' Stops rolling input and the play-time counter before the final message.
        Button2.Enabled = False
        Timer2.Enabled = False
        Gewinner = Sieger
        MsgBox("Der Gewinner dieses Spiels ist: " + Spielername(Gewinner))
        ' Closing succeeds here only because Gewinner has just been set to a nonzero seat.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Starts a human roll. Button1 stays disabled until the animation ends and WurfAuswertung
    ''' enables it again.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Button1.Enabled = False
        ' Redrawing first clears any RosyBrown choices shown for the previous roll, so the player
        ' cannot score the old dice after rolling again.
        SpielerdatenAnzeigen()
        Würfeln()
    End Sub

    ''' <summary>
    ''' Starts one roll of all dice that are not held. Only the dice that are not held return to
    ''' their start spot, and Timer1 then animates them.
    ''' </summary>
    Public Sub Würfeln()

        Button2.Enabled = False
        Timer2.Enabled = True

        PictureBox1.Visible = True
        PictureBox2.Visible = True
        PictureBox3.Visible = True
        PictureBox4.Visible = True
        PictureBox5.Visible = True


        If WürfelAktiv1 = True Then
            PictureBox1.Left = 58
            PictureBox1.Top = 262
        End If

        If WürfelAktiv2 = True Then
            PictureBox2.Left = 96
            PictureBox2.Top = 262
        End If

        If WürfelAktiv3 = True Then
            PictureBox3.Left = 134
            PictureBox3.Top = 262
        End If

        If WürfelAktiv4 = True Then
            PictureBox4.Left = 172
            PictureBox4.Top = 262
        End If

        If WürfelAktiv5 = True Then
            PictureBox5.Left = 210
            PictureBox5.Top = 262
        End If

        ' Each pair of bounds fits its die's start position so that start plus drift lies between
        ' 0 and 268. For example, die 1 starts at 58 with bounds -58 to 210, and die 5 starts at
        ' 210 with bounds -210 to 58.
        xNeigung1 = Allgemein.Zufallszahl(-58, 210)
        xNeigung2 = Allgemein.Zufallszahl(-96, 172)
        xNeigung3 = Allgemein.Zufallszahl(-134, 134)
        xNeigung4 = Allgemein.Zufallszahl(-172, 96)
        xNeigung5 = Allgemein.Zufallszahl(-210, 58)

        xSchritt = 0
        ' Wurf is counted when the roll starts, so a click on a die during the first animation
        ' already passes the Wurf = 0 guard.
        Wurf = Wurf + 1
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Drives the roll animation. Steps 1 to 26 move and re-randomise active dice, steps 27 to 36
    ''' do nothing and act as a pause, and step 37 stops the timer and evaluates the roll.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        xSchritt = xSchritt + 1
        Select Case xSchritt
            ' Each step draws a new face for every active die, and the face drawn at step 26 is
            ' the one that counts. Dice held by clicking, even in the middle of an animation, keep
            ' their current face.
            Case 1 To 26
                If WürfelAktiv1 = True Then
                    Wurf1 = Allgemein.Zufallszahl(1, 6)
                    BildSetzen(PictureBox1, My.Application.Info.DirectoryPath + "\Material\Würfel" + CStr(Wurf1) + ".jpg")
                    ' The dice rise 10, 8, 6, 4 and 2 pixels per step, so after 26 steps die 1 has
                    ' gone from top 262 to 2 and die 5 from 262 to 210.
                    PictureBox1.Top = PictureBox1.Top - 10
                    ' Moves the die linearly toward start + drift. With xNeigung1 = 130, step 13
                    ' gives 58 + 5 * 13 = 123, and step 26 reaches 188.
                    PictureBox1.Left = 58 + (xNeigung1 / 26) * xSchritt
                End If
                If WürfelAktiv2 = True Then
                    Wurf2 = Allgemein.Zufallszahl(1, 6)
                    BildSetzen(PictureBox2, My.Application.Info.DirectoryPath + "\Material\Würfel" + CStr(Wurf2) + ".jpg")
                    PictureBox2.Top = PictureBox2.Top - 8
                    PictureBox2.Left = 96 + (xNeigung2 / 26) * xSchritt
                End If
                If WürfelAktiv3 = True Then
                    Wurf3 = Allgemein.Zufallszahl(1, 6)
                    BildSetzen(PictureBox3, My.Application.Info.DirectoryPath + "\Material\Würfel" + CStr(Wurf3) + ".jpg")
                    PictureBox3.Top = PictureBox3.Top - 6
                    PictureBox3.Left = 134 + (xNeigung3 / 26) * xSchritt
                End If
                If WürfelAktiv4 = True Then
                    Wurf4 = Allgemein.Zufallszahl(1, 6)
                    BildSetzen(PictureBox4, My.Application.Info.DirectoryPath + "\Material\Würfel" + CStr(Wurf4) + ".jpg")
                    PictureBox4.Top = PictureBox4.Top - 4
                    PictureBox4.Left = 172 + (xNeigung4 / 26) * xSchritt
                End If

                If WürfelAktiv5 = True Then
                    Wurf5 = Allgemein.Zufallszahl(1, 6)
                    BildSetzen(PictureBox5, My.Application.Info.DirectoryPath + "\Material\Würfel" + CStr(Wurf5) + ".jpg")
                    PictureBox5.Top = PictureBox5.Top - 2
                    PictureBox5.Left = 210 + (xNeigung5 / 26) * xSchritt
                End If

            ' Disabling the timer before evaluating stops later ticks from calling WurfAuswertung
            ' again.
            Case 37
                Timer1.Enabled = False
                WurfAuswertung()

        End Select
    End Sub

    ''' <summary>
    ''' Decides what happens after a roll. After the third roll a human can only choose a box, while
    ''' a computer scores at once. Before that a human may roll again or choose, and a computer
    ''' picks dice to hold and rolls again.
    ''' </summary>
    Public Sub WurfAuswertung()

        If Wurf >= 3 Then
            If Reihe <= Spieler Then
                Button2.Enabled = False
                Timer2.Enabled = False
                Button1.Enabled = True
            Else
                Button2.Enabled = False
                Timer2.Enabled = True
                Button1.Enabled = False
                Eintragen()
            End If
        Else
            If Reihe <= Spieler Then
                Button2.Enabled = True
                Timer2.Enabled = False
                Button1.Enabled = True
            Else
                Button2.Enabled = False
                Timer2.Enabled = True
                Button1.Enabled = False
                GegnerSpielzug()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Scores a computer turn by filling exactly one open box of the current game for the current
    ''' seat, then recalculates sums and passes the turn. Priority goes from the highest-scoring
    ''' open lower box, to upper boxes worth at least three of a face, to the cheapest nonzero upper
    ''' box, to chance, and finally to striking a zero.
    ''' </summary>
    Public Sub Eintragen()
        Dim WS(6) As Integer
        Dim erg As Integer
        Dim b2 As Boolean
        Dim b3 As Boolean
        Dim k4 As Boolean
        Dim k5 As Boolean
        Dim WsAktuell As Integer
        Dim Wahl As Integer
        Dim Kleine As Boolean
        Dim Große As Boolean
        Dim WertIstNull As Boolean

        For x = 1 To 6
            WS(x) = 0
        Next

        WsAktuell = 0
        Wahl = 0
        b2 = False
        b3 = False
        k4 = False
        k5 = False
        Kleine = False
        Große = False
        WertIstNull = False

        ' WS counts how many dice show each face.
        WS(Wurf1) = WS(Wurf1) + 1
        WS(Wurf2) = WS(Wurf2) + 1
        WS(Wurf3) = WS(Wurf3) + 1
        WS(Wurf4) = WS(Wurf4) + 1
        WS(Wurf5) = WS(Wurf5) + 1

        ' Each flag marks an exact count of one face, so five equal dice set only k5, and a full
        ' house is two of one face plus three of another.
        For ss = 1 To 6
            If WS(ss) = 2 Then b2 = True
            If WS(ss) = 3 Then b3 = True
            If WS(ss) = 4 Then k4 = True
            If WS(ss) = 5 Then k5 = True
        Next

        ' Small straight means any four consecutive faces are present, and large straight means
        ' five.
        If (WS(1) <> 0 And WS(2) <> 0 And WS(3) <> 0 And WS(4) <> 0) Then Kleine = True
        If (WS(2) <> 0 And WS(3) <> 0 And WS(4) <> 0 And WS(5) <> 0) Then Kleine = True
        If (WS(3) <> 0 And WS(4) <> 0 And WS(5) <> 0 And WS(6) <> 0) Then Kleine = True
        If (WS(1) <> 0 And WS(2) <> 0 And WS(3) <> 0 And WS(4) <> 0 And WS(5) <> 0) Then Große = True
        If (WS(2) <> 0 And WS(3) <> 0 And WS(4) <> 0 And WS(5) <> 0 And WS(6) <> 0) Then Große = True

        erg = Wurf1 + Wurf2 + Wurf3 + Wurf4 + Wurf5

        ' Lower boxes are checked in order 10 to 15, and each replaces the current pick only if it
        ' scores strictly more. For example, 3, 3, 3, 5, 2 sets b3 with erg = 16 and picks box 10
        ' for 16 points, while full house fails because b2 is False.
        If Eintrag(10 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = -1 Then
            If (b3 = True Or k4 = True Or k5 = True) Then
                If erg > WsAktuell Then
                    WsAktuell = erg
                    Wahl = 10
                End If
            End If
        End If

        If Eintrag(11 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = -1 Then
            If (k4 = True Or k5 = True) Then
                If erg > WsAktuell Then
                    WsAktuell = erg
                    Wahl = 11
                End If
            End If
        End If

        If Eintrag(12 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = -1 Then
            ' A Kniffel also qualifies for the full house.
            If (b2 = True And b3 = True) Or k5 = True Then
                If 25 > WsAktuell Then
                    WsAktuell = 25
                    Wahl = 12
                End If
            End If
        End If

        If Eintrag(13 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = -1 Then
            If Kleine = True Then
                If 30 > WsAktuell Then
                    WsAktuell = 30
                    Wahl = 13
                End If
            End If
        End If

        If Eintrag(14 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = -1 Then
            If Große = True Then
                If 40 > WsAktuell Then
                    WsAktuell = 40
                    Wahl = 14
                End If
            End If
        End If

        If Eintrag(15 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = -1 Then
            If k5 = True Then
                If 50 > WsAktuell Then
                    WsAktuell = 50
                    Wahl = 15
                End If
            End If
        Else
            ' If the Kniffel box is already filled, a new five of a kind counts as an extra
            ' Kniffel, whatever value that box holds.
            If k5 = True Then ExtraKniffel(Reihe) = ExtraKniffel(Reihe) + 1
        End If

        ' Upper boxes are considered only when no lower box qualified, and only when at least
        ' three of that face are showing. For example, four 5s give 20 for box 5.
        If Wahl = 0 Then
            If Eintrag(1 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = -1 Then
                If (WS(1) >= 3 And WS(1) > WsAktuell) Then
                    WsAktuell = WS(1)
                    Wahl = 1
                End If
            End If

            If Eintrag(2 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = -1 Then
                If (WS(2) * 2 >= 6 And WS(2) * 2 > WsAktuell) Then
                    WsAktuell = WS(2) * 2
                    Wahl = 2
                End If
            End If

            If Eintrag(3 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = -1 Then
                If (WS(3) * 3 >= 9 And WS(3) * 3 > WsAktuell) Then
                    WsAktuell = WS(3) * 3
                    Wahl = 3
                End If
            End If

            If Eintrag(4 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = -1 Then
                If (WS(4) * 4 >= 12 And WS(4) * 4 > WsAktuell) Then
                    WsAktuell = WS(4) * 4
                    Wahl = 4
                End If
            End If

            If Eintrag(5 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = -1 Then
                If (WS(5) * 5 >= 15 And WS(5) * 5 > WsAktuell) Then
                    WsAktuell = WS(5) * 5
                    Wahl = 5
                End If
            End If

            If Eintrag(6 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = -1 Then
                If (WS(6) * 6 >= 18 And WS(6) * 6 > WsAktuell) Then
                    WsAktuell = WS(6) * 6
                    Wahl = 6
                End If
            End If
        End If

        ' Starting at 31, above the largest possible upper value of 30, lets any positive value
        ' become the first pick. The scan from sixes down to ones keeps the smallest value, and on
        ' a tie it keeps the higher face, because the comparison is strictly less.
        If Wahl = 0 Then
            WsAktuell = 31
            If Eintrag(6 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = -1 Then
                If (WS(6) * 6 < WsAktuell And WS(6) * 6 > 0) Then
                    WsAktuell = WS(6) * 6
                    Wahl = 6
                End If
            End If

            If Eintrag(5 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = -1 Then
                If (WS(5) * 5 < WsAktuell And WS(5) * 5 > 0) Then
                    WsAktuell = WS(5) * 5
                    Wahl = 5
                End If
            End If

            If Eintrag(4 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = -1 Then
                If (WS(4) * 4 < WsAktuell And WS(4) * 4 > 0) Then
                    WsAktuell = WS(4) * 4
                    Wahl = 4
                End If
            End If

            If Eintrag(3 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = -1 Then
                If (WS(3) * 3 < WsAktuell And WS(3) * 3 > 0) Then
                    WsAktuell = WS(3) * 3
                    Wahl = 3
                End If
            End If

            If Eintrag(2 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = -1 Then
                If (WS(2) * 2 < WsAktuell And WS(2) * 2 > 0) Then
                    WsAktuell = WS(2) * 2
                    Wahl = 2
                End If
            End If

            If Eintrag(1 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = -1 Then
                If (WS(1) * 1 < WsAktuell And WS(1) * 1 > 0) Then
                    WsAktuell = WS(1) * 1
                    Wahl = 1
                End If
            End If
        End If

        ' Chance takes the sum of the dice when nothing else qualified.
        If Wahl = 0 Then
            If Eintrag(16 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = -1 Then
                WsAktuell = erg
                Wahl = 16
            End If
        End If

        ' With nothing to score, the turn strikes a 0 in the first open box, checking lower boxes
        ' from chance down to three of a kind first and then sixes down to ones. Thirteen rounds
        ' per game guarantee that one open box is left.
        If Wahl = 0 Then
            For ss = 16 To 10 Step -1
                If Eintrag(ss + (Spiel - 1) * 19 + (Reihe - 1) * 114) = -1 Then
                    Eintrag(ss + (Spiel - 1) * 19 + (Reihe - 1) * 114) = 0
                    WertIstNull = True
                    Exit For
                End If
            Next
            If WertIstNull = False Then
                For ss = 6 To 1 Step -1
                    If Eintrag(ss + (Spiel - 1) * 19 + (Reihe - 1) * 114) = -1 Then
                        Eintrag(ss + (Spiel - 1) * 19 + (Reihe - 1) * 114) = 0
                        WertIstNull = True
                        Exit For
                    End If
                Next

            End If

        Else
            Eintrag(Wahl + (Spiel - 1) * 19 + (Reihe - 1) * 114) = WsAktuell

        End If

        ' Sums must be updated for this seat before NächsterSpieler changes Reihe.
        PunkteBerechnen()

        NächsterSpieler()

    End Sub

    ''' <summary>
    ''' Holds die 4 for the rest of the turn and shows its dark grey image. Clicks are ignored
    ''' before the first roll and during computer turns, and a held die can only be released when
    ''' NächsterSpieler resets the hold flags.
    ''' </summary>
    Private Sub PictureBox4_Click(sender As Object, e As EventArgs) Handles PictureBox4.Click
        If Wurf = 0 Or Reihe > Spieler Then Exit Sub
        WürfelAktiv4 = False
        PictureBox4.Image = Bitmap.FromFile(My.Application.Info.DirectoryPath + "\markierungen\dunkelgrau\Würfel" + CStr(Wurf4) + ".jpg")
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        If Wurf = 0 Or Reihe > Spieler Then Exit Sub
        WürfelAktiv1 = False
        PictureBox1.Image = Bitmap.FromFile(My.Application.Info.DirectoryPath + "\markierungen\dunkelgrau\Würfel" + CStr(Wurf1) + ".jpg")
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        If Wurf = 0 Or Reihe > Spieler Then Exit Sub
        WürfelAktiv2 = False
        PictureBox2.Image = Bitmap.FromFile(My.Application.Info.DirectoryPath + "\markierungen\dunkelgrau\Würfel" + CStr(Wurf2) + ".jpg")
    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        If Wurf = 0 Or Reihe > Spieler Then Exit Sub
        WürfelAktiv3 = False
        PictureBox3.Image = Bitmap.FromFile(My.Application.Info.DirectoryPath + "\markierungen\dunkelgrau\Würfel" + CStr(Wurf3) + ".jpg")
    End Sub

    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click
        If Wurf = 0 Or Reihe > Spieler Then Exit Sub
        WürfelAktiv5 = False
        PictureBox5.Image = Bitmap.FromFile(My.Application.Info.DirectoryPath + "\markierungen\dunkelgrau\Würfel" + CStr(Wurf5) + ".jpg")
    End Sub

    ''' <summary>
    ''' Disabling the button stops the options from being drawn twice for one roll, and
    ''' Button2_Click enables nothing here.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Button1.Enabled = False
        PunktMöglichkeitenAnzeigen()
    End Sub

    ''' <summary>
    ''' Shows, in RosyBrown, the score the current dice would give in every open box of the current
    ''' game. That colour is what makes a cell clickable in FeldKlick. Unlike the computer, a human
    ''' is offered every open box, including 0 where a pattern is missing.
    ''' </summary>
    Public Sub PunktMöglichkeitenAnzeigen()
        Dim WS(6) As Integer
        Dim Kleine As Boolean
        Dim Große As Boolean

        For x = 1 To 6
            WS(x) = 0
        Next

        Dim b2 As Boolean = False
        Dim b3 As Boolean = False
        Dim k4 As Boolean = False
        Dim k5 As Boolean = False
        Kleine = False
        Große = False

        WS(Wurf1) = WS(Wurf1) + 1
        WS(Wurf2) = WS(Wurf2) + 1
        WS(Wurf3) = WS(Wurf3) + 1
        WS(Wurf4) = WS(Wurf4) + 1
        WS(Wurf5) = WS(Wurf5) + 1

        For ss = 1 To 6
            If WS(ss) = 2 Then b2 = True
            If WS(ss) = 3 Then b3 = True
            If WS(ss) = 4 Then k4 = True
            If WS(ss) = 5 Then k5 = True
        Next

        If (WS(1) <> 0 And WS(2) <> 0 And WS(3) <> 0 And WS(4) <> 0) Then Kleine = True
        If (WS(2) <> 0 And WS(3) <> 0 And WS(4) <> 0 And WS(5) <> 0) Then Kleine = True
        If (WS(3) <> 0 And WS(4) <> 0 And WS(5) <> 0 And WS(6) <> 0) Then Kleine = True
        If (WS(1) <> 0 And WS(2) <> 0 And WS(3) <> 0 And WS(4) <> 0 And WS(5) <> 0) Then Große = True
        If (WS(2) <> 0 And WS(3) <> 0 And WS(4) <> 0 And WS(5) <> 0 And WS(6) <> 0) Then Große = True

        Dim erg As Integer
        erg = Wurf1 + Wurf2 + Wurf3 + Wurf4 + Wurf5

        ' Felder needs only the game offset, because the labels always show the current seat.
        ' Upper boxes show count times face, which can be 0.
        If Eintrag(1 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = -1 Then
            Felder(1 + (Spiel - 1) * 19).Text = WS(1)
            Felder(1 + (Spiel - 1) * 19).ForeColor = Color.RosyBrown
        End If

        If Eintrag(2 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = -1 Then
            Felder(2 + (Spiel - 1) * 19).Text = WS(2) * 2
            Felder(2 + (Spiel - 1) * 19).ForeColor = Color.RosyBrown
        End If

        If Eintrag(3 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = -1 Then
            Felder(3 + (Spiel - 1) * 19).Text = WS(3) * 3
            Felder(3 + (Spiel - 1) * 19).ForeColor = Color.RosyBrown
        End If

        If Eintrag(4 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = -1 Then
            Felder(4 + (Spiel - 1) * 19).Text = WS(4) * 4
            Felder(4 + (Spiel - 1) * 19).ForeColor = Color.RosyBrown
        End If

        If Eintrag(5 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = -1 Then
            Felder(5 + (Spiel - 1) * 19).Text = WS(5) * 5
            Felder(5 + (Spiel - 1) * 19).ForeColor = Color.RosyBrown
        End If

        If Eintrag(6 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = -1 Then
            Felder(6 + (Spiel - 1) * 19).Text = WS(6) * 6
            Felder(6 + (Spiel - 1) * 19).ForeColor = Color.RosyBrown
        End If

        ' Same qualifying rules as Eintragen. Three of a kind and four of a kind score the sum of
        ' all dice, so 4, 4, 4, 4, 2 offers 18 in both boxes.
        If Eintrag(10 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = -1 Then
            If (b3 = True Or k4 = True Or k5 = True) Then
                Felder(10 + (Spiel - 1) * 19).Text = erg
                Felder(10 + (Spiel - 1) * 19).ForeColor = Color.RosyBrown
            Else
                Felder(10 + (Spiel - 1) * 19).Text = 0
                Felder(10 + (Spiel - 1) * 19).ForeColor = Color.RosyBrown
            End If
        End If

        If Eintrag(11 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = -1 Then
            If (k4 = True Or k5 = True) Then
                Felder(11 + (Spiel - 1) * 19).Text = erg
                Felder(11 + (Spiel - 1) * 19).ForeColor = Color.RosyBrown
            Else
                Felder(11 + (Spiel - 1) * 19).Text = 0
                Felder(11 + (Spiel - 1) * 19).ForeColor = Color.RosyBrown
            End If
        End If

        If Eintrag(12 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = -1 Then
            If (b2 = True And b3 = True) Or k5 = True Then
                Felder(12 + (Spiel - 1) * 19).Text = 25
                Felder(12 + (Spiel - 1) * 19).ForeColor = Color.RosyBrown
            Else
                Felder(12 + (Spiel - 1) * 19).Text = 0
                Felder(12 + (Spiel - 1) * 19).ForeColor = Color.RosyBrown
            End If
        End If

        If Eintrag(13 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = -1 Then
            If Kleine = True Then
                Felder(13 + (Spiel - 1) * 19).Text = 30
                Felder(13 + (Spiel - 1) * 19).ForeColor = Color.RosyBrown
            Else
                Felder(13 + (Spiel - 1) * 19).Text = 0
                Felder(13 + (Spiel - 1) * 19).ForeColor = Color.RosyBrown
            End If
        End If

        If Eintrag(14 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = -1 Then
            If Große = True Then
                Felder(14 + (Spiel - 1) * 19).Text = 40
                Felder(14 + (Spiel - 1) * 19).ForeColor = Color.RosyBrown
            Else
                Felder(14 + (Spiel - 1) * 19).Text = 0
                Felder(14 + (Spiel - 1) * 19).ForeColor = Color.RosyBrown
            End If
        End If

        If Eintrag(15 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = -1 Then
            If k5 = True Then
                Felder(15 + (Spiel - 1) * 19).Text = 50
                Felder(15 + (Spiel - 1) * 19).ForeColor = Color.RosyBrown
            Else
                Felder(15 + (Spiel - 1) * 19).Text = 0
                Felder(15 + (Spiel - 1) * 19).ForeColor = Color.RosyBrown
            End If
        Else
            ' Same extra Kniffel count as in Eintragen, but for humans it is counted in
            ' FeldKlick, when a box is chosen, not here.
        End If

        ' Chance is offered whenever it is open.
        If Eintrag(16 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = -1 Then
            Felder(16 + (Spiel - 1) * 19).Text = erg
            Felder(16 + (Spiel - 1) * 19).ForeColor = Color.RosyBrown
        End If

    End Sub

    ''' <summary>
    ''' Commits a human's choice. Only a cell that PunktMöglichkeitenAnzeigen coloured RosyBrown is
    ''' accepted, and its displayed value is stored for the current seat before the turn passes on.
    ''' </summary>
    Public Sub FeldKlick(sender As Object, e As EventArgs)
        Dim Feldnr As Integer

        For x = 1 To 114
            If sender Is Felder(x) Then
                Feldnr = x
                Exit For
            End If
        Next

        ' Blue cells are filled boxes, sums or stale cells, so clicks on them are ignored.
        If Felder(Feldnr).ForeColor <> Color.RosyBrown Then Exit Sub
        ' This mirrors the computer's extra Kniffel rule: five equal faces while the Kniffel box
        ' is already filled add one count, whichever box the player picks.
        If Eintrag(15 + (Spiel - 1) * 19 + (Reihe - 1) * 114) <> -1 And Wurf1 = Wurf2 And Wurf2 = Wurf3 And Wurf3 = Wurf4 And Wurf4 = Wurf5 Then ExtraKniffel(Reihe) = ExtraKniffel(Reihe) + 1
        ' Feldnr already includes the game offset, so only the seat offset is added.
        Eintrag(Feldnr + (Reihe - 1) * 114) = Val(Felder(Feldnr).Text)
        PunkteBerechnen()

        NächsterSpieler()

    End Sub

    ''' <summary>
    ''' Recomputes the six derived rows of the current game for the current seat from its filled
    ''' boxes, ignoring empty ones. Row 7 is the upper sum, row 8 the bonus, row 9 the upper total,
    ''' row 17 the lower sum, row 18 the upper total again and row 19 the grand total.
    ''' </summary>
    Public Sub PunkteBerechnen()

        Dim Summe1 As Integer = 0
        Dim Summe2 As Integer = 0

        For x = 1 To 6
            If Eintrag(x + (Spiel - 1) * 19 + (Reihe - 1) * 114) <> -1 Then Summe1 = Summe1 + Eintrag(x + (Spiel - 1) * 19 + (Reihe - 1) * 114)
        Next

        Eintrag(7 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = Summe1
        ' The bonus needs at least 63 in the upper section. For example, 3 + 6 + 9 + 12 + 15 + 18
        ' = 63 gives a bonus of 35, and rows 9 and 18 hold 98.
        If Summe1 >= 63 Then
            Eintrag(8 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = 35
            Summe1 = Summe1 + 35
        Else
            Eintrag(8 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = 0
        End If

        Eintrag(9 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = Summe1

        For x = 10 To 16
            If Eintrag(x + (Spiel - 1) * 19 + (Reihe - 1) * 114) <> -1 Then Summe2 = Summe2 + Eintrag(x + (Spiel - 1) * 19 + (Reihe - 1) * 114)
        Next

        Eintrag(17 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = Summe2
        Eintrag(18 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = Summe1

        Eintrag(19 + (Spiel - 1) * 19 + (Reihe - 1) * 114) = Summe2 + Summe1

    End Sub

    ''' <summary>
    ''' Chooses which dice a computer player holds before its next roll, then rolls. Dice held in an
    ''' earlier roll stay held, because nothing here sets a WürfelAktiv flag back to True.
    ''' </summary>
    Public Sub GegnerSpielzug()
        Dim WS(6) As Integer
        Dim Kleine As Boolean
        Dim Große As Boolean
        Dim HäufigkeitGefunden As Integer
        Dim Häufigkeit As Integer
        Dim WertHäufigkeit As Integer
        Dim GehaltenerWert(6) As Boolean
        Dim GleicheEintragungen As Boolean

        For x = 1 To 6
            WS(x) = 0
            GehaltenerWert(x) = False
        Next

        HäufigkeitGefunden = 0

        Dim b2 As Boolean = False
        Dim b3 As Boolean = False
        Dim k4 As Boolean = False
        Dim k5 As Boolean = False
        Kleine = False
        Große = False

        WS(Wurf1) = WS(Wurf1) + 1
        WS(Wurf2) = WS(Wurf2) + 1
        WS(Wurf3) = WS(Wurf3) + 1
        WS(Wurf4) = WS(Wurf4) + 1
        WS(Wurf5) = WS(Wurf5) + 1

        For ss = 1 To 6
            If WS(ss) = 2 Then b2 = True
            If WS(ss) = 3 Then b3 = True
            If WS(ss) = 4 Then k4 = True
            If WS(ss) = 5 Then k5 = True
        Next

        ' HäufigkeitGefunden is the number of distinct faces showing, from 1 to 5.
        For ss = 1 To 6
            If WS(ss) <> 0 Then HäufigkeitGefunden = HäufigkeitGefunden + 1
        Next

        If (WS(1) <> 0 And WS(2) <> 0 And WS(3) <> 0 And WS(4) <> 0) Then Kleine = True
        If (WS(2) <> 0 And WS(3) <> 0 And WS(4) <> 0 And WS(5) <> 0) Then Kleine = True
        If (WS(3) <> 0 And WS(4) <> 0 And WS(5) <> 0 And WS(6) <> 0) Then Kleine = True
        If (WS(1) <> 0 And WS(2) <> 0 And WS(3) <> 0 And WS(4) <> 0 And WS(5) <> 0) Then Große = True
        If (WS(2) <> 0 And WS(3) <> 0 And WS(4) <> 0 And WS(5) <> 0 And WS(6) <> 0) Then Große = True

        Dim erg As Integer
        erg = Wurf1 + Wurf2 + Wurf3 + Wurf4 + Wurf5

        ' Once both straight boxes are filled, the computer stops chasing straights and always
        ' collects its most frequent face.
        If Eintrag(13 + (Spiel - 1) * 19 + (Reihe - 1) * 114) <> -1 And Eintrag(14 + (Spiel - 1) * 19 + (Reihe - 1) * 114) <> -1 Then
            GleicheEintragungen = True
        Else
            GleicheEintragungen = False
        End If

        ' Marks faces already held, so the straight branches hold at most one die per face.
        If WürfelAktiv1 = False Then GehaltenerWert(Wurf1) = True
        If WürfelAktiv2 = False Then GehaltenerWert(Wurf2) = True
        If WürfelAktiv3 = False Then GehaltenerWert(Wurf3) = True
        If WürfelAktiv4 = False Then GehaltenerWert(Wurf4) = True
        If WürfelAktiv5 = False Then GehaltenerWert(Wurf5) = True

        ' With three or fewer distinct faces, all dice of the most frequent face are held. On
        ' equal counts the lower face wins, because the comparison is strictly greater. For
        ' example, 2, 2, 5, 5, 6 holds the two 2s.
        If (HäufigkeitGefunden <= 3 Or GleicheEintragungen = True) Then

            WertHäufigkeit = 0
            Häufigkeit = 0
            For ss = 1 To 6
                If WS(ss) > Häufigkeit Then
                    Häufigkeit = WS(ss)
                    WertHäufigkeit = ss
                End If
            Next

            If Wurf1 = WertHäufigkeit Then
                WürfelAktiv1 = False
                PictureBox1.Image = Bitmap.FromFile(My.Application.Info.DirectoryPath + "\markierungen\dunkelgrau\Würfel" + CStr(Wurf1) + ".jpg")
            End If

            If Wurf2 = WertHäufigkeit Then
                WürfelAktiv2 = False
                PictureBox2.Image = Bitmap.FromFile(My.Application.Info.DirectoryPath + "\markierungen\dunkelgrau\Würfel" + CStr(Wurf2) + ".jpg")
            End If

            If Wurf3 = WertHäufigkeit Then
                WürfelAktiv3 = False
                PictureBox3.Image = Bitmap.FromFile(My.Application.Info.DirectoryPath + "\markierungen\dunkelgrau\Würfel" + CStr(Wurf3) + ".jpg")
            End If

            If Wurf4 = WertHäufigkeit Then
                WürfelAktiv4 = False
                PictureBox4.Image = Bitmap.FromFile(My.Application.Info.DirectoryPath + "\markierungen\dunkelgrau\Würfel" + CStr(Wurf4) + ".jpg")
            End If

            If Wurf5 = WertHäufigkeit Then
                WürfelAktiv5 = False
                PictureBox5.Image = Bitmap.FromFile(My.Application.Info.DirectoryPath + "\markierungen\dunkelgrau\Würfel" + CStr(Wurf5) + ".jpg")
            End If

        Else
            ' With four distinct faces forming a small straight, one die of each face is held and
            ' the duplicate is rolled again. With five distinct faces forming a large straight,
            ' all are held. Any other mix, such as 1, 2, 3, 5, 6, holds nothing new.
            Select Case HäufigkeitGefunden
                Case 4

                    If Kleine = True Then
                        If GehaltenerWert(Wurf1) = False Then
                            GehaltenerWert(Wurf1) = True
                            WürfelAktiv1 = False
                            PictureBox1.Image = Bitmap.FromFile(My.Application.Info.DirectoryPath + "\markierungen\dunkelgrau\Würfel" + CStr(Wurf1) + ".jpg")
                        End If

                        If GehaltenerWert(Wurf2) = False Then
                            GehaltenerWert(Wurf2) = True
                            WürfelAktiv2 = False
                            PictureBox2.Image = Bitmap.FromFile(My.Application.Info.DirectoryPath + "\markierungen\dunkelgrau\Würfel" + CStr(Wurf2) + ".jpg")
                        End If

                        If GehaltenerWert(Wurf3) = False Then
                            GehaltenerWert(Wurf3) = True
                            WürfelAktiv3 = False
                            PictureBox3.Image = Bitmap.FromFile(My.Application.Info.DirectoryPath + "\markierungen\dunkelgrau\Würfel" + CStr(Wurf3) + ".jpg")
                        End If

                        If GehaltenerWert(Wurf4) = False Then
                            GehaltenerWert(Wurf4) = True
                            WürfelAktiv4 = False
                            PictureBox4.Image = Bitmap.FromFile(My.Application.Info.DirectoryPath + "\markierungen\dunkelgrau\Würfel" + CStr(Wurf4) + ".jpg")
                        End If

                        If GehaltenerWert(Wurf5) = False Then
                            GehaltenerWert(Wurf5) = True
                            WürfelAktiv5 = False
                            PictureBox5.Image = Bitmap.FromFile(My.Application.Info.DirectoryPath + "\markierungen\dunkelgrau\Würfel" + CStr(Wurf5) + ".jpg")
                        End If


                    End If

                Case 5

                    If Große = True Then
                        If GehaltenerWert(Wurf1) = False Then
                            GehaltenerWert(Wurf1) = True
                            WürfelAktiv1 = False
                            PictureBox1.Image = Bitmap.FromFile(My.Application.Info.DirectoryPath + "\markierungen\dunkelgrau\Würfel" + CStr(Wurf1) + ".jpg")
                        End If

                        If GehaltenerWert(Wurf2) = False Then
                            GehaltenerWert(Wurf2) = True
                            WürfelAktiv2 = False
                            PictureBox2.Image = Bitmap.FromFile(My.Application.Info.DirectoryPath + "\markierungen\dunkelgrau\Würfel" + CStr(Wurf2) + ".jpg")
                        End If

                        If GehaltenerWert(Wurf3) = False Then
                            GehaltenerWert(Wurf3) = True
                            WürfelAktiv3 = False
                            PictureBox3.Image = Bitmap.FromFile(My.Application.Info.DirectoryPath + "\markierungen\dunkelgrau\Würfel" + CStr(Wurf3) + ".jpg")
                        End If

                        If GehaltenerWert(Wurf4) = False Then
                            GehaltenerWert(Wurf4) = True
                            WürfelAktiv4 = False
                            PictureBox4.Image = Bitmap.FromFile(My.Application.Info.DirectoryPath + "\markierungen\dunkelgrau\Würfel" + CStr(Wurf4) + ".jpg")
                        End If

                        If GehaltenerWert(Wurf5) = False Then
                            GehaltenerWert(Wurf5) = True
                            WürfelAktiv5 = False
                            PictureBox5.Image = Bitmap.FromFile(My.Application.Info.DirectoryPath + "\markierungen\dunkelgrau\Würfel" + CStr(Wurf5) + ".jpg")
                        End If


                    End If

            End Select
        End If

        ' Every path ends in another roll, and WurfAuswertung stops the computer after the third.
        Würfeln()
    End Sub

    ''' <summary>
    ''' Spielzeit counts ticks, so its unit depends on Timer2's interval.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Spielzeit = Spielzeit + 1
    End Sub

    ''' <summary>
    ''' Closing is cancelled for as long as Gewinner is 0, so the form stays open until Auswertung
    ''' has named a winner.
    ''' </summary>
    Private Sub SpielKniffel_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub
End Class
