' Runs a dice game in which each player, human or computer, rolls three dice in each of three
' rounds and arranges them into a three-digit number. The goal is a sum of the three numbers as
' close to 1000 as possible without going over. Control cycles NächsterSpieler → Würfeln →
' Timer1_Tick → WurfAuswertung → NächsterSpieler. Human turns pause at Button2 and at the
' Stellenregler dialog, while computer turns run straight through. All methods share Reihe
' (current player), Wurf (current round) and the per-player score arrays. After the third round
' Auswertung names a winner or restarts, and the form refuses to close until a winner is set.
Imports System.ComponentModel

Public Class Spiel1000
    ''' <summary>
    ''' Current round, 1 to 3; reaching 4 means every player has rolled three times and triggers
    ''' Auswertung.
    ''' </summary>
    Private Wurf%
    ''' <summary>
    ''' Zahl1 to Zahl3 hold the number each player built in rounds 1, 2 and 3, indexed by player
    ''' number 1 to 15; slot 0 is not used here, so Spieler + Gegner must not exceed 15.
    ''' </summary>
    Private Zahl1%() = New Integer(15) {}
    Private Zahl2%() = New Integer(15) {}
    Private Zahl3%() = New Integer(15) {}
    ''' <summary>
    ''' Running total per player, the sum of Zahl1 to Zahl3; this is the value compared against
    ''' 1000.
    ''' </summary>
    Private Zahl4%() = New Integer(15) {}
    ''' <summary>
    ''' Current player number: 1 to Spieler are humans, Spieler + 1 to Spieler + Gegner are computer
    ''' players.
    ''' </summary>
    Private Reihe%
    ''' <summary>
    ''' Counts Timer2 ticks; reset only on Load, not when a tied game is replayed.
    ''' </summary>
    Public Spielzeit%
    ''' <summary>
    ''' Stays 0 while no winner exists, which also keeps the Closing handler from letting the form
    ''' close.
    ''' </summary>
    Public Gewinner%
    Public Spieler%
    Public Gegner%
    ''' <summary>
    ''' Indexed by the same player numbers as the score arrays.
    ''' </summary>
    Public Spielername$() = New String(15) {}

    ''' <summary>
    ''' Starts a fresh game when the form opens.
    ''' </summary>
    Private Sub Spiel1000_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Setzt alles zurück
        For i% = 1 To 15
            Zahl1(i) = 0
            Zahl2(i) = 0
            Zahl3(i) = 0
            Zahl4(i) = 0
        Next i

        ' Reihe starts at 0 because NächsterSpieler increments before use, so player 1 moves
        ' first.
        Reihe = 0

        'Setzt die Spielzeit auf 0
        Me.Spielzeit = 0

        'Setzt den Gewinner auf 0
        Me.Gewinner = 0

        Wurf = 1
        NächsterSpieler()
    End Sub

    ''' <summary>
    ''' Advances to the next player and starts that turn; it is called after Load, after each
    ''' evaluated roll and after a replay.
    ''' </summary>
    Public Sub NächsterSpieler()
        Reihe = Reihe + 1
        ' Both statements after Then belong to the single-line If, so the round only advances on
        ' wrap-around. With Spieler 1 and Gegner 2, Reihe runs 1, 2, 3, then wraps to 1 while Wurf
        ' goes from 1 to 2.
        If Reihe > Spieler + Gegner Then Reihe = 1 : Wurf = Wurf + 1
        ' Displays the last player's values before the result message; Exit Sub keeps a fourth
        ' round from starting.
        If Wurf = 4 Then SpielerdatenAnzeigen() : Auswertung() : Exit Sub
        SpielerdatenAnzeigen()
        ' Humans wait for Button2 with the game clock stopped, while a computer player rolls
        ' immediately with the clock running.
        If Reihe <= Spieler Then
            'Schaltet den Button 2 fürs Würfeln an
            Button2.Enabled = True
            'Schaltet den Timer 2 für die Spielzeit aus
            Timer2.Enabled = False
        Else
            Button2.Enabled = False
            Timer2.Enabled = True
            Würfeln()
        End If
    End Sub

    ''' <summary>
    ''' Finds the winner after round three by searching downward from 1000.
    ''' </summary>
    Public Sub Auswertung()
        Dim Stellen%
        Dim Gewinnerbestimmung As Boolean
        Gewinnerbestimmung = False
        Stellen = 1000
' At each Stellen from 1000 down to 0, the first player whose total equals it wins. The highest
' total not above 1000 therefore wins, and ties go to the lower player number. Totals 1012, 987,
' 987 give no match from 1000 to 988, then player 2 at 987.
Schleife:
        For Mensch% = 1 To Spieler + Gegner
            If Stellen = Zahl4(Mensch) Then Gewinner = Mensch : Gewinnerbestimmung = True : Exit For
        Next Mensch
        If Gewinnerbestimmung = True Then GoTo Schleifende
        Stellen = Stellen - 1
        If Stellen >= 0 Then GoTo Schleife
Schleifende:
        ' Reached only when every total is above 1000; scores, round and player are reset and the
        ' game replays.
        If Gewinnerbestimmung = False Then                              'Kein Gewinner?
            Dim Unentschieden = MsgBox("Da es diese Runde keinen Gewinner gab, muss das Spiel nochmal gespielt werden.")

            'Setzt alles zurück
            For i% = 1 To 15
                Zahl1(i) = 0
                Zahl2(i) = 0
                Zahl3(i) = 0
                Zahl4(i) = 0
            Next i
            Reihe = 0
            Gewinner = 0
            Wurf = 1

            ' Reihe is back at 0, so play resumes with player 1 in round 1.
            NächsterSpieler()                                           'geht zurück zum Anfang
        Else
            Dim Auswertung = MsgBox("Der Gewinner dieses Spiels ist: " & Me.Spielername(Gewinner))

            ' Gewinner is nonzero at this point, so Spiel1000_Closing lets the close go through.
            Me.Close()                                                  'Programmende

        End If
    End Sub

    ''' <summary>
    ''' Shows the current player's name, three round numbers and total; Reihe must already be in 1
    ''' to 15.
    ''' </summary>
    Public Sub SpielerdatenAnzeigen()
        Me.Label1.Text = Spielername(Reihe)
        Me.Label2.Text = Zahl1(Reihe)
        Me.Label3.Text = Zahl2(Reihe)
        Me.Label4.Text = Zahl3(Reihe)
        Me.Label5.Text = Zahl4(Reihe)
    End Sub

    ''' <summary>
    ''' Game clock, running from the start of any roll until the next human turn begins.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Spielzeit = Spielzeit + 1
    End Sub

    ''' <summary>
    ''' Starts the dice animation; Button2 is disabled so a second roll cannot start while the dice
    ''' move.
    ''' </summary>
    Public Sub Würfeln()
        Button2.Enabled = False
        Timer2.Enabled = True
        'Sichtbar machen
        Me.PictureBox1.Visible = True
        Me.PictureBox2.Visible = True
        Me.PictureBox3.Visible = True

        'Ausgangslage
        PictureBox1.Left = 96
        PictureBox1.Top = 262
        PictureBox2.Left = 134
        PictureBox2.Top = 262
        PictureBox3.Left = 172
        PictureBox3.Top = 262

        'Neigung ermitteln
        'Im Zufallbereich
        xNeigung1 = Zufallszahl(-96, 172)
        ' The ranges pair with the start positions 96, 134 and 172, so that start plus offset
        ' spans 0 to 268 for each die when Zufallszahl stays within its bounds. Timer1_Tick
        ' reaches the full offset on step 26.
        xNeigung2 = Zufallszahl(-134, 134)
        xNeigung3 = Zufallszahl(-172, 96)
        'Bewegungsschritte grob festlegen
        xSchritt = 0

        'Timer1 starten
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' xNeigung is each die's total sideways drift, xSchritt the tick counter reset by Würfeln, and
    ''' Wurf1 to Wurf3 the faces last shown.
    ''' </summary>
    Dim xNeigung1, xNeigung2, xNeigung3 As Integer
    Dim xSchritt As Integer
    Dim Wurf1, Wurf2, Wurf3 As Integer

    ''' <summary>
    ''' Animates the roll, then hands the result to WurfAuswertung.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' Berechnung des nächsten Bewegungsschritts mit delta und Ausgabe
        xSchritt = xSchritt + 1
        Select Case xSchritt
            ' Every tick rerolls and redraws each face, so the faces drawn on step 26 are the ones
            ' that count.
            Case 1 To 26                'Flugphase mit Zufallswurf und Neigung
                Wurf1 = Zufallszahl(1, 6)
                ' The previous image is disposed before a new one is loaded from file, so images
                ' from earlier ticks do not pile up.
                If Me.PictureBox1.Image IsNot Nothing Then Me.PictureBox1.Image.Dispose()
                Me.PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf1 & ".jpg")
                PictureBox1.Top = PictureBox1.Top - 10
                ' / is floating division, so Left moves linearly and reaches 96 + xNeigung1 at
                ' step 26. With xNeigung1 = 52, step 13 gives 96 + 26 = 122. Over the flight the
                ' dice rise 260, 208 and 156 pixels.
                PictureBox1.Left = 96 + xNeigung1 / 26 * xSchritt

                Wurf2 = Zufallszahl(1, 6)
                If Me.PictureBox2.Image IsNot Nothing Then Me.PictureBox2.Image.Dispose()
                Me.PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf2 & ".jpg")
                PictureBox2.Top = PictureBox2.Top - 8
                PictureBox2.Left = 134 + xNeigung2 / 26 * xSchritt

                Wurf3 = Zufallszahl(1, 6)
                If Me.PictureBox3.Image IsNot Nothing Then Me.PictureBox3.Image.Dispose()
                Me.PictureBox3.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf3 & ".jpg")
                PictureBox3.Top = PictureBox3.Top - 6
                PictureBox3.Left = 172 + xNeigung3 / 26 * xSchritt

            ' Steps 27 to 36 match no case, so the dice rest for ten ticks before the roll is
            ' scored.
            Case 37                     'Aufhalten auf Untergrund
                'Timer anhalten
                Timer1.Enabled = False
                WurfAuswertung()
        End Select

    End Sub

    ''' <summary>
    ''' Stores the current roll as this round's number, either chosen by a human in Stellenregler or
    ''' arranged by the computer.
    ''' </summary>
    Public Sub WurfAuswertung()

        If Reihe <= Spieler Then                                                                'Mensch Realwurf
            Stellenregler.ListBox1.Items.Clear()        'Inhalt der Listbox löschen

            ' Lists all six digit orders; equal dice give duplicate entries, for example 3, 3, 5
            ' lists 335 twice.
            Stellenregler.ListBox1.Items.Add(CStr(Wurf1) & Wurf2 & Wurf3)
            Stellenregler.ListBox1.Items.Add(Wurf1 & Wurf3 & Wurf2)
            Stellenregler.ListBox1.Items.Add(Wurf2 & Wurf1 & Wurf3)
            Stellenregler.ListBox1.Items.Add(Wurf2 & Wurf3 & Wurf1)
            Stellenregler.ListBox1.Items.Add(Wurf3 & Wurf1 & Wurf2)
            Stellenregler.ListBox1.Items.Add(Wurf3 & Wurf2 & Wurf1)

            ' The dialog is modal, so execution resumes here only after it closes, and its Zahl is
            ' then taken as the chosen number.
            Stellenregler.ShowDialog()
            If Wurf = 1 Then Zahl1(Reihe) = Stellenregler.Zahl
            If Wurf = 2 Then Zahl2(Reihe) = Stellenregler.Zahl
            If Wurf = 3 Then Zahl3(Reihe) = Stellenregler.Zahl
            ' The total is rebuilt from all three slots; rounds not yet played still hold 0.
            Zahl4(Reihe) = Zahl1(Reihe) + Zahl2(Reihe) + Zahl3(Reihe)           'Ergebnis zusammenbauen

        Else                              'Computer
            'Stellen je nach bisherigem Punktestand verteilen
            Select Case Zahl4(Reihe)
                ' Total 0 to 333: the digits go in descending order for the largest number, for
                ' example dice 2, 6, 4 give 642. Zahl4 is 0 before the first roll, so round 1
                ' always lands here.
                Case 0 To 333
                    If Wurf1 >= Wurf2 And Wurf1 >= Wurf3 Then
                        If Wurf2 > Wurf3 Then
                            ' Val turns the concatenated digit string into its number, for example
                            ' "642" becomes 642.
                            If Wurf = 1 Then Zahl1(Reihe) = Val(Wurf1 & Wurf2 & Wurf3)      'Ergebnis zusammenbauen
                            If Wurf = 2 Then Zahl2(Reihe) = Val(Wurf1 & Wurf2 & Wurf3)      'Ergebnis zusammenbauen
                            If Wurf = 3 Then Zahl3(Reihe) = Val(Wurf1 & Wurf2 & Wurf3)      'Ergebnis zusammenbauen
                        Else
                            If Wurf = 1 Then Zahl1(Reihe) = Val(Wurf1 & Wurf3 & Wurf2)      'Ergebnis zusammenbauen
                            If Wurf = 2 Then Zahl2(Reihe) = Val(Wurf1 & Wurf3 & Wurf2)      'Ergebnis zusammenbauen
                            If Wurf = 3 Then Zahl3(Reihe) = Val(Wurf1 & Wurf3 & Wurf2)      'Ergebnis zusammenbauen
                        End If


                    ElseIf Wurf2 >= Wurf1 And Wurf2 >= Wurf3 Then
                        If Wurf1 > Wurf3 Then
                            If Wurf = 1 Then Zahl1(Reihe) = Val(Wurf2 & Wurf1 & Wurf3)      'Ergebnis zusammenbauen
                            If Wurf = 2 Then Zahl2(Reihe) = Val(Wurf2 & Wurf1 & Wurf3)      'Ergebnis zusammenbauen
                            If Wurf = 3 Then Zahl3(Reihe) = Val(Wurf2 & Wurf1 & Wurf3)      'Ergebnis zusammenbauen
                        Else
                            If Wurf = 1 Then Zahl1(Reihe) = Val(Wurf2 & Wurf3 & Wurf1)      'Ergebnis zusammenbauen
                            If Wurf = 2 Then Zahl2(Reihe) = Val(Wurf2 & Wurf3 & Wurf1)      'Ergebnis zusammenbauen
                            If Wurf = 3 Then Zahl3(Reihe) = Val(Wurf2 & Wurf3 & Wurf1)      'Ergebnis zusammenbauen
                        End If


                    Else
                        If Wurf1 > Wurf2 Then
                            If Wurf = 1 Then Zahl1(Reihe) = Val(Wurf3 & Wurf1 & Wurf2)      'Ergebnis zusammenbauen
                            If Wurf = 2 Then Zahl2(Reihe) = Val(Wurf3 & Wurf1 & Wurf2)      'Ergebnis zusammenbauen
                            If Wurf = 3 Then Zahl3(Reihe) = Val(Wurf3 & Wurf1 & Wurf2)      'Ergebnis zusammenbauen
                        Else
                            If Wurf = 1 Then Zahl1(Reihe) = Val(Wurf3 & Wurf2 & Wurf1)      'Ergebnis zusammenbauen
                            If Wurf = 2 Then Zahl2(Reihe) = Val(Wurf3 & Wurf2 & Wurf1)      'Ergebnis zusammenbauen
                            If Wurf = 3 Then Zahl3(Reihe) = Val(Wurf3 & Wurf2 & Wurf1)      'Ergebnis zusammenbauen
                        End If

                    End If

                ' Total 334 to 666: the middle digit goes first, the largest second, the smallest
                ' last. With a total of 400 and dice 2, 6, 4, the Wurf2 branch with Wurf1 not
                ' above Wurf3 gives 462, for a new total of 862.
                Case 334 To 666
                    If Wurf1 >= Wurf2 And Wurf1 >= Wurf3 Then
                        If Wurf2 > Wurf3 Then
                            If Wurf = 1 Then Zahl1(Reihe) = Val(Wurf2 & Wurf1 & Wurf3)      'Ergebnis zusammenbauen
                            If Wurf = 2 Then Zahl2(Reihe) = Val(Wurf2 & Wurf1 & Wurf3)      'Ergebnis zusammenbauen
                            If Wurf = 3 Then Zahl3(Reihe) = Val(Wurf2 & Wurf1 & Wurf3)      'Ergebnis zusammenbauen
                        Else
                            If Wurf = 1 Then Zahl1(Reihe) = Val(Wurf3 & Wurf1 & Wurf2)      'Ergebnis zusammenbauen
                            If Wurf = 2 Then Zahl2(Reihe) = Val(Wurf3 & Wurf1 & Wurf2)      'Ergebnis zusammenbauen
                            If Wurf = 3 Then Zahl3(Reihe) = Val(Wurf3 & Wurf1 & Wurf2)      'Ergebnis zusammenbauen
                        End If


                    ElseIf Wurf2 > Wurf1 And Wurf2 > Wurf3 Then
                        If Wurf1 > Wurf3 Then
                            If Wurf = 1 Then Zahl1(Reihe) = Val(Wurf1 & Wurf2 & Wurf3)      'Ergebnis zusammenbauen
                            If Wurf = 2 Then Zahl2(Reihe) = Val(Wurf1 & Wurf2 & Wurf3)      'Ergebnis zusammenbauen
                            If Wurf = 3 Then Zahl3(Reihe) = Val(Wurf1 & Wurf2 & Wurf3)      'Ergebnis zusammenbauen
                        Else
                            If Wurf = 1 Then Zahl1(Reihe) = Val(Wurf3 & Wurf2 & Wurf1)      'Ergebnis zusammenbauen
                            If Wurf = 2 Then Zahl2(Reihe) = Val(Wurf3 & Wurf2 & Wurf1)      'Ergebnis zusammenbauen
                            If Wurf = 3 Then Zahl3(Reihe) = Val(Wurf3 & Wurf2 & Wurf1)      'Ergebnis zusammenbauen
                        End If


                    Else
                        If Wurf1 > Wurf2 Then
                            If Wurf = 1 Then Zahl1(Reihe) = Val(Wurf1 & Wurf3 & Wurf2)      'Ergebnis zusammenbauen
                            If Wurf = 2 Then Zahl2(Reihe) = Val(Wurf1 & Wurf3 & Wurf2)      'Ergebnis zusammenbauen
                            If Wurf = 3 Then Zahl3(Reihe) = Val(Wurf1 & Wurf3 & Wurf2)      'Ergebnis zusammenbauen
                        Else
                            If Wurf = 1 Then Zahl1(Reihe) = Val(Wurf2 & Wurf3 & Wurf1)      'Ergebnis zusammenbauen
                            If Wurf = 2 Then Zahl2(Reihe) = Val(Wurf2 & Wurf3 & Wurf1)      'Ergebnis zusammenbauen
                            If Wurf = 3 Then Zahl3(Reihe) = Val(Wurf2 & Wurf3 & Wurf1)      'Ergebnis zusammenbauen
                        End If

                    End If

                ' Total 667 to 999: the digits go in ascending order for the smallest number, so
                ' dice 2, 6, 4 give 246.
                Case 667 To 999
                    If Wurf1 >= Wurf2 And Wurf1 >= Wurf3 Then
                        If Wurf2 > Wurf3 Then
                            If Wurf = 1 Then Zahl1(Reihe) = Val(Wurf3 & Wurf2 & Wurf1)      'Ergebnis zusammenbauen
                            If Wurf = 2 Then Zahl2(Reihe) = Val(Wurf3 & Wurf2 & Wurf1)      'Ergebnis zusammenbauen
                            If Wurf = 3 Then Zahl3(Reihe) = Val(Wurf3 & Wurf2 & Wurf1)      'Ergebnis zusammenbauen
                        Else
                            If Wurf = 1 Then Zahl1(Reihe) = Val(Wurf2 & Wurf3 & Wurf1)      'Ergebnis zusammenbauen
                            If Wurf = 2 Then Zahl2(Reihe) = Val(Wurf2 & Wurf3 & Wurf1)      'Ergebnis zusammenbauen
                            If Wurf = 3 Then Zahl3(Reihe) = Val(Wurf2 & Wurf3 & Wurf1)      'Ergebnis zusammenbauen
                        End If


                    ElseIf Wurf2 >= Wurf1 And Wurf2 >= Wurf3 Then
                        If Wurf1 > Wurf3 Then
                            If Wurf = 1 Then Zahl1(Reihe) = Val(Wurf3 & Wurf1 & Wurf2)      'Ergebnis zusammenbauen
                            If Wurf = 2 Then Zahl2(Reihe) = Val(Wurf3 & Wurf1 & Wurf2)      'Ergebnis zusammenbauen
                            If Wurf = 3 Then Zahl3(Reihe) = Val(Wurf3 & Wurf1 & Wurf2)      'Ergebnis zusammenbauen
                        Else
                            If Wurf = 1 Then Zahl1(Reihe) = Val(Wurf1 & Wurf3 & Wurf2)      'Ergebnis zusammenbauen
                            If Wurf = 2 Then Zahl2(Reihe) = Val(Wurf1 & Wurf3 & Wurf2)      'Ergebnis zusammenbauen
                            If Wurf = 3 Then Zahl3(Reihe) = Val(Wurf1 & Wurf3 & Wurf2)      'Ergebnis zusammenbauen
                        End If

                    Else
                        If Wurf1 > Wurf2 Then
                            If Wurf = 1 Then Zahl1(Reihe) = Val(Wurf2 & Wurf1 & Wurf3)      'Ergebnis zusammenbauen
                            If Wurf = 2 Then Zahl2(Reihe) = Val(Wurf2 & Wurf1 & Wurf3)      'Ergebnis zusammenbauen
                            If Wurf = 3 Then Zahl3(Reihe) = Val(Wurf2 & Wurf1 & Wurf3)      'Ergebnis zusammenbauen
                        Else
                            If Wurf = 1 Then Zahl1(Reihe) = Val(Wurf1 & Wurf2 & Wurf3)      'Ergebnis zusammenbauen
                            If Wurf = 2 Then Zahl2(Reihe) = Val(Wurf1 & Wurf2 & Wurf3)      'Ergebnis zusammenbauen
                            If Wurf = 3 Then Zahl3(Reihe) = Val(Wurf1 & Wurf2 & Wurf3)      'Ergebnis zusammenbauen
                        End If

                    End If
                ' Total 1000 or more: no sorting is done, and the dice are only rotated by round
                ' number.
                Case Else
                    If Wurf = 1 Then Zahl1(Reihe) = Val(Wurf1 & Wurf2 & Wurf3)      'Ergebnis zusammenbauen
                    If Wurf = 2 Then Zahl2(Reihe) = Val(Wurf2 & Wurf3 & Wurf1)      'Ergebnis zusammenbauen
                    If Wurf = 3 Then Zahl3(Reihe) = Val(Wurf3 & Wurf1 & Wurf2)      'Ergebnis zusammenbauen
            End Select
            Zahl4(Reihe) = Zahl1(Reihe) + Zahl2(Reihe) + Zahl3(Reihe)           'Ergebnis zusammenbauen

        End If

        ' Hands the turn on; after the last player's third roll this leads into Auswertung.
        NächsterSpieler()                                           'Nächster Spieler
    End Sub

    ''' <summary>
    ''' Cancels every close attempt while Gewinner is 0, so the form can only close after a winner
    ''' is announced.
    ''' </summary>
    Private Sub Spiel1000_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        If Me.Gewinner = 0 Then
            Dim Programmabbruch = MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' The human player's roll trigger; NächsterSpieler enables it only on human turns.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        'Würfelvorgang starten
        Würfeln()
    End Sub
End Class
