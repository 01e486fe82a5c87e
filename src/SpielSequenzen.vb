' A dice game in which human players take turns first, then computer opponents, each getting three
' throws of three dice; the highest total wins. Load resets the state and calls NächsterSpieler.
' For a human it enables Button2; for an opponent it calls Würfeln straight away. Würfeln starts
' the Timer1 animation, and at tick 37 Timer1 calls WurfAuswertung. WurfAuswertung scores the
' throw, then throws again, waits for the button, or moves to the next player. After the last
' player, Auswertung names the winner or restarts the round.
Imports System.ComponentModel
Public Class SpielSequenzen
    ''' <summary>
    ''' Stays 0 until Auswertung sets it; the Closing handler uses 0 to block closing.
    ''' </summary>
    Public Gewinner As Integer
    Public Spieler As Integer
    Public Gegner As Integer
    ''' <summary>
    ''' Indexed by Reihe from 1; Load resets only indices 1 to 15 of Punkte, so index 0 is not used
    ''' as a player.
    ''' </summary>
    Public SpielerName(15) As String
    ''' <summary>
    ''' Current player position: 1 to Spieler are humans, Spieler+1 to Spieler+Gegner are opponents.
    ''' </summary>
    Dim Reihe As Integer
    ''' <summary>
    ''' Total sideways drift of each die over the 26 animation steps, chosen anew in Würfeln.
    ''' </summary>
    Dim xNeigung1 As Integer
    Dim xNeigung2 As Integer
    Dim xNeigung3 As Integer
    Dim xSchritt As Integer
    Dim Wurf1 As Integer
    Dim Wurf2 As Integer
    Dim Wurf3 As Integer
    Public SpielZeit As Integer
    Dim BestSpieler As Integer
    ''' <summary>
    ''' Strict comparison in WurfAuswertung means a tie keeps the earlier player as best.
    ''' </summary>
    Dim BestPunkte As Integer
    Dim Punkte(15) As Integer
    Dim Versuch As Integer

    Public Sub NächsterSpieler()
        PictureBox1.Visible = False
        PictureBox2.Visible = False
        PictureBox3.Visible = False
        Reihe = Reihe + 1
        Versuch = 0
        ' Going past the last position ends the round instead of indexing another player.
        If Reihe > Spieler + Gegner Then
            Auswertung()
        Else
            SpielerdatenAnzeigen()
            If Reihe <= Spieler Then
                Button2.Enabled = True
                ' Timer2 counts SpielZeit only while dice are rolling or opponents play, not while
                ' a human is waiting to click.
                Timer2.Enabled = False
            Else
                Würfeln()
            End If
        End If
    End Sub

    Sub SpielerdatenAnzeigen()
        Label1.Text = SpielerName(Reihe)
        Label5.Text = "Wurf: " & Versuch
        Label7.Text = "Summe: " & Punkte(Reihe)
        If BestSpieler <> 0 Then
            Label2.Text = "Bestes Ergebnis: " & SpielerName(BestSpieler)
            Label3.Text = "Punkte: " & BestPunkte
        Else
            Label2.Text = ""
            Label3.Text = ""
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Würfeln()
    End Sub

    Private Sub BildSetzen(Box As PictureBox, Wurf As Integer)
        Allgemein.BildSetzen(Box, My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf & ".jpg")
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        xSchritt = xSchritt + 1
        Select Case xSchritt
            ' For 26 ticks the faces change randomly and each die rises (10, 8 or 6 pixels per
            ' tick). With xNeigung1 = 172 at step 13, Left = 96 + 172 / 26 * 13 = 182. The faces
            ' from step 26 are the ones scored.
            Case 1 To 26
                Wurf1 = Zufallszahl(1, 6)
                BildSetzen(PictureBox1, Wurf1)
                PictureBox1.Top = PictureBox1.Top - 10
                PictureBox1.Left = 96 + (xNeigung1 / 26 * xSchritt)
                Wurf2 = Zufallszahl(1, 6)
                BildSetzen(PictureBox2, Wurf2)
                PictureBox2.Top = PictureBox2.Top - 8
                PictureBox2.Left = 134 + (xNeigung2 / 26 * xSchritt)
                Wurf3 = Zufallszahl(1, 6)
                BildSetzen(PictureBox3, Wurf3)
                PictureBox3.Top = PictureBox3.Top - 6
                PictureBox3.Left = 172 + (xNeigung3 / 26 * xSchritt)
            ' Ticks 27 to 36 do nothing, leaving the final faces visible for a moment before
            ' scoring.
            Case 37
                Timer1.Enabled = False
                WurfAuswertung()
        End Select
    End Sub

    Sub WurfAuswertung()
        ' A throw scores only when the dice show three consecutive values in any order, and it
        ' adds their sum: 1-2-3 gives 6, 2-3-4 gives 9, 3-4-5 gives 12, 4-5-6 gives 15. Any other
        ' throw adds nothing.
        If Wurf1 = 1 And Wurf2 = 2 And Wurf3 = 3 Then Punkte(Reihe) = Punkte(Reihe) + 6
        If Wurf1 = 1 And Wurf2 = 3 And Wurf3 = 2 Then Punkte(Reihe) = Punkte(Reihe) + 6
        If Wurf1 = 2 And Wurf2 = 3 And Wurf3 = 1 Then Punkte(Reihe) = Punkte(Reihe) + 6
        If Wurf1 = 2 And Wurf2 = 1 And Wurf3 = 3 Then Punkte(Reihe) = Punkte(Reihe) + 6
        If Wurf1 = 3 And Wurf2 = 1 And Wurf3 = 2 Then Punkte(Reihe) = Punkte(Reihe) + 6
        If Wurf1 = 3 And Wurf2 = 2 And Wurf3 = 1 Then Punkte(Reihe) = Punkte(Reihe) + 6
        If Wurf1 = 4 And Wurf2 = 2 And Wurf3 = 3 Then Punkte(Reihe) = Punkte(Reihe) + 9
        If Wurf1 = 4 And Wurf2 = 3 And Wurf3 = 2 Then Punkte(Reihe) = Punkte(Reihe) + 9
        If Wurf1 = 2 And Wurf2 = 3 And Wurf3 = 4 Then Punkte(Reihe) = Punkte(Reihe) + 9
        If Wurf1 = 2 And Wurf2 = 4 And Wurf3 = 3 Then Punkte(Reihe) = Punkte(Reihe) + 9
        If Wurf1 = 3 And Wurf2 = 4 And Wurf3 = 2 Then Punkte(Reihe) = Punkte(Reihe) + 9
        If Wurf1 = 3 And Wurf2 = 2 And Wurf3 = 4 Then Punkte(Reihe) = Punkte(Reihe) + 9
        If Wurf1 = 4 And Wurf2 = 5 And Wurf3 = 3 Then Punkte(Reihe) = Punkte(Reihe) + 12
        If Wurf1 = 4 And Wurf2 = 3 And Wurf3 = 5 Then Punkte(Reihe) = Punkte(Reihe) + 12
        If Wurf1 = 5 And Wurf2 = 3 And Wurf3 = 4 Then Punkte(Reihe) = Punkte(Reihe) + 12
        If Wurf1 = 5 And Wurf2 = 4 And Wurf3 = 3 Then Punkte(Reihe) = Punkte(Reihe) + 12
        If Wurf1 = 3 And Wurf2 = 4 And Wurf3 = 5 Then Punkte(Reihe) = Punkte(Reihe) + 12
        If Wurf1 = 3 And Wurf2 = 5 And Wurf3 = 4 Then Punkte(Reihe) = Punkte(Reihe) + 12
        If Wurf1 = 4 And Wurf2 = 5 And Wurf3 = 6 Then Punkte(Reihe) = Punkte(Reihe) + 15
        If Wurf1 = 4 And Wurf2 = 6 And Wurf3 = 5 Then Punkte(Reihe) = Punkte(Reihe) + 15
        If Wurf1 = 5 And Wurf2 = 6 And Wurf3 = 4 Then Punkte(Reihe) = Punkte(Reihe) + 15
        If Wurf1 = 5 And Wurf2 = 4 And Wurf3 = 6 Then Punkte(Reihe) = Punkte(Reihe) + 15
        If Wurf1 = 6 And Wurf2 = 4 And Wurf3 = 5 Then Punkte(Reihe) = Punkte(Reihe) + 15
        If Wurf1 = 6 And Wurf2 = 5 And Wurf3 = 4 Then Punkte(Reihe) = Punkte(Reihe) + 15

        If Punkte(Reihe) > BestPunkte Then
            BestSpieler = Reihe
            BestPunkte = Punkte(Reihe)
        End If
        SpielerdatenAnzeigen()

        ' Versuch was already raised in Würfeln, so 3 here means the third throw has just been
        ' scored.
        If Versuch = 3 Then
            NächsterSpieler()
        Else
            If Reihe <= Spieler Then
                Button2.Enabled = True
                Timer2.Enabled = False
            Else
                Würfeln()
            End If
        End If
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        SpielZeit = SpielZeit + 1
    End Sub

    Sub Würfeln()
        Button2.Enabled = False
        Timer2.Enabled = True
        PictureBox1.Visible = True
        PictureBox2.Visible = True
        PictureBox3.Visible = True
        ' Raised before SpielerdatenAnzeigen so the label shows the throw now in progress.
        Versuch = Versuch + 1
        SpielerdatenAnzeigen()
        PictureBox1.Left = 96
        PictureBox1.Top = 262
        PictureBox2.Left = 134
        PictureBox2.Top = 262
        PictureBox3.Left = 172
        PictureBox3.Top = 262
        ' Each range is chosen so the final Left ends between 0 and 268 for all three dice. For
        ' example, 96 + (-96) = 0 and 96 + 172 = 268.
        xNeigung1 = Zufallszahl(-96, 172)
        xNeigung2 = Zufallszahl(-134, 134)
        xNeigung3 = Zufallszahl(-172, 96)
        xSchritt = 0
        Timer1.Enabled = True
    End Sub

    Public Sub Auswertung()
        Button2.Enabled = False
        Timer2.Enabled = False
        ' BestSpieler is 0 only if nobody scored, so every Punkte entry is still 0 and the round
        ' can restart without clearing them.
        If BestSpieler = 0 Then
            MsgBox("Da es zu keinem Spielergebnis kam, wird das Spiel noch einmal gespielt.")
            Reihe = 0
            Versuch = 0
            NächsterSpieler()
        Else
            Gewinner = BestSpieler
            MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
            ' Gewinner is set before Close, so the Closing handler lets the form close.
            Me.Close()
        End If
    End Sub

    Private Sub SpielSequenzen_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            ' Cancels every close attempt, including the window's close button, until a winner
            ' exists.
            e.Cancel = True
        End If
    End Sub

    Private Sub SpielSequenzen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Reihe = 0
        SpielZeit = 0
        Gewinner = 0
        BestPunkte = 0
        BestSpieler = 0
        Versuch = 0
        For i As Integer = 1 To 15
            Punkte(i) = 0
        Next
        ' Reihe starts at 0 so that this first call moves to player 1.
        NächsterSpieler()
    End Sub
End Class
