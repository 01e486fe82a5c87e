''' <summary>
''' Runs a turn-based dice game in which each participant must roll the numbers 1 to 16 in order and
''' then back down from 16 to 1. Human players start a roll with Button2, and opponents roll
''' automatically. Timer1 animates three dice, then WurfAuswertung checks whether a sum or
''' difference of the dice hits the next target, and SpielerdatenAnzeigen redraws that participant's
''' sheet of 16 labels. When the roll ends, a participant at 32 steps wins through Auswertung;
''' otherwise NächsterSpieler passes the turn on. Reihe is the shared index into the name and
''' progress arrays.
''' </summary>
Public Class Spiel1Bis16

    Dim Reihe As Integer '...unterscheidet die einzelnen Spieler: 1 = 1.Spieler .. '+Gegner: Nummer des Gegners
    Public Spielzeit As Integer 'Variable zur Berechnung der Sekunden, die ein Spieler für die Tour braucht. 
    Public Gewinner As Integer 'Nummer des Gewinners
    Public Spieler As Integer 'Anzahl an Spielern
    Public Gegner As Integer 'Anzahl an Gegner
    Public Spielername(15) As String
    Dim xNeigung1 As Integer 'Variablen zur Bestimmung der linearen Endlage
    Dim xNeigung2 As Integer
    Dim xNeigung3 As Integer
    Dim xSchritt As Integer 'Dauer der Bewegung
    Dim Wurf1 As Integer  'Ergebnis beim Würfel
    Dim Wurf2 As Integer
    Dim Wurf3 As Integer
    ''' <summary>
    ''' Progress per participant from 0 to 32, with 16 steps up and then 16 down; 32 ends the game.
    ''' </summary>
    Dim Schritt(15) As Integer 'Ergebnis pro Spieler
    Dim Ergebnisse(16) As Label

    Public Sub NächsterSpieler()

        ' Wraps after the last participant: with 2 players and 1 opponent, Reihe 3 becomes 4,
        ' which exceeds 3 and resets to 1.
        Reihe += 1
        If Reihe > Spieler + Gegner Then Reihe = 1
        SpielerdatenAnzeigen()


        ' Participants numbered up to Spieler are human and wait for Button2; the rest roll at
        ' once.
        If Reihe <= Spieler Then
            Button2.Enabled = True
            Timer2.Enabled = False
        Else
            Button2.Enabled = False
            Timer2.Enabled = True
            Würfeln()

        End If
    End Sub

    Public Sub Auswertung()

        ' Reihe is at least 1 here, so Gewinner is non-zero and the Closing handler lets Close go
        ' through.
        Gewinner = Reihe
        MsgBox("Der Gewinner dieses Spiels ist: " & Spielername(Gewinner))
        Me.Close()

    End Sub

    Public Sub SpielerdatenAnzeigen()

        Label1.Text = Spielername(Reihe)

        ' A value of 0 hides the sheet, 1 to 16 shows labels up to the step reached, and from 17
        ' all labels show, with those already counted back set in Label3's font.
        Select Case Schritt(Reihe)
            Case 0
                For Zeile As Integer = 1 To 16
                    Ergebnisse(Zeile).Visible = False
                Next
            Case 1 To 16
                For Zeile As Integer = 1 To Schritt(Reihe)
                    Ergebnisse(Zeile).Visible = True
                    Ergebnisse(Zeile).Text = Zeile 'Zeile als Text in das Feld von Zeile einfügen lassen
                    Ergebnisse(Zeile).Font = Label2.Font
                Next
                ' Hides labels still visible from the previous participant's sheet.
                For Zeile As Integer = Schritt(Reihe) + 1 To 16
                    Ergebnisse(Zeile).Visible = False
                Next
            Case 17 To 32
                For Zeile As Integer = 1 To 16
                    Ergebnisse(Zeile).Visible = True
                    Ergebnisse(Zeile).Text = Zeile
                    Ergebnisse(Zeile).Font = Label2.Font
                Next
                ' Counts back from 16: at Schritt 20, Zeile 17 to 20 marks labels 16, 15, 14 and
                ' 13.
                For Zeile As Integer = 17 To Schritt(Reihe)
                    Ergebnisse(33 - Zeile).Font = Label3.Font
                Next
        End Select

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Würfeln()
    End Sub

    Public Sub Würfeln()


        ' Disabled so that a second click cannot restart the animation mid-roll.
        Button2.Enabled = False
        Timer2.Enabled = True


        PictureBox1.Visible = True
        PictureBox2.Visible = True
        PictureBox3.Visible = True

        PictureBox1.Left = 96
        PictureBox1.Top = 262
        PictureBox2.Left = 134
        PictureBox2.Top = 262
        PictureBox3.Left = 172
        PictureBox3.Top = 262

        ' Total sideways drift of each die over the 26 animation ticks; if the value lies within
        ' its bounds, every die ends with Left between 0 and 268.
        xNeigung1 = Zufallszahl(-96, 172)
        xNeigung2 = Zufallszahl(-134, 134)
        xNeigung3 = Zufallszahl(-172, 96)

        xSchritt = 0


        Timer1.Enabled = True

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick


        xSchritt += 1

        Select Case xSchritt
            ' Ticks 1 to 26 show fresh faces and raise the dice by 260, 208 and 156 pixels in
            ' total, so Top ends at 2, 54 and 106; the last faces drawn are the ones scored.
            Case 1 To 26

                Wurf1 = Zufallszahl(1, 6)
                If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath + "\Material\Würfel" & Wurf1 & ".jpg")
                PictureBox1.Top -= 10
                ' Linear path: with xNeigung1 = 52 at tick 13, 52 / 26 * 13 = 26, so Left is 122;
                ' at tick 26 the full drift is reached.
                PictureBox1.Left = 96 + xNeigung1 / 26 * xSchritt

                Wurf2 = Zufallszahl(1, 6)
                If PictureBox2.Image IsNot Nothing Then PictureBox2.Image.Dispose()
                PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath + "\Material\Würfel" & Wurf2 & ".jpg")
                PictureBox2.Top -= 8
                PictureBox2.Left = 134 + xNeigung2 / 26 * xSchritt

                Wurf3 = Zufallszahl(1, 6)
                If PictureBox3.Image IsNot Nothing Then PictureBox3.Image.Dispose()
                PictureBox3.Image = Image.FromFile(My.Application.Info.DirectoryPath + "\Material\Würfel" & Wurf3 & ".jpg")
                PictureBox3.Top -= 6
                PictureBox3.Left = 172 + xNeigung3 / 26 * xSchritt


            ' Scored once; ticks 28 to 36 do nothing, which leaves the result visible before the
            ' turn ends.
            Case 27
                WurfAuswertung()
                SpielerdatenAnzeigen()

            Case 37
                Timer1.Enabled = False
                ' 32 means the way back down to 1 is finished.
                If Schritt(Reihe) = 32 Then
                    SpielerdatenAnzeigen()
                    Auswertung()
                Else : NächsterSpieler()
                End If

        End Select

    End Sub

    Public Sub WurfAuswertung()

        Dim zuErreichendeZahl As Integer
        ' Going up, the target is Schritt + 1, so 0 gives 1 and 15 gives 16; coming down, it is 32
        ' - Schritt, so 16 gives 16 and 31 gives 1.
        Select Case Schritt(Reihe)
            Case 0 To 15

                zuErreichendeZahl = Schritt(Reihe) + 1

            Case 16 To 31

                zuErreichendeZahl = 32 - Schritt(Reihe)
        End Select

        ' Any hit advances only one step. Example: dice 2, 5, 6 with target 3: no single die, pair
        ' sum or total matches, but 5 - 2 = 3 does.
        If Wurf1 = zuErreichendeZahl Or Wurf2 = zuErreichendeZahl Or Wurf3 = zuErreichendeZahl Then
            Schritt(Reihe) += 1
        ElseIf Wurf1 + Wurf2 = zuErreichendeZahl Or Wurf1 + Wurf3 = zuErreichendeZahl Or Wurf2 + Wurf3 = zuErreichendeZahl Then
            Schritt(Reihe) += 1
        ElseIf Wurf1 + Wurf2 + Wurf3 = zuErreichendeZahl Then
            Schritt(Reihe) += 1
        ElseIf Wurf1 - Wurf2 = zuErreichendeZahl Or Wurf2 - Wurf1 = zuErreichendeZahl Or Wurf1 - Wurf3 = zuErreichendeZahl Or Wurf3 - Wurf1 = zuErreichendeZahl Or Wurf2 - Wurf3 = zuErreichendeZahl Or Wurf3 - Wurf2 = zuErreichendeZahl Then
                Schritt(Reihe) += 1
        ElseIf Wurf1 + Wurf2 - Wurf3 = zuErreichendeZahl Or Wurf1 + Wurf3 - Wurf2 = zuErreichendeZahl Or Wurf2 + Wurf1 - Wurf3 = zuErreichendeZahl _
                  Or Wurf2 + Wurf3 - Wurf1 = zuErreichendeZahl Or Wurf3 - Wurf1 + Wurf2 = zuErreichendeZahl Or Wurf3 + Wurf2 - Wurf1 = zuErreichendeZahl Then
                Schritt(Reihe) += 1
        ElseIf Wurf1 - Wurf2 - Wurf3 = zuErreichendeZahl Or Wurf2 - Wurf3 - Wurf1 = zuErreichendeZahl Or Wurf3 - Wurf2 - Wurf1 = zuErreichendeZahl Then
                Schritt(Reihe) += 1
        End If

    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' Counts ticks while Timer2 runs; it is switched off only while a human waits for the
        ' button.
        Spielzeit += 1
    End Sub

    Private Sub Spiel1Bis16_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' For an Integer, Nothing equals 0, the value Load sets, so closing is cancelled until
        ' Auswertung has named a winner.
        If Gewinner = Nothing Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True

        End If

    End Sub

    Private Sub Spiel1Bis16_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Initialisierung des Schreibblocks
        For Spalte As Integer = 1 To 15
            Schritt(Spalte) = 0
        Next

        ' Two columns of eight: Zeile 9 gives Left 6 + 1 * 67 = 73 and Top 69, while Zeile 8 gives
        ' Left 6 and Top 69 + 7 * 24 = 237.
        For Zeile As Integer = 1 To 16

            Ergebnisse(Zeile) = New Label
            Ergebnisse(Zeile).Font = Label1.Font

            Ergebnisse(Zeile).AutoSize = True

            'Zellenbildung
            Ergebnisse(Zeile).Left = 6 + Int((Zeile - 1) / 8) * 67
            Ergebnisse(Zeile).Top = 69 + ((Zeile - 1) Mod 8) * 24

            Ergebnisse(Zeile).ForeColor = Label1.ForeColor
            GroupBox2.Controls.Add(Ergebnisse(Zeile))

        Next

        Reihe = 0
        Spielzeit = 0
        Gewinner = 0

        NächsterSpieler()

    End Sub

End Class
