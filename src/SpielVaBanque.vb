''' <summary>
''' Runs a dice game in which each seat throws five dice in turn, one at a time. The first die sets
''' the score, and each later die is combined with it by one of four operators, each usable once per
''' turn. NächsterSpieler moves to the next die or seat, Würfeln and Timer1_Tick animate a throw,
''' and WurfAuswertung either enables the operator buttons for a human or applies the computer's
''' fixed choice, then calls NächsterSpieler again. After the last seat, Auswertung pays the best
''' score one chip from every active seat, removes seats without chips and restarts the round until
''' one remains. Reihe, Wurf, Gewürfelt and the Opperator flags are shared across all of these.
''' </summary>
Public Class SpielVaBanque

    ''' <summary>
    ''' Number of human seats: seats 1 to Spieler get the throw button, and the following Gegner
    ''' seats are played automatically.
    ''' </summary>
    Public Spieler As Int32
    Public Gegner As Int32
    Public SpielerName(15) As String
    ''' <summary>
    ''' Indexed by seat from 1. Load does not clear it, and Auswertung sets it once a seat has no
    ''' chips left; after that NächsterSpieler skips the seat and scoring ignores it.
    ''' </summary>
    Public Ausgeschieden(15) As Boolean
    ''' <summary>
    ''' Counts Timer2 ticks. The timer runs while dice fly and during computer turns, but is
    ''' switched off while a human seat has yet to press the throw button.
    ''' </summary>
    Public Spielzeit As Int32
    ''' <summary>
    ''' Seat index of the game winner, 0 while play goes on; SpielVaBanque_Closing cancels every
    ''' close while it is 0.
    ''' </summary>
    Public Gewinner As Int32

    ''' <summary>
    ''' Chip icons for the seat on turn, using indices 1 to 44, so no more than 44 are ever shown.
    ''' </summary>
    Dim Chips(44) As PictureBox
    Dim Reihe As Int32
    Dim Punkte(15) As Int32
    ''' <summary>
    ''' Chips per seat, 8 at the start; a seat that reaches 0 is eliminated.
    ''' </summary>
    Dim SpielerChips(15) As Int32
    ''' <summary>
    ''' Die number within the current turn, 1 to 5; NächsterSpieler treats reaching 6 as the start
    ''' of the next seat's turn.
    ''' </summary>
    Dim Wurf As Int32
    ''' <summary>
    ''' Per-turn availability of +, -, * and / at indices 1 to 4, driving Button1, Button3, Button4
    ''' and Button5. Dice 2 to 5 each use one, so on the fifth die exactly one is still True.
    ''' </summary>
    Dim Opperator(4) As Boolean
    ''' <summary>
    ''' Horizontal drift per die. Each die's start Left plus its drift bounds spans 0 to 268, e.g.
    ''' 96 - 96 = 0 and 96 + 172 = 268.
    ''' </summary>
    Dim xNeigung1 As Int32
    Dim xNeigung2 As Int32
    Dim xNeigung3 As Int32
    Dim xNeigung4 As Int32
    Dim xNeigung5 As Int32
    ''' <summary>
    ''' Animation step: ticks 1 to 26 move the die, 27 to 36 hold it, and 37 ends the throw.
    ''' </summary>
    Dim xSchritt As Int32
    ''' <summary>
    ''' Last face drawn for each die during its flight, which is the value that gets scored.
    ''' </summary>
    Dim Wurf1 As Integer
    Dim Wurf2 As Integer
    Dim Wurf3 As Integer
    Dim Wurf4 As Int32
    Dim Wurf5 As Integer
    ''' <summary>
    ''' Value of the die just landed, read by WurfAuswertung and the operator buttons.
    ''' </summary>
    Dim Gewürfelt As Int32

    Private Sub SpielVaBanque_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Reihe = 1
        Spielzeit = 0
        Gewinner = 0
        Wurf = 0

        ' Chips are laid out ten per row at 26 px: chip 11 gets Top 78 + Int(10 / 10) * 26 = 104
        ' and Left 5.
        For n = 1 To 44
            Chips(n) = New PictureBox
            Chips(n).SizeMode = PictureBoxSizeMode.StretchImage
            Chips(n).Width = 26
            Chips(n).Height = 26
            Chips(n).BackColor = Color.White
            Chips(n).Image = Image.FromFile(My.Application.Info.DirectoryPath & "\material\chip.ico")
            Chips(n).Top = 78 + Int((n - 1) / 10) * 26
            Chips(n).Left = 5 + ((n - 1) Mod 10) * 26
            Chips(n).Visible = False
            GroupBox2.Controls.Add(Chips(n))
        Next

        For n = 1 To 15
            Punkte(n) = 0
            SpielerChips(n) = 8
        Next

        For n = 1 To 4
            Opperator(n) = True
        Next

        ' Wurf is 0 here, so this call raises it to 1 and starts seat 1's first die without
        ' changing Reihe.
        NächsterSpieler()
    End Sub


    Sub NächsterSpieler()
        Wurf += 1
        ' Passing die 5 moves to the next seat that is not eliminated. Running past the last seat
        ' hands over to Auswertung, and this call ends there.
        If Wurf = 6 Then
            Do
                Reihe += 1
                If Reihe > Spieler + Gegner Then
                    Auswertung()
                    Exit Sub
                End If
            Loop While Ausgeschieden(Reihe)
            Wurf = 1

            For n = 1 To 4
                Opperator(n) = True
            Next
        End If

        SpielerdatenAnzeigen()

        ' Used operators are shown dark gray; unused ones take the throw button's color.
        If Opperator(1) = False Then
            Button1.BackColor = Color.DarkGray
        Else
            Button1.BackColor = Button2.BackColor
        End If
        If Opperator(2) = False Then
            Button3.BackColor = Color.DarkGray
        Else
            Button3.BackColor = Button2.BackColor
        End If
        If Opperator(3) = False Then
            Button4.BackColor = Color.DarkGray
        Else
            Button4.BackColor = Button2.BackColor
        End If
        If Opperator(4) = False Then
            Button5.BackColor = Color.DarkGray
        Else
            Button5.BackColor = Button2.BackColor
        End If

        ' Operator buttons stay off here and are enabled by WurfAuswertung once the die lands.
        If Reihe <= Spieler Then
            Button2.Enabled = True
            Button1.Enabled = False
            Button3.Enabled = False
            Button4.Enabled = False
            Button5.Enabled = False
            Timer2.Enabled = False
        Else
            Button2.Enabled = False
            Button1.Enabled = False
            Button3.Enabled = False
            Button4.Enabled = False
            Button5.Enabled = False
            Timer2.Enabled = True

            ' A computer seat throws at once, and its turn chains through Timer1_Tick and
            ' WurfAuswertung back into this method.
            Würfeln()
        End If
    End Sub


    Sub Auswertung()
        Dim spName As Int32
        Dim spAusgeschieden As Int32
        Dim Punktemax As Int32 = Int32.MinValue
        Dim n As Int32

        'Wer hat die meisten Augen?
        For n = 1 To Spieler + Gegner
            If Ausgeschieden(n) = False Then
                ' The strict comparison gives a tie to the lowest seat number. Scores can be
                ' negative, which is why the search starts from MinValue.
                If Punkte(n) > Punktemax Then
                    Punktemax = Punkte(n)
                    spName = n
                End If
            End If
        Next
        MsgBox(SpielerName(spName) & " gewinnt diese Runde.")

        'Chips verteilen
        For n = 1 To Spieler + Gegner
            If Ausgeschieden(n) = False Then
                ' Every active seat, the winner included, pays one chip and the winner receives
                ' one per active seat. The winner's own count is checked only after both steps, so
                ' with three active seats the winner gains 2 and cannot be eliminated here.
                SpielerChips(n) -= 1
                SpielerChips(spName) += 1
                If SpielerChips(n) = 0 Then
                    MsgBox(SpielerName(n) & " hat keine Chips mehr und scheidet aus.")
                    Ausgeschieden(n) = True
                End If
            End If
        Next

        'Ist jemand als letzter übrig? - Wenn nicht mach weiter mit Neustart
        spAusgeschieden = 0
        For n = 1 To Spieler + Gegner
            If Ausgeschieden(n) = False Then
                spAusgeschieden += 1
                spName = n
            End If
        Next
        ' One seat left ends the game. Gewinner is set first so that Me.Close passes the Closing
        ' check.
        If spAusgeschieden = 1 Then
            Gewinner = spName
            MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
            Me.Close()
        Else
            'neustart
            Reihe = 0
            Gewinner = 0
            ' With Reihe 0 and Wurf 5, NächsterSpieler raises Wurf to 6, moves Reihe to the first
            ' seat not eliminated and sets Wurf back to 1.
            Wurf = 5
            For n = 1 To 15
                Punkte(n) = 0
            Next
            For n = 1 To 4
                Opperator(n) = True
            Next
            NächsterSpieler()
        End If
    End Sub


    Sub SpielerdatenAnzeigen()
        Label1.Text = SpielerName(Reihe)
        Label2.Text = Punkte(Reihe)
        Dim SichtbareChips As Int32

        SichtbareChips = Math.Min(SpielerChips(Reihe), 44)
        For n = 1 To SichtbareChips
            Chips(n).Visible = True
        Next

        ' Hides the chips above the seat's count; with 44 or more chips this range is empty.
        For n = SpielerChips(Reihe) + 1 To 44
            Chips(n).Visible = False
        Next
    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Würfeln()
    End Sub


    ''' <summary>
    ''' Shows dice 1 to Wurf, puts only the current die back at its start spot and starts Timer1 for
    ''' its flight.
    ''' </summary>
    Sub Würfeln()

        Button2.Enabled = False
        Timer2.Enabled = True

        If Wurf >= 1 Then
            PictureBox1.Visible = True
        Else
            PictureBox1.Visible = False
        End If
        If Wurf >= 2 Then
            PictureBox2.Visible = True
        Else
            PictureBox2.Visible = False
        End If
        If Wurf >= 3 Then
            PictureBox3.Visible = True
        Else
            PictureBox3.Visible = False
        End If
        If Wurf >= 4 Then
            PictureBox4.Visible = True
        Else
            PictureBox4.Visible = False
        End If
        If Wurf >= 5 Then
            PictureBox5.Visible = True
        Else
            PictureBox5.Visible = False
        End If

        If Wurf = 1 Then
            PictureBox1.Left = 58
            PictureBox1.Top = 262
        End If
        If Wurf = 2 Then
            Me.PictureBox2.Left = 96
            Me.PictureBox2.Top = 262
        End If
        If Wurf = 3 Then
            PictureBox3.Left = 134
            PictureBox3.Top = 262
        End If
        If Wurf = 4 Then
            PictureBox4.Left = 172
            PictureBox4.Top = 262
        End If
        If Wurf = 5 Then
            PictureBox5.Left = 210
            PictureBox5.Top = 262
        End If


        ' Drift is drawn for all five dice, but Timer1_Tick reads only the one for the current
        ' die.
        xNeigung1 = Zufallszahl(-58, 210)
        xNeigung2 = Zufallszahl(-96, 172)
        xNeigung3 = Zufallszahl(-134, 134)
        xNeigung4 = Zufallszahl(-172, 96)
        xNeigung5 = Zufallszahl(-210, 58)
        xSchritt = 0
        Timer1.Enabled = True
    End Sub


    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        xSchritt += 1
        Select Case xSchritt
            Case 1 To 26
                If Wurf = 1 Then
                    Wurf1 = Zufallszahl(1, 6)
                    BildSetzen(PictureBox1, My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf1 & ".jpg")
                    ' Die 1 rises 10 px per tick, 260 px in all from Top 262 to 2. Later dice rise
                    ' 8, 6, 4 and 2 px per tick, so they land lower.
                    PictureBox1.Top = PictureBox1.Top - 10
                    ' The / yields a Double, so Left moves by drift * step / 26 and reaches start
                    ' plus the full drift at step 26, rounded when stored.
                    PictureBox1.Left = 58 + xNeigung1 / 26 * xSchritt
                End If
                If Wurf = 2 Then
                    Wurf2 = Zufallszahl(1, 6)
                    BildSetzen(PictureBox2, My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf2 & ".jpg")
                    PictureBox2.Top = PictureBox2.Top - 8
                    PictureBox2.Left = 96 + xNeigung2 / 26 * xSchritt
                End If
                If Wurf = 3 Then
                    Wurf3 = Zufallszahl(1, 6)
                    BildSetzen(PictureBox3, My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf3 & ".jpg")
                    PictureBox3.Top = PictureBox3.Top - 6
                    PictureBox3.Left = 134 + xNeigung3 / 26 * xSchritt
                End If
                If Wurf = 4 Then
                    Wurf4 = Zufallszahl(1, 6)
                    BildSetzen(PictureBox4, My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf4 & ".jpg")
                    PictureBox4.Top = PictureBox4.Top - 4
                    PictureBox4.Left = 172 + xNeigung4 / 26 * xSchritt
                End If
                If Wurf = 5 Then
                    Wurf5 = Zufallszahl(1, 6)
                    BildSetzen(PictureBox5, My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf5 & ".jpg")
                    PictureBox5.Top = PictureBox5.Top - 2
                    PictureBox5.Left = 210 + xNeigung5 / 26 * xSchritt
                End If
            Case 37
                Timer1.Enabled = False
                WurfAuswertung()
        End Select
    End Sub

    Sub WurfAuswertung()
        Dim Wertx As Boolean

        ' The landed die is redrawn from the dark gray marking images.
        If Wurf = 1 Then
            Punkte(Reihe) = Wurf1
            PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf1 & ".jpg")
            NächsterSpieler()
        Else
            If Wurf = 2 Then Gewürfelt = Wurf2
            If Wurf = 3 Then Gewürfelt = Wurf3
            If Wurf = 4 Then Gewürfelt = Wurf4
            If Wurf = 5 Then Gewürfelt = Wurf5

            Button1.Enabled = Opperator(1)
            Button3.Enabled = Opperator(2)
            Button4.Enabled = Opperator(3)
            ' Division is offered only when the score divides evenly and this is not the last die;
            ' a score of 7 with a 2 leaves it off. Before die 5 at least two operators remain, so
            ' some other button is still enabled.
            Button5.Enabled = (Opperator(4)) And (Punkte(Reihe) Mod Gewürfelt = 0) And (Wurf < 5)

            ' On the fifth die division may be the only operator left, so it is allowed even when
            ' it does not divide evenly.
            If Wurf = 5 And Opperator(4) = True Then Button5.Enabled = True

            If Wurf = 2 Then PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf2 & ".jpg")
            If Wurf = 3 Then PictureBox3.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf3 & ".jpg")
            If Wurf = 4 Then PictureBox4.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf4 & ".jpg")
            If Wurf = 5 Then PictureBox5.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf5 & ".jpg")

            ' Computer seats: Wertx records that an operator was applied. A 1 prefers /, which
            ' leaves the score unchanged, up to 3 prefers -, up to 5 prefers +, and 6 prefers *.
            ' If that operator is spent, a 1 falls through to the next preferences, and otherwise
            ' the first unused of +, -, *, / is taken.
            If Reihe > Spieler Then

                Wertx = False
                If Gewürfelt = 1 Then
                    If Opperator(4) = True Then
                        Wertx = True
                        Opperator(4) = False
                        Punkte(Reihe) = Int(Punkte(Reihe) / Gewürfelt)
                    End If
                End If
                If Gewürfelt <= 3 And Wertx = False Then
                    If Opperator(2) = True Then
                        Wertx = True
                        Opperator(2) = False
                        Punkte(Reihe) = Int(Punkte(Reihe) - Gewürfelt)
                    End If
                End If
                If Gewürfelt <= 5 And Wertx = False Then
                    If Opperator(1) = True Then
                        Wertx = True
                        Opperator(1) = False
                        Punkte(Reihe) = Int(Punkte(Reihe) + Gewürfelt)
                    End If
                End If
                If Gewürfelt = 6 And Wertx = False Then
                    If Opperator(3) = True Then
                        Wertx = True
                        Opperator(3) = False
                        Punkte(Reihe) = Int(Punkte(Reihe) * Gewürfelt)
                    End If
                End If
                If Wertx = False And Opperator(1) = True Then
                    Punkte(Reihe) = Int(Punkte(Reihe) + Gewürfelt)
                    Opperator(1) = False
                    Wertx = True
                End If
                If Wertx = False And Opperator(2) = True Then
                    Punkte(Reihe) = Int(Punkte(Reihe) - Gewürfelt)
                    Opperator(2) = False
                    Wertx = True
                End If
                If Wertx = False And Opperator(3) = True Then
                    Punkte(Reihe) = Int(Punkte(Reihe) * Gewürfelt)
                    Opperator(3) = False
                    Wertx = True
                End If
                If Wertx = False And Opperator(4) = True Then
                    ' Int floors the Double quotient, so negative scores round down: -7 / 2 = -3.5
                    ' becomes -4, and 7 / 2 becomes 3.
                    Punkte(Reihe) = Int(Punkte(Reihe) / Gewürfelt)
                    Opperator(4) = False
                End If

                ' Human seats skip this block and wait for an operator button, which calls
                ' NächsterSpieler itself.
                NächsterSpieler()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each operator button applies its operation to the score with Gewürfelt, marks it used for
    ''' this seat's turn and moves to the next die.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Punkte(Reihe) = Int(Punkte(Reihe) + Gewürfelt)
        Opperator(1) = False
        NächsterSpieler()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Punkte(Reihe) = Int(Punkte(Reihe) - Gewürfelt)
        Opperator(2) = False
        NächsterSpieler()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Punkte(Reihe) = Int(Punkte(Reihe) * Gewürfelt)
        Opperator(3) = False
        NächsterSpieler()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Punkte(Reihe) = Int(Punkte(Reihe) / Gewürfelt)
        Opperator(4) = False
        NächsterSpieler()
    End Sub


    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Spielzeit += 1
    End Sub

    ''' <summary>
    ''' Blocks every attempt to close the window until Auswertung has set Gewinner.
    ''' </summary>
    Private Sub SpielVaBanque_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub

End Class
