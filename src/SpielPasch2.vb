' Runs a dice game of ten rounds in which each player in turn gets three throws and scores the pip
' value of any double. NächsterSpieler advances the turn and either waits for Button2 or starts
' the throw on its own; both paths start Timer1, whose ticks animate the two dice and then call
' WurfAuswertung, which scores and calls NächsterSpieler again. After round ten, SpielAuswertung
' picks the highest score or restarts the game if nobody scored. Reihe, Versuch, Runde and Punkte
' are the shared turn state, and closing the form is refused until Gewinner is set.
Imports System.ComponentModel                                          'erforderlich für Closing

Public Class SpielPasch2

    Public Gewinner As Integer
    Public Spieler As Integer
    Public Gegner As Integer
    ''' <summary>
    ''' Indexed from 1 by Reihe, so slot 0 is unused, as in Punkte.
    ''' </summary>
    Public SpielerName(15) As String
    Dim Reihe As Integer

    Dim xNeigung1 As Integer                                           'X-Neigung des ersten Würfel
    Dim xNeigung2 As Integer                                           'X-Neigung des zweiten Würfels
    Dim xSchritt As Integer                                            'Schrittweite in X-Richtung

    Dim Wurf1 As Integer
    Dim Wurf2 As Integer
    Public SpielZeit As Integer                                        'Zeit für die der momentane Spieler geglaubt hat

    Dim Punkte(15) As Integer
    Dim Runde As Integer
    Dim Versuch As Integer
    ''' <summary>
    ''' Slots 1 to 56 hold the chip images shown for the current player's points.
    ''' </summary>
    Dim Chips(56) As PictureBox


    Public Sub NächsterSpieler()                                        'Feststellung, welcher Spieler nun dran ist

        ' Versuch starts at 0, so the first call yields throw 1; reaching 4 passes the turn, which
        ' gives three throws per player.
        Versuch += 1
        If Versuch = 4 Then
            Reihe += 1
            Versuch = 1
            ' Wrapping past the last player starts a new round, and reaching round 11 ends the
            ' game after ten full rounds.
            If Reihe > Spieler + Gegner Then
                Reihe = 1
                Runde += 1
                If Runde = 11 Then
                    SpielAuswertung()                                   'Es findet eine Auswertung des Pasches-Spiels statt
                    Exit Sub
                End If
            End If
        End If

        SpielerdatenAnzeigen()                                          'Anzeige des Namens, die aktuelle Runde, die Anzahl Versuche sowie die bisher geworfenen Paschs des nächsten Spielers

        ' Rows 1 to Spieler wait for a click on Button2; higher rows throw at once with the same
        ' setup as Button2_Click.
        If Reihe <= Spieler Then                                        'Der Spieler ist der Lehrer.
            Button2.Enabled = True
            Timer2.Enabled = False
        Else                                                            'Der Spieler ist der NAO. Der Vorgang wird gestartet.
            Button2.Enabled = False

            PictureBox1.Left = 115
            PictureBox1.Top = 262
            PictureBox2.Left = 153
            PictureBox2.Top = 262

            xNeigung1 = Zufallszahl(-115, 153)
            xNeigung2 = Zufallszahl(-153, 115)
            xSchritt = 0
            Timer1.Enabled = True
            Timer2.Enabled = True
        End If

    End Sub


    Public Sub SpielerdatenAnzeigen()

        Label1.Text = SpielerName(Reihe)
        Label2.Text = "Runde: " & Runde
        Label3.Text = "Wurf: " & Versuch

        ' Math.Min caps the visible chips at 56; with 56 or more points, the hiding loop below
        ' does not run at all.
        For n = 1 To Math.Min(Punkte(Reihe), 56)
            Chips(n).Visible = True
        Next

        For n = Punkte(Reihe) + 1 To 56
            Chips(n).Visible = False
        Next
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        xSchritt += 1                                                                       'Fortlaufende Nummerierung.

        Select Case xSchritt
            ' For 26 ticks both dice show new faces and rise by 10 and 8 pixels, from Top 262 to 2
            ' and 54. Each die drifts sideways in proportion to the tick, so it reaches its full
            ' xNeigung offset at tick 26. For example, xNeigung1 = 52 at tick 13 gives Left 115 +
            ' 52 / 26 * 13 = 141.
            Case 1 To 26
                Wurf1 = Zufallszahl(1, 6)
                Dim altesBild1 As Drawing.Image = PictureBox1.Image
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf1 & ".jpg")
                ' The replaced image is disposed only after the new one is assigned, so the
                ' PictureBox never holds a disposed image.
                If altesBild1 IsNot Nothing Then altesBild1.Dispose()
                Wurf2 = Zufallszahl(1, 6)
                Dim altesBild2 As Drawing.Image = PictureBox2.Image
                PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf2 & ".jpg")
                If altesBild2 IsNot Nothing Then altesBild2.Dispose()

                PictureBox1.Top -= 10
                PictureBox1.Left = 115 + xNeigung1 / 26 * xSchritt
                PictureBox2.Top -= 8
                PictureBox2.Left = 153 + xNeigung2 / 26 * xSchritt

            ' Ticks 27 to 36 do nothing and act as a pause with the final faces shown before the
            ' throw is scored.
            Case 37
                Timer1.Enabled = False
                WurfAuswertung()

        End Select
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        SpielZeit += 1
    End Sub

    Public Sub WurfAuswertung()
        ' Only a double scores, worth the value of one die, so a pair of fours adds 4.
        If Wurf1 = Wurf2 Then Punkte(Reihe) += Wurf1
        NächsterSpieler()
    End Sub

    Public Sub SpielAuswertung()
        Timer2.Enabled = False                                                  'Die Stoppuhr wird angehalten.

        Dim MaxSpieler As Integer                                               'Der Spieler, welcher den höchsten Score erreicht hat.
        Dim MaxPunkte As Integer                                                '    "     Punktezahl, welche er erzielt hat.
        For n = 1 To Spieler + Gegner
            ' The strict comparison makes the lowest-numbered player win a tie, and all-zero
            ' scores leave MaxSpieler at 0.
            If Punkte(n) > MaxPunkte Then
                MaxPunkte = Punkte(n)
                MaxSpieler = n
            End If
        Next

        If MaxSpieler = 0 Then                                                  'Niemand hat einen Paschen geworfen. Das Spiel muss wiederholt werden.
            SpielerdatenAnzeigen()
            Label2.Text = ""
            Label3.Text = ""
            MsgBox("Da niemand einen Paschen gewürfelt hat, wird das Spiel noch einmal gespielt.")

            Reihe = 1
            Gewinner = 0
            ' Versuch is reset to 0 because NächsterSpieler increments it to 1 before the first
            ' throw; SpielZeit is not reset here.
            Versuch = 0
            Runde = 1
            For n = 1 To 15
                Punkte(n) = 0
            Next
            NächsterSpieler()

        Else                                                                    'Der Gewinner ist festgestellt, das Spiel ist zu Ende.
            ' Gewinner has to be nonzero before Me.Close, otherwise SpielPasch2_Closing cancels
            ' the close.
            Gewinner = MaxSpieler
            Reihe = MaxSpieler
            SpielerdatenAnzeigen()
            Label2.Text = ""
            Label3.Text = ""
            MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(MaxSpieler))
            Me.Close()
        End If

    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' Disabling the button blocks a second throw during the animation, and NächsterSpieler
        ' enables it again for the next human turn.
        Button2.Enabled = False
        PictureBox1.Left = 115
        PictureBox1.Top = 262
        PictureBox2.Left = 153
        PictureBox2.Top = 262

        xNeigung1 = Zufallszahl(-115, 153)
        xNeigung2 = Zufallszahl(-153, 115)
        xSchritt = 0
        Timer1.Enabled = True
        Timer2.Enabled = True
    End Sub


    Private Sub SpielPasch2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Reihe = 1
        SpielZeit = 0
        Gewinner = 0
        Versuch = 0
        Runde = 1
        For n = 1 To 15
            Punkte(n) = 0
        Next

        For n = 1 To 56
            Chips(n) = New PictureBox
            Chips(n).SizeMode = PictureBoxSizeMode.StretchImage
            Chips(n).Image = Image.FromFile(My.Application.Info.DirectoryPath & "\material\chip.ico")
            Chips(n).Height = 16
            Chips(n).Width = 16
            ' Chips fill a grid ten columns wide with 16-pixel cells; chip 23 lands at Left 6 + 2
            ' * 16 = 38 and Top 117 + 2 * 16 = 149.
            Chips(n).Left = 6 + ((n - 1) Mod 10) * 16
            Chips(n).Top = 117 + Int((n - 1) / 10) * 16
            GroupBox2.Controls.Add(Chips(n))
        Next

        ' The first call starts player 1, round 1, throw 1.
        NächsterSpieler()

    End Sub


    Private Sub SpielPasch2_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub
End Class
