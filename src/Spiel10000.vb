''' <summary>
''' Runs a Form-based dice game for up to fifteen seats, where every turn rolls five dice up to
''' three times and banks a score, and the first seat to reach 10000 points wins. Seats 1 to Spieler
''' are played by clicking; later seats up to Spieler + Gegner are played by the computer. A throw
''' starts in Würfeln, is animated by Timer1 and ends in WurfAuswertung. That method either waits
''' for the human's buttons or dice clicks, or hands control to GegnerSpielzug or Eintragen.
''' Eintragen scores the dice and moves on via NächsterSpieler. All of these share the fields Reihe,
''' Wurf, Wurf1–Wurf5 and WürfelAktiv1–5.
''' </summary>
Public Class Spiel10000
    Public Spieler As Integer
    Public Gegner As Integer
    ''' <summary>
    ''' Indexed by seat number 1..15, with index 0 unused. Spieler, Gegner and these names must be
    ''' set before the form loads, and Spieler + Gegner must not exceed 15.
    ''' </summary>
    Public Spielername(0 To 15) As String
    Public Spielzeit As Integer
    Public Gewinner As Integer
    ''' <summary>
    ''' Reihe is the seat whose turn it is. xNeigung1–5 are the horizontal offsets that each die
    ''' travels while it flies. xSchritt counts Timer1 ticks. Wurf1–5 hold the current faces, and
    ''' Wurf counts throws in this turn.
    ''' </summary>
    Dim Reihe, xNeigung1, xNeigung2, xNeigung3, xNeigung4, xNeigung5, xSchritt, Wurf1, Wurf2, Wurf3, Wurf4, Wurf5, Wurf As Integer
    ''' <summary>
    ''' False means the die is held: it is not repositioned, re-rolled or redrawn until the next
    ''' turn.
    ''' </summary>
    Dim WürfelAktiv1, WürfelAktiv2, WürfelAktiv3, WürfelAktiv4, WürfelAktiv5 As Boolean
    Dim Punkte(0 To 15) As Single
    Sub NächsterSpieler()
        ' Seats wrap around, so with 2 humans and 1 computer the order is 1, 2, 3, 1, …
        Reihe += 1
        If Reihe > Spieler + Gegner Then
            Reihe = 1
        End If
        ' Wurf = 0 makes the dice click handlers ignore clicks until the first throw of the turn.
        Wurf = 0
        WürfelAktiv1 = True
        WürfelAktiv2 = True
        WürfelAktiv3 = True
        WürfelAktiv4 = True
        WürfelAktiv5 = True
        SpielerdatenAnzeigen()
        ' A human seat waits for Button2 to roll. A computer seat rolls at once.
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
    Sub SpielerdatenAnzeigen()
        Label1.Text = Spielername(Reihe)
        Label2.Text = "Punkte: " & Punkte(Reihe)
    End Sub
    Sub Auswertung()
        Gewinner = Reihe
        Dim Mitteilung As String = "Der Gewinner dieses Spiels ist: " & Spielername(Gewinner)
        MsgBox(Mitteilung)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Roll button for human seats.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Würfeln()
    End Sub
    ''' <summary>
    ''' Holds are not cleared here, because they carry across the throws of one turn.
    ''' </summary>
    Sub Würfeln()
        Button2.Enabled = False
        Button1.Enabled = False
        Timer2.Enabled = True
        PictureBox1.Visible = True
        PictureBox2.Visible = True
        PictureBox3.Visible = True
        PictureBox4.Visible = True
        PictureBox5.Visible = True
        ' Only active dice go back to the start row. Held dice stay wherever they landed.
        If WürfelAktiv1 Then
            PictureBox1.Left = 58
            PictureBox1.Top = 262
        End If
        If WürfelAktiv2 Then
            PictureBox2.Left = 96
            PictureBox2.Top = 262
        End If
        If WürfelAktiv3 Then
            PictureBox3.Left = 134
            PictureBox3.Top = 262
        End If
        If WürfelAktiv4 Then
            PictureBox4.Left = 172
            PictureBox4.Top = 262
        End If
        If WürfelAktiv5 Then
            PictureBox5.Left = 210
            PictureBox5.Top = 262
        End If
        'Kippung der geworfenen Würfel wird festgelegt
        'Positiv bedeutet Kippung nach rechts, negativ bedeutet Kippung nach links
        xNeigung1 = Zufallszahl(-58, 210)
        xNeigung2 = Zufallszahl(-96, 172)
        xNeigung3 = Zufallszahl(-134, 134)
        xNeigung4 = Zufallszahl(-172, 96)
        xNeigung5 = Zufallszahl(-210, 58)
        xSchritt = 0
        ' Incremented before the animation, so WurfAuswertung sees 1, 2 or 3.
        Wurf += 1
        Timer1.Enabled = True
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Ticks 1–26 animate, ticks 27–36 leave the dice still, and tick 37 stops the timer and
        ' evaluates.
        xSchritt += 1
        Select Case xSchritt
            Case 1 To 26
                If WürfelAktiv1 Then
                    Wurf1 = Zufallszahl(1, 6)
                    BildSetzen(PictureBox1, My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf1 & ".jpg")
                    ' Die 1 rises 10 per tick, so it ends 260 higher (262 → 2). The other dice
                    ' rise 8, 6, 4 and 2 per tick, which spreads them vertically.
                    PictureBox1.Top -= 10
                    ' Moves a fraction of the offset on each tick. At tick 26 the die has moved
                    ' the whole xNeigung1. The Double result is converted to Integer for Left.
                    PictureBox1.Left = 58 + (xNeigung1 / 26) * xSchritt
                End If
                If WürfelAktiv2 Then
                    Wurf2 = Zufallszahl(1, 6)
                    BildSetzen(PictureBox2, My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf2 & ".jpg")
                    PictureBox2.Top -= 8
                    PictureBox2.Left = 96 + (xNeigung2 / 26) * xSchritt
                End If
                If WürfelAktiv3 Then
                    Wurf3 = Zufallszahl(1, 6)
                    BildSetzen(PictureBox3, My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf3 & ".jpg")
                    PictureBox3.Top -= 6
                    PictureBox3.Left = 134 + (xNeigung3 / 26) * xSchritt
                End If
                If WürfelAktiv4 Then
                    Wurf4 = Zufallszahl(1, 6)
                    BildSetzen(PictureBox4, My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf4 & ".jpg")
                    PictureBox4.Top -= 4
                    PictureBox4.Left = 172 + (xNeigung4 / 26) * xSchritt
                End If
                If WürfelAktiv5 Then
                    Wurf5 = Zufallszahl(1, 6)
                    BildSetzen(PictureBox5, My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf5 & ".jpg")
                    PictureBox5.Top -= 2
                    PictureBox5.Left = 210 + (xNeigung5 / 26) * xSchritt
                End If
            Case 37
                Timer1.Enabled = False
                WurfAuswertung()
        End Select
    End Sub
    Sub WurfAuswertung()
        ' After the first or second throw, a human may roll again or bank with Button1. After the
        ' third, only banking is left, and the computer banks automatically.
        If Wurf < 3 Then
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
        Else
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
        End If
    End Sub
    ''' <summary>
    ''' Scores the five faces, including held dice, and adds the result to the current seat.
    ''' </summary>
    Sub Eintragen()
        ' Counts per face live in indexes 1..6.
        Dim wDisplay(6), Punktzahl As Integer
        For i = 1 To 6
            wDisplay(i) = 0
        Next
        Punktzahl = 0

        wDisplay(Wurf1) += 1
        wDisplay(Wurf2) += 1
        wDisplay(Wurf3) += 1
        wDisplay(Wurf4) += 1
        wDisplay(Wurf5) += 1

        ' Single or double ones score 100 each. Three or more score 1000 plus 100 per extra one,
        ' so 1,1,1,1,3 gives 1100.
        Select Case wDisplay(1)
            Case 1, 2
                Punktzahl += 100 * wDisplay(1)
            Case 3, 4, 5
                Punktzahl += 1000 + 100 * (wDisplay(1) - 3)
        End Select
        ' Triples of 2, 3, 4 and 6 score face × 100 once. A fourth or fifth matching die adds
        ' nothing.
        If wDisplay(2) >= 3 Then Punktzahl += 200
        If wDisplay(3) >= 3 Then Punktzahl += 300
        If wDisplay(4) >= 3 Then Punktzahl += 400
        ' Fives follow the same pattern as ones at half the value. For example, 1,1,1,5,5 gives
        ' 1000 + 100 = 1100.
        Select Case wDisplay(5)
            Case 1, 2
                Punktzahl += 50 * wDisplay(5)
            Case 3, 4, 5
                Punktzahl += 500 + 50 * (wDisplay(5) - 3)
        End Select
        If wDisplay(6) >= 3 Then Punktzahl += 600

        ' A straight replaces everything computed above with a flat 2000. For example, 1,2,3,4,5
        ' would otherwise give 150.
        If wDisplay(1) = 1 And wDisplay(2) = 1 And wDisplay(3) = 1 And wDisplay(4) = 1 And wDisplay(5) = 1 Then _
            Punktzahl = 2000
        If wDisplay(2) = 1 And wDisplay(3) = 1 And wDisplay(4) = 1 And wDisplay(5) = 1 And wDisplay(6) = 1 Then _
            Punktzahl = 2000
        Punkte(Reihe) += Punktzahl
        ' The display is refreshed first so the winning total is visible while the message box is
        ' open.
        If Punkte(Reihe) >= 10000 Then
            SpielerdatenAnzeigen()
            Auswertung()
        Else
            NächsterSpieler()
        End If
    End Sub
    ''' <summary>
    ''' Clicks only hold dice after the first throw of a human turn. A held die is redrawn from the
    ''' grey image set.
    ''' </summary>
    Private Sub PictureBox4_Click(sender As Object, e As EventArgs) Handles PictureBox4.Click
        If Wurf = 0 Or Reihe > Spieler Then Exit Sub
        WürfelAktiv4 = False
        PictureBox4.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf4 & ".jpg")
    End Sub
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        If Wurf = 0 Or Reihe > Spieler Then Exit Sub
        WürfelAktiv1 = False
        PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf1 & ".jpg")
    End Sub
    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        If Wurf = 0 Or Reihe > Spieler Then Exit Sub
        WürfelAktiv2 = False
        PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf2 & ".jpg")
    End Sub
    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        If Wurf = 0 Or Reihe > Spieler Then Exit Sub
        WürfelAktiv3 = False
        PictureBox3.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf3 & ".jpg")
    End Sub
    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click
        If Wurf = 0 Or Reihe > Spieler Then Exit Sub
        WürfelAktiv5 = False
        PictureBox5.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf5 & ".jpg")
    End Sub
    ''' <summary>
    ''' Bank button: scores the current dice and ends the turn.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Eintragen()
    End Sub
    ''' <summary>
    ''' Chooses dice to hold for a computer seat after its first or second throw, and then always
    ''' throws again.
    ''' </summary>
    Sub GegnerSpielzug()
        Dim wDisplay(6) As Integer
        Dim schublade(6) As Boolean
        Dim dreier As Integer
        Dim pAnzahl As Boolean
        Dim vAnzahl As Integer
        For i = 1 To 6
            wDisplay(i) = 0
            schublade(i) = False
        Next
        wDisplay(Wurf1) += 1
        wDisplay(Wurf2) += 1
        wDisplay(Wurf3) += 1
        wDisplay(Wurf4) += 1
        wDisplay(Wurf5) += 1
        ' With five dice only one face can reach three, so dreier is that face or stays 0.
        For i = 1 To 6
            If wDisplay(i) >= 3 Then
                dreier = i
            End If
        Next
        ' vAnzahl is the number of distinct faces, from 1 to 5.
        For i = 1 To 6
            If wDisplay(i) <> 0 Then
                vAnzahl += 1
            End If
        Next
        ' pAnzahl marks either straight, 1–5 or 2–6.
        If wDisplay(1) <> 0 And wDisplay(2) <> 0 And wDisplay(3) <> 0 And wDisplay(4) <> 0 And wDisplay(5) <> 0 Then pAnzahl = True
        If wDisplay(2) <> 0 And wDisplay(3) <> 0 And wDisplay(4) <> 0 And wDisplay(5) <> 0 And wDisplay(6) <> 0 Then pAnzahl = True
        ' schublade marks faces already held from an earlier throw, so the straight branch does
        ' not hold them twice.
        If WürfelAktiv1 = False Then schublade(Wurf1) = True
        If WürfelAktiv2 = False Then schublade(Wurf2) = True
        If WürfelAktiv3 = False Then schublade(Wurf3) = True
        If WürfelAktiv4 = False Then schublade(Wurf4) = True
        If WürfelAktiv5 = False Then schublade(Wurf5) = True
        ' Without five distinct faces, every 1 and 5 is held, plus all dice of a triple or better.
        ' For example, 2,2,2,5,3 holds the three twos and the five.
        If vAnzahl <= 4 Then
            If Wurf1 = 1 Or Wurf1 = 5 Then
                WürfelAktiv1 = False
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf1 & ".jpg")
            End If
            If Wurf2 = 1 Or Wurf2 = 5 Then
                WürfelAktiv2 = False
                PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf2 & ".jpg")
            End If
            If Wurf3 = 1 Or Wurf3 = 5 Then
                WürfelAktiv3 = False
                PictureBox3.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf3 & ".jpg")
            End If
            If Wurf4 = 1 Or Wurf4 = 5 Then
                WürfelAktiv4 = False
                PictureBox4.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf4 & ".jpg")
            End If
            If Wurf5 = 1 Or Wurf5 = 5 Then
                WürfelAktiv5 = False
                PictureBox5.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf5 & ".jpg")
            End If
            If dreier <> 0 Then
                If Wurf1 = dreier Then
                    WürfelAktiv1 = False
                    PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf1 & ".jpg")
                End If
                If Wurf2 = dreier Then
                    WürfelAktiv2 = False
                    PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf2 & ".jpg")
                End If
                If Wurf3 = dreier Then
                    WürfelAktiv3 = False
                    PictureBox3.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf3 & ".jpg")
                End If
                If Wurf4 = dreier Then
                    WürfelAktiv4 = False
                    PictureBox4.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf4 & ".jpg")
                End If
                If Wurf5 = dreier Then
                    WürfelAktiv5 = False
                    PictureBox5.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf5 & ".jpg")
                End If
            End If
        ElseIf vAnzahl = 5 Then
            If pAnzahl Then
                If schublade(Wurf1) = False Then
                    schublade(Wurf1) = True
                    WürfelAktiv1 = False
                    PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf1 & ".jpg")
                End If
                If schublade(Wurf2) = False Then
                    schublade(Wurf2) = True
                    WürfelAktiv2 = False
                    PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf2 & ".jpg")
                End If
                If schublade(Wurf3) = False Then
                    schublade(Wurf3) = True
                    WürfelAktiv3 = False
                    PictureBox3.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf3 & ".jpg")
                End If
                If schublade(Wurf4) = False Then
                    schublade(Wurf4) = True
                    WürfelAktiv4 = False
                    PictureBox4.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf4 & ".jpg")
                End If
                If schublade(Wurf5) = False Then
                    schublade(Wurf5) = True
                    WürfelAktiv5 = False
                    PictureBox5.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf5 & ".jpg")
                End If
            End If
        End If
        Würfeln()
    End Sub
    ''' <summary>
    ''' Counts ticks while Timer2 is enabled. It is off only while a human seat waits for input.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Spielzeit += 1
    End Sub

    ''' <summary>
    ''' The form can only close once Auswertung has set Gewinner, which is always a seat of 1 or
    ''' more.
    ''' </summary>
    Private Sub Spiel10000_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub

    Private Sub Spiel10000_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For i = 1 To 15
            Punkte(i) = 0
        Next
        ' Starting at 0 means the first NächsterSpieler call hands the turn to seat 1.
        Reihe = 0
        Spielzeit = 0
        Wurf = 1
        Gewinner = 0
        NächsterSpieler()
    End Sub
End Class
