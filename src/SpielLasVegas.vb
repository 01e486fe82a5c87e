''' <summary>
''' Runs a round-based dice game for up to 15 seats, where seats numbered above Spieler are played
''' by the computer. Load builds the chip display, gives every seat 8 chips and calls
''' NächsterSpieler, which collects the ante, advances turn and throw, and then either waits for
''' Button2 or rolls by itself. Würfeln starts Timer1, whose ticks animate the dice; on tick 37 it
''' calls WurfAuswertung, which scores the throw and calls NächsterSpieler again. When the last seat
''' has thrown twice, Rundenwertung pays out the pot and either starts a new round or ends the game.
''' Spieler, Gegner, Spielername and Ausgeschieden are only read here, so they must be set before
''' Load runs.
''' </summary>
Public Class SpielLasVegas
    ''' <summary>
    ''' Index of the seat whose turn it is, counted from 1; 0 means the current round has not yet
    ''' collected its ante.
    ''' </summary>
    Dim Reihe As Integer
    Public Spielzeit, Gewinner As Integer
    Public Spieler, Gegner As Integer
    Public Spielername(15) As String
    ''' <summary>
    ''' Wurf is 1 for the two-dice throw and 2 for the single multiplier throw; it reaches 3 only
    ''' briefly, to move on to the next seat. xSchritt counts Timer1 ticks within one animation.
    ''' </summary>
    Dim xNeigung1, xNeigung2, xNeigung3, xSchritt, Wurf1, Wurf2, Wurf3, Wurf As Integer
    ''' <summary>
    ''' Ereignis holds each seat's score for the current round and is cleared per round, while
    ''' SpielerChips carries over between rounds.
    ''' </summary>
    Dim Ereignis(15), SpielerChips(15) As Integer
    Dim Chips(120) As PictureBox
    Dim BestSpieler, BestPunkte, Pot As Integer 'Adressieren das momentan beste Spielergebnis.
    Public Ausgeschieden(15) As Boolean

    Sub NächsterSpieler()
        ' At the start of a round every active seat pays one chip into the pot, so four active
        ' seats make a pot of 4.
        If Reihe = 0 Then
            For i = 1 To Spieler + Gegner
                If Ausgeschieden(i) = False Then
                    Pot += 1
                    SpielerChips(i) -= 1
                End If
            Next
            Reihe = 1
        End If
        Wurf += 1
        ' Each seat throws twice, with Wurf going 1 then 2; the third increment moves to the next
        ' active seat, and running past the last seat ends the round.
        If Wurf = 3 Then
            Do
                Reihe += 1
                If Reihe > Spieler + Gegner Then
                    'Spielende
                    Rundenwertung()
                    Exit Sub
                End If
            Loop Until Ausgeschieden(Reihe) = False
            Wurf = 1
        End If
        SpielerdatenAnzeigen()

        ' Timer2 runs only during computer turns, so Spielzeit advances only then.
        If Reihe > Spieler Then 'Computerspieler ist dran!
            Button2.Enabled = False
            Timer2.Enabled = True
            Würfeln()
        Else 'Ein Mensch ist dran!
            Button2.Enabled = True
            Timer2.Enabled = False

        End If

    End Sub

    Sub SpielerdatenAnzeigen()
        Label1.Text = Spielername(Reihe)
        Label5.Text = "Wurf " & Wurf
        Label2.Text = "Bestes Ergebnis: " & Spielername(BestSpieler)
        Label3.Text = "Punkte: " & BestPunkte
        ' Shows the first SpielerChips(Reihe) chips of the 120-chip grid and hides the rest.
        For i = 1 To SpielerChips(Reihe)
            Chips(i).Visible = True
        Next
        For i = SpielerChips(Reihe) + 1 To 120
            Chips(i).Visible = False
        Next
    End Sub

    Sub Würfeln()
        Select Case Wurf 'Würfel: Diese (auf die Fläche gemaltenen) Würfel
            'wandern an zufällige Zielpositionen und zeigen nach Bewegungsende Zufallszahlen an.
            Case 1 'Es wird mit 2 normalen Würfeln gewürfelt.
                PictureBox1.Left = 115 : PictureBox1.Top = 262
                PictureBox2.Left = 153 : PictureBox2.Top = 262
                PictureBox1.Visible = True : PictureBox2.Visible = True
                PictureBox3.Visible = False
                ' The drift is the horizontal offset added over the animation. With these bounds,
                ' die 1 ends between Left 0 (115-115) and 268 (115+153), and die 2 ends in the
                ' same span (153-153 to 153+115).
                xNeigung1 = Zufallszahl(-115, 153)
                xNeigung2 = Zufallszahl(-153, 115)
            Case 2 'Es wird mit einem Würfel gewürfelt, der das Ergebnis vervielfacht.
                PictureBox1.Left = 134 : PictureBox1.Top = 262
                PictureBox1.Visible = True : PictureBox2.Visible = False
                PictureBox3.Visible = False
                xNeigung1 = Zufallszahl(-134, 134)
            Case Else
        End Select
        ' Resetting xSchritt makes Timer1_Tick restart the animation from step 1.
        xSchritt = 0 : Timer1.Enabled = True
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Button2.Enabled = False
        Würfeln()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        xSchritt += 1
        Select Case Wurf
            Case 1
                Select Case xSchritt
                    ' For ticks 1 to 26 each die shows a new random face and rises. Die 1 moves
                    ' from Top 262 to 2 (26×10) and die 2 from 262 to 54 (26×8). The face drawn on
                    ' tick 26 is the value that is scored.
                    Case 1 To 26
                        Wurf1 = Zufallszahl(1, 6)
                        ' Disposing the previous image before loading the next keeps one image per
                        ' die alive during the 26 reloads.
                        If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
                        PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf1 & ".jpg")
                        PictureBox1.Top -= 10
                        ' Moves linearly toward the drift target, reaching exactly 115+xNeigung1
                        ' on tick 26.
                        PictureBox1.Left = 115 + (xNeigung1 / 26 * xSchritt)
                        Wurf2 = Zufallszahl(1, 6)
                        If PictureBox2.Image IsNot Nothing Then PictureBox2.Image.Dispose()
                        PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf2 & ".jpg")
                        PictureBox2.Top -= 8
                        PictureBox2.Left = 153 + (xNeigung2 / 26 * xSchritt)
                    ' Ticks 27 to 36 do nothing, which leaves the final faces visible before
                    ' scoring.
                    Case 37
                        Timer1.Enabled = False
                        WurfAuswertung()
                    Case Else
                End Select
            Case 2
                Select Case xSchritt
                    Case 1 To 26
                        Wurf1 = Zufallszahl(1, 6)
                        If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
                        PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf1 & ".jpg")
                        PictureBox1.Top -= 10
                        PictureBox1.Left = 134 + (xNeigung1 / 26 * xSchritt)
                    Case 37
                        Timer1.Enabled = False
                        WurfAuswertung()
                    Case Else
                End Select
            Case Else
        End Select
    End Sub

    Sub WurfAuswertung()
        Select Case Wurf
            Case 1
                ' The first throw scores the sum, for example 4+5 = 9.
                Ereignis(Reihe) = Wurf1 + Wurf2
            Case 2
                ' The second throw multiplies: 9 followed by a 3 gives 27.
                Ereignis(Reihe) = Ereignis(Reihe) * Wurf1
        End Select
        ' Only a strictly higher score takes the lead, so on a tie the earlier seat stays best.
        If Ereignis(Reihe) > BestPunkte Then
            BestPunkte = Ereignis(Reihe) 'Wertung
            BestSpieler = Reihe
        End If
        NächsterSpieler()
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Spielzeit += 1
    End Sub

    Private Sub SpielLasVegas_Closing(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Rundenwertung sets Gewinner before calling Close, so only that close is allowed through.
        If Gewinner = 0 Then 'Das Programm kann nur dann fehlerfrei beendet werden, wenn ein Gewinner feststeht.
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub

    Private Sub SpielLasVegas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For i = 1 To 120
            Chips(i) = New PictureBox
            Chips(i).SizeMode = PictureBoxSizeMode.StretchImage
            Chips(i).Width = 26
            Chips(i).Height = 26
            Chips(i).BackColor = Color.White
            Chips(i).Image = Image.FromFile(My.Application.Info.DirectoryPath & "\material\chip.ico")
            ' Lays the chips out in rows of ten, 26 pixels apart. Chip 11 is row 1, column 0: Top
            ' 231, Left 5.
            Chips(i).Top = 205 + (Int((i - 1) / 10) * 26)
            Chips(i).Left = 5 + (((i - 1) Mod 10) * 26)
            GroupBox2.Controls.Add(Chips(i))
        Next
        For i = 1 To 15
            Ereignis(i) = 0
            SpielerChips(i) = 8 'Spieler erhält 8 Chips.
        Next
        Reihe = 0
        Spielzeit = 0 'Spielzeit Zähler
        Gewinner = 0
        Wurf = 0 'Wurf-Zähler
        BestSpieler = 0 'Adressiert den zurzeit besten Spieler
        Pot = 0
        BestPunkte = 0 'Bewertet das zurzeit beste Ergebnis
        NächsterSpieler() 'Spielbeginn
    End Sub

    Sub Rundenwertung()
        MsgBox(Spielername(BestSpieler) & " gewinnt den Pot.")
        ' The round's best seat takes every ante, so with four seats the winner gains 3 chips net.
        SpielerChips(BestSpieler) += Pot 'Spieler mit dem besten Ergebnis erhält den Pot.
        'Auswertung: Scheidet ein Spieler aus oder wird das Spiel beendet?
        Dim k1 As Integer = 0
        For i = 1 To Spieler + Gegner
            ' k1 ends up as the last active seat that holds no chips; any such seat ends the game.
            If Ausgeschieden(i) = False And SpielerChips(i) = 0 Then k1 = i
        Next
        If Not k1 = 0 Then 'Scheidet der Spieler k1 aus?
            Dim k2 As Integer = 0
            Dim k3 As Integer = 0
            For i = 1 To Spieler + Gegner
                If Ausgeschieden(i) = False Then
                    ' The winner is the active seat with the most chips, and the lower-numbered
                    ' seat wins a tie.
                    If SpielerChips(i) > k3 Then
                        k3 = SpielerChips(i)
                        k2 = i
                    End If
                End If
            Next
            'Sieger bestimmt
            Gewinner = k2
            MsgBox("Der Gewinner dieses Spiels ist: " & Spielername(Gewinner))
            Me.Close()
        Else 'Nächste Runde starten!
            ' Only per-round state is reset; SpielerChips keeps its values, and the next
            ' NächsterSpieler call collects a fresh ante.
            For i = 1 To 15
                Ereignis(i) = 0
            Next
            Reihe = 0
            Wurf = 0 'Wurf-Zähler
            BestSpieler = 0 'Adressiert den zurzeit besten Spieler
            Pot = 0
            BestPunkte = 0 'Bewertet das zurzeit beste Ergebnis
            NächsterSpieler() 'Rundenneustart
        End If
    End Sub
End Class
