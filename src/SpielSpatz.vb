''' <summary>
''' Runs a six-round dice game for up to 15 seats, where seats 1 to Spieler are human and the rest
''' play automatically. NächsterSpieler advances seat and round, then either waits for Button4 or
''' starts a throw itself. Timer1 animates the die and passes the final face to Wurfauswertung,
''' which scores it and calls NächsterSpieler again, looping until round 7 triggers Auswertung.
''' Timer2 counts SpielZeit while throws run, and closing is refused until a winner is set.
''' </summary>
Public Class SpielSpatz
    Public Gewinner As Integer
    Public Spieler As Integer, Gegner As Integer
    Public SpielerName(15) As String
    Dim Reihe As Integer
    Dim xNeigung As Integer, xSchritt As Integer, Wurf As Integer
    Public SpielZeit As Integer
    Dim BestSpieler As Integer, BestPunkte As Integer
    Dim Punkte(15) As Integer, Runde As Integer

    Private Sub SpielSpatz_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim i As Integer
        Reihe = 0
        SpielZeit = 0
        Gewinner = 0
        BestPunkte = 0
        BestSpieler = 0
        Runde = 1

        For i = 1 To 15
            Punkte(i) = 0
        Next i

        ' Reihe starts at 0, so this call moves to seat 1 and starts the first turn; Spieler,
        ' Gegner and SpielerName must already be filled in by then.
        Call NächsterSpieler()
    End Sub

    Sub NächsterSpieler()
        Reihe = Reihe + 1

        ' Reaching round 7 means six full rounds are done, so the game is scored instead of
        ' starting another turn.
        If Reihe > (Spieler + Gegner) Then
            Reihe = 1
            Runde = Runde + 1

            If Runde = 7 Then
                Call Auswertung()
                Exit Sub
            End If
        End If

        Call SpielerdatenAnzeigen()

        If Reihe <= Spieler Then
            Button4.Enabled = True
            Timer2.Enabled = False
        Else
            Button4.Enabled = False
            Timer2.Enabled = True
            PictureBox1.Left = 134
            PictureBox1.Top = 262
            xNeigung = Zufallszahl(-134, 134)
            xSchritt = 0
            Timer1.Enabled = True
        End If
    End Sub

    Sub SpielerdatenAnzeigen()
        Label1.Text = SpielerName(Reihe)
        Label2.Text = "Runde: " & Runde
        Label3.Text = "Summe: " & Punkte(Reihe)
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        xSchritt = xSchritt + 1

        ' Ticks 1 to 26 show random faces while the die climbs 10 pixels a tick and drifts
        ' sideways in even steps; ticks 27 to 36 hold the last face, and tick 37 scores it. With
        ' xNeigung 130, tick 13 puts Left at 134 + 5 × 13 = 199.
        Select Case xSchritt
            Case 1 To 26
                Wurf = Zufallszahl(1, 6)
                Dim AltesBild As Drawing.Image = PictureBox1.Image
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath + "\Material\Würfel" & Wurf & ".jpg")
                If AltesBild IsNot Nothing Then AltesBild.Dispose()
                PictureBox1.Top = PictureBox1.Top - 10
                PictureBox1.Left = 134 + (xNeigung / 26) * xSchritt
            Case 37
                Timer1.Enabled = False
                Call Wurfauswertung()
        End Select
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        SpielZeit = SpielZeit + 1
    End Sub

    Sub Wurfauswertung()
        ' Any face but 1 is credited to the seat before the thrower, wrapping from seat 1 to the
        ' last seat, so with three seats a 4 thrown by seat 1 goes to seat 3.
        If Wurf = 1 Then
            Punkte(Reihe) = Punkte(Reihe) - 1
        Else
            Dim PunkteReihenfolge As Integer
            PunkteReihenfolge = Reihe - 1
            If PunkteReihenfolge = 0 Then PunkteReihenfolge = Spieler + Gegner
            Punkte(PunkteReihenfolge) = Punkte(PunkteReihenfolge) + Wurf
        End If

        Call NächsterSpieler()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Disabling the button stops a second throw from starting during the animation.
        Button4.Enabled = False
        PictureBox1.Left = 134
        PictureBox1.Top = 262
        xNeigung = Zufallszahl(-134, 134)
        xSchritt = 0
        Timer1.Enabled = True
        Timer2.Enabled = True
    End Sub

    Private Sub SpielSpatz_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Gewinner stays 0 until Auswertung sets it, so the window closes only after scoring.
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub

    Sub Auswertung()
        Dim Best As Integer
        Dim BestPunkte As Integer
        BestPunkte = Punkte(1)
        Best = 1

        Timer1.Enabled = False
        Timer2.Enabled = False

        For i = 1 To Spieler + Gegner
            ' Only a strictly higher score takes the lead, so ties go to the lower seat.
            If Punkte(i) > BestPunkte Then
                BestPunkte = Punkte(i)
                Best = i
            End If
        Next i

        Gewinner = Best

        MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
        Me.Close()
    End Sub
End Class
