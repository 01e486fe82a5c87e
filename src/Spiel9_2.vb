''' <summary>
''' Runs a dice game for human players, who take the first Spieler seats, and computer opponents,
''' who take the Gegner seats after them, in two phases. NächsterSpieler passes the turn on. A human
''' then rolls with Button2, and a computer rolls by itself. Timer1 animates the dice and then calls
''' WurfAuswertung. WurfAuswertung moves chips between Pott and Punkte and calls NächsterSpieler
''' again, so turns chain until someone wins. First, rolls above 9 take chips from a pot of 9. Once
''' the pot is empty, players without chips drop out, and everyone then trades the roll minus 9
''' until one player's chips reach zero.
''' </summary>
Public Class Spiel9_2
    'globale Variablen
    Public Gewinner As Integer
    ''' <summary>
    ''' Seats are numbered from 1 to Spieler + Gegner, and the 15-element arrays are indexed from 1,
    ''' so element 0 stays unused.
    ''' </summary>
    Public Spieler, Gegner As Integer
    Public SpielerName(15) As String
    '_____________________________________

    'kernfunktionen
    'Reihenfolge______________________________________________________________________________
    Dim Reihe As Integer
    ''' <summary>
    ''' At least one seat must not be eliminated, or this loop never ends.
    ''' </summary>
    Public Sub NächsterSpieler()
        'Spieler wird im Kreis weitergedreht
        Do
            Reihe += 1
            ' With 2 humans and 2 opponents, seat 4 wraps to seat 1.
            If Reihe > Spieler + Gegner Then Reihe = 1
        Loop Until Ausgeschieden(Reihe) = False

        'Spielerdaten anzeigen
        SpielerdatenAnzeigen()
        'Prüfung ob Mensch oder nicht
        If Reihe <= Spieler Then
            ' The clock stops while a human has not yet pressed the button.
            Button2.Enabled = True
            Timer2.Enabled = False
        Else
            Button2.Enabled = False
            'zufällige Wurfrichtung bestimmen und Würfel bewegen
            PictureBox1.Left = 115
            PictureBox1.Top = 262
            PictureBox2.Left = 153
            PictureBox2.Top = 262
            ' Die one starts at Left 115 and die two at 153, so with these bounds both dice end
            ' between Left 0 and 268.
            xNeigung1 = Zufallszahl(-115, 153)
            xNeigung2 = Zufallszahl(-153, 115)
            xSchritt = 0
            Timer1.Enabled = True
            Timer2.Enabled = True
        End If
    End Sub
    Dim xNeigung1, xNeigung2, xSchritt As Integer
    ''' <summary>
    ''' Only 11 chip boxes exist, so a player with more than 11 chips shows 11. In that case the
    ''' hiding loop runs zero times. With 4 chips, boxes 1 to 4 show and boxes 5 to 11 hide.
    ''' </summary>
    Public Sub SpielerdatenAnzeigen()
        'Namen in lbl anzeigen
        Label1.Text = SpielerName(Reihe)
        'Chips visible schalten
        For x As Integer = 1 To Math.Min(Punkte(Reihe), 11)
            Chips(x).Visible = True
        Next
        For x As Integer = Punkte(Reihe) + 1 To 11
            Chips(x).Visible = False
        Next
    End Sub
    '_____________________________________________________________________________________________________


    'Variablen____________________________________________________________________________
    Dim Wurf1 As Integer
    Dim Wurf2 As Integer
    '_____________________________________________________________________________________________________


    'Timer1_Tick (Würfelanimation)_______________________________
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Ticks 1 to 26 animate, ticks 27 to 36 do nothing and act as a pause, and tick 37 scores
        ' the roll.
        xSchritt += 1
        Select Case xSchritt
            Case 1 To 26
                'Würfel nach Oben bewegen
                'Augenzahl auswürfeln
                Wurf1 = Zufallszahl(1, 6)
                'Bild zuweisen
                If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
                ' Every tick rolls again, so the faces drawn at tick 26 are the ones
                ' WurfAuswertung scores. Disposing the previous image first frees it before it is
                ' replaced.
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf1 & ".jpg")

                Wurf2 = Zufallszahl(1, 6)
                'Bild zuweisen
                If PictureBox2.Image IsNot Nothing Then PictureBox2.Image.Dispose()
                PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf2 & ".jpg")

                'Picturbox Würfel bewegen
                PictureBox1.Top -= 10
                ' The sideways drift grows in a straight line. With xNeigung1 = 52, step 13 gives
                ' 115 + 52 / 26 * 13 = 141. Over 26 steps, die one rises 260 pixels to Top 2 and
                ' die two rises 208 pixels to Top 54.
                PictureBox1.Left = 115 + xNeigung1 / 26 * xSchritt

                PictureBox2.Top -= 8
                PictureBox2.Left = 153 + xNeigung2 / 26 * xSchritt
            Case 37
                'Ende
                Timer1.Enabled = False
                'wurf verwerten
                WurfAuswertung()
        End Select
    End Sub
    '___________________________________________________________________________________________________

    'Stoppuhr-Funktionen___________________________________
    Public SpielZeit As Integer
    ''' <summary>
    ''' Chips held by each seat.
    ''' </summary>
    Dim Punkte(15) As Integer
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        SpielZeit += 1
    End Sub
    '___________________________________________________________________________________________________


    'Chips_____________________________________________________________
    Dim Chips(11) As PictureBox
    '___________________________________________________________________________________________________


    'Auswertung________________________________________________________________________________
    Dim Ausgeschieden(15) As Boolean
    Dim Phase As Integer 'Verteilungsphase(1), Wegnahmephase(2)
    Public Sub WurfAuswertung()
        Select Case Phase
            Case 1 'Verteilungsphase
                ' Only a sum above 9 takes chips, so 6 + 5 takes 2. The full excess is taken even
                ' when the pot holds less, which can leave Pott below zero.
                If Wurf1 + Wurf2 > 9 Then
                    Pott = Pott - (Wurf1 + Wurf2 - 9)
                    Punkte(Reihe) = Punkte(Reihe) + (Wurf1 + Wurf2 - 9)
                End If

                ' Emptying the pot ends the first phase. Every seat still at 0 chips is
                ' eliminated, and NächsterSpieler will skip it from then on.
                If Pott <= 0 Then
                    Dim Meldung As String = ""
                    'alle Spieler mit 0 Chips melden
                    For y As Integer = 1 To Spieler + Gegner
                        If Punkte(y) = 0 Then
                            Meldung = Meldung & SpielerName(y) & ", "
                            Ausgeschieden(y) = True
                        End If
                    Next
                    If Meldung <> "" Then
                        ' The arguments point at the last two characters, which are the trailing
                        ' ", " after the final name.
                        Meldung = ZeichenLöschen(Meldung, Len(Meldung) - 1, 2)
                        MsgBox("Folgende Spieler haben keine Chips bekommen und müssen ausscheiden:" & vbNewLine & Meldung)
                    End If
                    Phase = 2
                End If

            Case 2 'Wegnahmephase
                ' A sum of 9 changes nothing; below 9 the player gives chips back to the pot,
                ' e.g. a 4 returns 5, and above 9 he takes more from it.
                Pott = Pott - (Wurf1 + Wurf2 - 9)
                Punkte(Reihe) = Punkte(Reihe) + (Wurf1 + Wurf2 - 9)

                ' A low roll can return more than remain, so below zero also wins.
                If Punkte(Reihe) <= 0 Then
                    ' Gewinner must be set before Me.Close, because the Closing handler cancels
                    ' the close while Gewinner is 0.
                    Timer2.Enabled = False
                    'Gewinner melden
                    Gewinner = Reihe
                    MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Reihe))
                    Me.Close()
                    ' Leaving here skips NächsterSpieler, so no further roll starts.
                    Exit Sub
                End If
        End Select

        ' For a computer seat this starts the next roll at once.
        NächsterSpieler()
    End Sub
    'ende
    '_________________________________________________________________________________________________


    'Würfeln___________________________________________________________________________
    Dim Pott As Integer
    ''' <summary>
    ''' Disabling the button stops a second roll while the animation runs. The setup matches the
    ''' computer branch in NächsterSpieler.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Button2.Enabled = False
        'zufällige Wurfrichtung bestimmen und Würfel bewegen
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
    'ende
    '___________________________________________________________________________________________________


    'Start/Stop______________________________________________________________
    Private Sub Spiel9_2_Load(sender As Object, e As EventArgs) Handles Me.Load
        'Variablen vorbelegen
        Reihe = 0
        SpielZeit = 0
        Gewinner = 0
        Phase = 1
        Pott = 9
        ' Resets all 15 seats, even those that are not in play.
        For x As Integer = 1 To 15
            Punkte(x) = 0
            Ausgeschieden(x) = False
        Next

        'Chips initialisieren
        For x As Integer = 1 To 11
            Chips(x) = New PictureBox
            With Chips(x)
                .SizeMode = PictureBoxSizeMode.StretchImage
                .Width = 26
                .Height = 26
                .BackColor = Color.White
                .Image = Image.FromFile(My.Application.Info.DirectoryPath & "\material\chip.ico")
                ' Ten chips fit in a row, so chip 11 gets Int(10 / 10) = 1 and lands at Top 75,
                ' Left 5.
                .Top = 49 + Int((x - 1) / 10) * 26
                .Left = 5 + ((x - 1) Mod 10) * 26
                .Visible = False
            End With
            GroupBox2.Controls.Add(Chips(x))
        Next

        ' Reihe starts at 0, so this first call gives the turn to seat 1.
        NächsterSpieler()
    End Sub
    '______________________________________

    'mindestens einen Gewinner ermitteln______________________________________________________________
    Private Sub Spiel9_2_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Closing the window is refused until WurfAuswertung has recorded a winner.
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub
    '________________________________________________________________________________________________
End Class
