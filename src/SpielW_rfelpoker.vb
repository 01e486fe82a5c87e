Imports System.ComponentModel    ' um beim Schließen des Programms einzugreifen.

Public Class SpielWürfelpoker


    Public Spieler, Gegner As Integer
    Public Spielername(15) As String
    Public Ausgeschieden(15) As Boolean
    Public Spielzeit, Gewinner As Integer

    Private Reihe, xNeigung1, xNeigung2, xNeigung3, xNeigung4, xNeigung5, xSchritt, Wurf1, Wurf2, Wurf3, Wurf4, Wurf5, Wurf As Integer
    Private WürfelAktiv1, WürfelAktiv2, WürfelAktiv3, WürfelAktiv4, WürfelAktiv5 As Boolean
    Private Punkte(15) As Single
    Private BestWurf As Single
    Private Pott As Integer
    Private Spielerchips(15) As Integer
    Private Chips(60) As PictureBox


    ''' <summary>
    ''' Turns run over indices 1 to Spieler + Gegner. Humans hold 1 to Spieler and computers the
    ''' rest. The arrays end at index 15, so that sum must not exceed 15.
    ''' </summary>
    Sub NächsterSpieler()    ' bestimmt den neuen aktiven Spieler

        Dim Rundenbeginn As Boolean = (Reihe = 0)
        Do
            Reihe = Reihe + 1               ' ermittelt den nächsten Spieler
            ' Passing the last index ends the round. Auswertung has already started the next turn,
            ' so Exit Sub stops this call from going on with an index past the players.
            If Reihe > Spieler + Gegner Then
                Auswertung()    ' wenn alle Spieler an der Reihe waren
                Exit Sub
            End If
        Loop Until Ausgeschieden(Reihe) = False     ' überspringt die bereits ausgeschiedenen Spieler

        ' Wurf counts the throws of this turn, and Würfeln raises it to 1 on the first throw. All
        ' five dice are released for the new player.
        Wurf = 0
        WürfelAktiv1 = True : WürfelAktiv2 = True : WürfelAktiv3 = True : WürfelAktiv4 = True : WürfelAktiv5 = True


        ' The ante is taken when a round begins (Reihe 0), even if player 1 is out: each active
        ' player pays one chip into a pot that starts from 0.
        If Rundenbeginn Then          ' stellt die Würfel fürs neue Spiel zur Verfügung
            Pott = 0
            For i = 1 To Spieler + Gegner
                If Ausgeschieden(i) = False Then
                    Pott = Pott + 1
                    Spielerchips(i) = Spielerchips(i) - 1
                End If
            Next i
        End If


        SpielerdatenAnzeigen()

        If Reihe <= Spieler Then
            ' Falls der aktive Spieler ein Mensch ist, darf er jetzt würfeln.
            Button2.Enabled = True : Timer2.Enabled = False
            Button1.Enabled = False

        Else
            ' Falls der aktive Spieler ein Computer ist, soll er jetzt würfeln. 
            Button2.Enabled = False : Timer2.Enabled = True
            Button1.Enabled = False
            ' A computer turn starts at once and then runs through Timer1, WurfAuswertung and
            ' GegnerSpielzug without waiting for input.
            Würfeln()
        End If


    End Sub


    Sub SpielerdatenAnzeigen()
        ' zeigt die Daten des (neu) aktiven Spielers:   Name, bester Wurf der Runde, Chips
        Label1.Text = Spielername(Reihe)
        Label2.Text = "Bester Wurf: " & Pokername(BestWurf)

        Dim i As Integer

        ' Chips holds indices 1 to 60, so at most 60 are shown, even when a player holds more.
        ' With zero chips the first loop does not run and all 60 are hidden.
        For i = 1 To Math.Min(Spielerchips(Reihe), 60) Step 1     ' Chips des aktiven Spielers sichtbar machen
            Chips(i).Visible = True
        Next i

        For i = Spielerchips(Reihe) + 1 To 60 Step 1     ' sonstige Chips unsichtbar machen
            Chips(i).Visible = False
        Next i

    End Sub


    Sub Auswertung()    ' wertet das Spiel aus und ermittelt wer gewonnen hat

        Button2.Enabled = False
        Timer2.Enabled = False

        Dim Höchstpunkte As Single = 0 ' die höchste im Spiel erreichte Punktzahl
        Dim NameSpieler As String = "" ' Spielername dessen Punktzahl momentan am höchsten ist

        Dim Verbliebene As Integer = 0     ' Anzahl der Spieler die noch verblieben sind
        Dim VerblieberTyp As Integer = 0   ' ist nur von Bedeutung wenn Verbliebene =1 ist
        Dim SiegerTyp As Integer = 0       ' ist bedeutunglos, wenn nur ein Spieler verblieben ist

        For i = 1 To Spieler + Gegner Step 1
            If Ausgeschieden(i) = False Then
                ' A strictly higher score starts a new winner list. An equal score appends a
                ' co-winner, and SiegerTyp counts the winners. Every scored hand is above 0, so
                ' the first active player always starts the list.
                If Punkte(i) > Höchstpunkte Then ' wenn aktueller Spieler Punktebester ist
                    SiegerTyp = 1
                    Höchstpunkte = Punkte(i)
                    NameSpieler = Spielername(i)
                ElseIf Punkte(i) = Höchstpunkte Then ' wenn gleichgutplatzierte auftreten
                    SiegerTyp = SiegerTyp + 1
                    NameSpieler = NameSpieler & ", " & Spielername(i)
                End If
            End If
        Next i
        MsgBox(NameSpieler & " gewinnen den Pot.")    ' Ausgabe Sieger

        For i = 1 To Spieler + Gegner Step 1         ' Chipvergabe an die Gewinner
            If Ausgeschieden(i) = False Then
                If Punkte(i) = Höchstpunkte Then
                    ' Pott / SiegerTyp is a Double and is rounded when stored in the Integer, with
                    ' halves going to the even number. Example: 5 chips shared by 2 winners gives
                    ' each 2.
                    Spielerchips(i) = Spielerchips(i) + Pott / SiegerTyp
                End If
            End If
        Next i

        For i = 1 To Spieler + Gegner Step 1      ' ermittelt die ausgeschiedenen Spieler
            If Ausgeschieden(i) = False Then
                ' Only a count of exactly 0 drops a player. The ante is taken at the start of each
                ' round, so a player entering with one chip leaves on 0 unless winning.
                If Spielerchips(i) = 0 Then
                    MsgBox(Spielername(i) & " hat keine Chips mehr und muss ausscheiden.")
                    Ausgeschieden(i) = True
                End If
            End If
        Next i

        For i = 1 To Spieler + Gegner    ' ermittelt die Anzahl der noch (nicht ausgeschiedenen) Spieler
            If Ausgeschieden(i) = False Then
                Verbliebene = Verbliebene + 1
                VerblieberTyp = i
            End If
        Next i

        ' Closing is only allowed once Gewinner is set, so it must be assigned before Me.Close.
        ' Exit Sub keeps the next round from starting on a closing form.
        If Verbliebene = 1 Then     ' wenn nur ein Spieler verblieben ist
            Gewinner = VerblieberTyp
            MsgBox("Der Gewinner dieses Spiels ist: " & Spielername(Gewinner))
            Me.Close()
            Exit Sub
        Else

            For i = 1 To 15
                Punkte(i) = 0
            Next i
            ' Reihe 0 makes NächsterSpieler advance to the first active player and collect the new ante.
            Reihe = 0
            Wurf = 1
            BestWurf = 0

            NächsterSpieler()

        End If

    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Würfeln()

    End Sub

    Sub Würfeln()

        Button2.Enabled = False : Timer2.Enabled = True      ' Sicherheitsmaßnahmen
        Button1.Enabled = False

        PictureBox1.Visible = True : PictureBox2.Visible = True : PictureBox3.Visible = True
        PictureBox4.Visible = True : PictureBox5.Visible = True    ' macht die Würfelbildersichtbar

        ' Held dice keep their position and value; only active dice go back to the start row.
        If WürfelAktiv1 = True Then
            PictureBox1.Left = 58 : PictureBox1.Top = 262    ' Bildboxen auf die richtige 
            ' Anfangsposition bringen
        End If

        If WürfelAktiv2 = True Then
            PictureBox2.Left = 96 : PictureBox2.Top = 262
        End If

        If WürfelAktiv3 = True Then
            PictureBox3.Left = 134 : PictureBox3.Top = 262
        End If

        If WürfelAktiv4 = True Then
            PictureBox4.Left = 172 : PictureBox4.Top = 262
        End If

        If WürfelAktiv5 = True Then
            PictureBox5.Left = 210 : PictureBox5.Top = 262
        End If


        ' Each range is chosen so that start plus offset spans 0 to 268. For die 1: 58 - 58 = 0
        ' and 58 + 210 = 268, which keeps the 32-pixel die inside the 300-pixel box.
        xNeigung1 = Zufallszahl(-58, 210) : xNeigung2 = Zufallszahl(-96, 172)
        xNeigung3 = Zufallszahl(-134, 134) : xNeigung4 = Zufallszahl(-172, 96)
        xNeigung5 = Zufallszahl(-210, 58)        ' gibt jedem Würfel einen anderen 
        ' Bewegungsverlauf

        xSchritt = 0       ' Zähler für den maximalen Schritt jedes Würfels auf Null setzen

        ' WurfAuswertung checks Wurf against 3.
        Wurf = Wurf + 1       ' festhalten, dass ein neuer Wurf vorgenommen wird

        Timer1.Enabled = True

    End Sub


    ''' <summary>
    ''' Timer1 keeps its default interval of 100 ms. Ticks 1 to 26 roll and move the active dice,
    ''' ticks 27 to 36 only pause, and tick 37 ends the throw, about 3.7 seconds in all.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick


        xSchritt = xSchritt + 1

        Select Case xSchritt       ' erzeugt die Würfeldrehung indem die Images ausgetauscht werden
            ' und die Position um x nach oben-seitlich korrigiert wird.
            ' Damit es besser aussieht, alle Würfel unterschiedlich hoch "werfen"

            Case 1 To 26

                If WürfelAktiv1 = True Then
                    ' The picture for each value must exist under Material, because Image.FromFile
                    ' throws if the file is not found.
                    If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
                    Wurf1 = Zufallszahl(1, 6) : PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf1 & ".jpg")
                    ' At tick 26 die 1 has risen 260 pixels (26 × 10) to Top 2 and reached 58 +
                    ' xNeigung1. The other dice rise 8, 6, 4 and 2 pixels per tick. The division
                    ' gives a Double that is rounded when stored in Left.
                    PictureBox1.Top = PictureBox1.Top - 10 : PictureBox1.Left = 58 + (xNeigung1 / 26) * xSchritt        ' Korrektur. Approximiert den Weg des Würfels in einer graden Bewegung nach oben-seitlich
                End If
                If WürfelAktiv2 = True Then
                    If PictureBox2.Image IsNot Nothing Then PictureBox2.Image.Dispose()
                    Wurf2 = Zufallszahl(1, 6) : PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf2 & ".jpg")
                    PictureBox2.Top = PictureBox2.Top - 8 : PictureBox2.Left = 96 + (xNeigung2 / 26) * xSchritt
                End If
                If WürfelAktiv3 = True Then
                    If PictureBox3.Image IsNot Nothing Then PictureBox3.Image.Dispose()
                    Wurf3 = Zufallszahl(1, 6) : PictureBox3.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf3 & ".jpg")
                    PictureBox3.Top = PictureBox3.Top - 6 : PictureBox3.Left = 134 + (xNeigung3 / 26) * xSchritt
                End If
                If WürfelAktiv4 = True Then
                    If PictureBox4.Image IsNot Nothing Then PictureBox4.Image.Dispose()
                    Wurf4 = Zufallszahl(1, 6) : PictureBox4.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf4 & ".jpg")
                    PictureBox4.Top = PictureBox4.Top - 4 : PictureBox4.Left = 172 + (xNeigung4 / 26) * xSchritt
                End If
                If WürfelAktiv5 = True Then
                    If PictureBox5.Image IsNot Nothing Then PictureBox5.Image.Dispose()
                    Wurf5 = Zufallszahl(1, 6) : PictureBox5.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf5 & ".jpg")
                    PictureBox5.Top = PictureBox5.Top - 2 : PictureBox5.Left = 210 + (xNeigung5 / 26) * xSchritt
                End If


            Case 37
                Timer1.Enabled = False      ' schaltet die Timer ab
                WurfAuswertung()    ' sobald alle Würfel sichtbar auf das Feld gefallen sind

        End Select


    End Sub

    Sub WurfAuswertung()

        ' A human may throw again or stop with Button1 until three throws are made; after the
        ' third only Button1 stays enabled. A computer decides at once. Timer2 is only off while a
        ' human decision is pending, so Spielzeit counts the other seconds.
        If Wurf < 3 Then        ' noch nicht drei Würfe durchgeführt

                If Reihe <= Spieler Then        ' wenn ein Mensch am Zug ist
                Button2.Enabled = True : Timer2.Enabled = False
                Button1.Enabled = True      ' gibt ihm die Möglichkeit, auszusuchen welche Würfel er nochmal zur Verfügung stellt
            Else                            ' wenn bereits ein Computer am Zug ist
                Button2.Enabled = False : Timer2.Enabled = True    ' überspringt ihm und braucht keine Entscheidung treffen
                Button1.Enabled = False
                GegnerSpielzug()
            End If

        Else
            ' drei Würfe wurden bereits gemacht
            If Reihe <= Spieler Then
                Button2.Enabled = False : Timer2.Enabled = False
                Button1.Enabled = True      ' Menschspieler
            Else
                Button2.Enabled = False : Timer2.Enabled = True
                Button1.Enabled = False
                Eintragen()
            End If

        End If

    End Sub


    Sub Eintragen()
        ' wertet die gewonnene Wurfsituation (die 5 geworfenen Würfel) aus und ermittelt die beste Wertung

        Dim w(6) As Integer
        For i = 1 To 6 Step 1       ' setzt das Wurfarray auf 0
            w(i) = 0
        Next i
        ' After the first throw Wurf1 to Wurf5 hold values 1 to 6, which index w(1) to w(6).
        w(Wurf1) = w(Wurf1) + 1      ' "registriert" die geworfenen Zahlen
        w(Wurf2) = w(Wurf2) + 1      ' in ein Array
        w(Wurf3) = w(Wurf3) + 1
        w(Wurf4) = w(Wurf4) + 1
        w(Wurf5) = w(Wurf5) + 1

        ' mit Formel zur Bestimmung der Bestenzahl
        Dim BestPunkte As Single = 0
        Dim Typ As Integer = 0 ' welcher Typ von Gewinn
        For i = 6 To 1 Step -1
            If w(i) = 1 Then
                Typ = Typ + 1
                ' Each score is the hand rank plus base-7 tie-break digits. The integer part is
                ' the hand, from 0 for nothing to 7 for five of a kind, as Pokername names them.
                ' Each die value 1 to 6 fills one digit below 7, so an earlier digit outweighs all
                ' later ones. Example for the singles part with 6-5-3-2-1: 6/7 + 5/49 + 3/343 +
                ' 2/2401 + 1/16807.
                BestPunkte = BestPunkte + (i / (7 ^ Typ))
            End If
        Next i

        '  wertet ein Paar aus
        Dim WurfPunkte As Single = 0
        For i = 6 To 1 Step -1                  ' wertet die Züge aus.
            If w(i) = 2 Then
                ' Example: a pair of fives with 6, 3 and 1 scores 1 + 5/7 + 6/49 + 3/343 + 1/2401,
                ' which beats any pair of fours.
                WurfPunkte = 1 + i / 7
                Typ = 1
                For j = 6 To 1 Step -1
                    If w(j) = 1 Then
                        Typ = Typ + 1
                        WurfPunkte = WurfPunkte + j / (7 ^ Typ)
                    End If
                Next j
                ' Only the highest pair is scored here; two pairs are ranked again below at 2.
                Exit For
            End If
        Next i

        If WurfPunkte > BestPunkte Then BestPunkte = WurfPunkte


        '  wertet zwei Paare aus

        ' The higher pair is the first digit and the lower pair the second, then the single.
        Typ = 0
        WurfPunkte = 2
        Dim Zweier As Integer = 0
        For i = 6 To 1 Step -1
            If w(i) = 2 Then
                Typ = Typ + 1
                WurfPunkte = WurfPunkte + i / (7 ^ Typ)
                Zweier = Zweier + 1
            End If
        Next i

        ' Exactly two values must occur twice, otherwise this rank scores 0.
        If Zweier <> 2 Then
            WurfPunkte = 0
        Else
            For j = 6 To 1 Step -1
                If w(j) = 1 Then
                    Typ = Typ + 1
                    WurfPunkte = WurfPunkte + (j / (7 ^ Typ))

                End If
            Next j
        End If

        If WurfPunkte > BestPunkte Then BestPunkte = WurfPunkte


        '     wertet drei gleiche Würfel aus

        WurfPunkte = 0
        For i = 6 To 1 Step -1
            If w(i) = 3 Then
                WurfPunkte = 3 + i / (7)
                Typ = 1
                For j = 6 To 1 Step -1
                    If w(j) = 1 Then
                        Typ = Typ + 1
                        WurfPunkte = WurfPunkte + (j / (7 ^ Typ))

                    End If
                Next j
                Exit For
            End If
        Next i

        If WurfPunkte > BestPunkte Then BestPunkte = WurfPunkte

        '
        '  Wertet die Straße aus

        Typ = 0
        WurfPunkte = 4
        Dim LetzteZahl As Integer = 0
        For i = 6 To 1 Step -1
            If w(i) = 1 Then
                ' A single may only follow the value one below the last single; any gap zeroes the
                ' score and stops the scan. Example: 6-5-4-3-2 scores 4 + 6/7 + 5/49 + 4/343 +
                ' 3/2401 + 2/16807.
                If LetzteZahl = 0 Or (LetzteZahl - 1) = i Then
                    Typ = Typ + 1
                    LetzteZahl = i
                    WurfPunkte = WurfPunkte + (i / (7 ^ Typ))
                Else
                    WurfPunkte = 0
                    Exit For
                End If
            End If
        Next i
        ' Any repeated value leaves at most four singles, so Typ falls short of 5 and no straight
        ' is scored.
        If Typ <> 5 Then
            WurfPunkte = 0
        End If

        If WurfPunkte > BestPunkte Then BestPunkte = WurfPunkte

        '
        ' Full House    3 + 2
        '

        WurfPunkte = 0
        Dim Zweier3 As Boolean = False
        For i = 6 To 1 Step -1
            If w(i) = 3 Then
                ' The triple value is the first digit and the pair value the second. Example:
                ' three 2s and two 6s score 5 + 2/7 + 6/49, below any full house with three 3s.
                WurfPunkte = 5 + (i / 7)
                Typ = 1
                For j = 6 To 1 Step -1
                    If w(j) = 2 Then
                        Typ = Typ + 1
                        WurfPunkte = WurfPunkte + (j / (7 ^ Typ))
                        Zweier3 = True
                    End If
                Next j
                Exit For
            End If
        Next i
        ' A triple without a pair is left to the three-of-a-kind rank.
        If Zweier3 = False Then WurfPunkte = 0
        If WurfPunkte > BestPunkte Then BestPunkte = WurfPunkte


        ' Vierling 4+1

        WurfPunkte = 0
        For i = 6 To 1 Step -1
            If w(i) = 4 Then
                WurfPunkte = 6 + (i / 7)
                Typ = 1
                For j = 6 To 1 Step -1
                    If w(j) = 1 Then
                        Typ = Typ + 1
                        WurfPunkte = WurfPunkte + (j / (7 ^ Typ))
                    End If
                Next j
                Exit For
            End If
        Next i

        If WurfPunkte > BestPunkte Then BestPunkte = WurfPunkte

        ' Fünfling

        WurfPunkte = 0
        For i = 6 To 1 Step -1
            If w(i) = 5 Then
                WurfPunkte = 7 + (i / 7)
                Typ = 1
                For j = 6 To 1 Step -1
                    If w(j) = 1 Then
                        Typ = Typ + 1
                        WurfPunkte = WurfPunkte + (j / (7 ^ Typ))
                    End If
                Next j
                Exit For
            End If
        Next i

        If WurfPunkte > BestPunkte Then BestPunkte = WurfPunkte


        ' BestWurf holds the best score of the round so far and is shown to each following player.
        ' Punkte keeps each player's own score for Auswertung.
        If BestPunkte > BestWurf Then
            BestWurf = BestPunkte
        End If

        Punkte(Reihe) = BestPunkte

        NächsterSpieler()

    End Sub

    ''' <summary>
    ''' A held die stays held until the next player's turn releases all dice. The grey picture of
    ''' its value marks it.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        If Wurf = 0 Or Reihe > Spieler Then Exit Sub
        WürfelAktiv4 = False
        PictureBox4.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf4 & ".jpg")    ' markiert, dass dieser Würfel nicht mehr geworfen wird
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        If Wurf = 0 Or Reihe > Spieler Then Exit Sub
        WürfelAktiv1 = False
        PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf1 & ".jpg")    ' markiert, dass dieser Würfel nicht mehr geworfen wird
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        If Wurf = 0 Or Reihe > Spieler Then Exit Sub
        WürfelAktiv2 = False
        PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf2 & ".jpg")    ' markiert, dass dieser Würfel nicht mehr geworfen wird
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        If Wurf = 0 Or Reihe > Spieler Then Exit Sub
        WürfelAktiv3 = False
        PictureBox3.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf3 & ".jpg")    ' markiert, dass dieser Würfel nicht mehr geworfen wird
    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        If Wurf = 0 Or Reihe > Spieler Then Exit Sub
        WürfelAktiv5 = False
        PictureBox5.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf5 & ".jpg")    ' markiert, dass dieser Würfel nicht mehr geworfen wird
    End Sub

    ''' <summary>
    ''' Ends the turn with the current dice. It is only enabled after a human's first throw.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Eintragen()

    End Sub

    Sub GegnerSpielzug()
        ' bestimmt welche Würfel ein Gegner neu werfen bzw. nicht neu werfen soll

        Dim w(6) As Integer
        Dim z1, z2, z3, z4, Anz As Boolean
        Dim Anzahl As Integer
        Dim WürfelMerker(6) As Boolean
        For i = 1 To 6 Step 1
            w(i) = 0                        ' setzt die Würfe wieder auf Null
            WürfelMerker(i) = False         ' setzt den Würfelmerker auf 0
        Next i
        Anzahl = 0 : z1 = False : z2 = False : z3 = False
        z4 = False : Anz = False ' setzt die Merker-Booleans auf null

        w(Wurf1) = w(Wurf1) + 1 : w(Wurf2) = w(Wurf2) + 1 : w(Wurf3) = w(Wurf3) + 1
        w(Wurf4) = w(Wurf4) + 1 : w(Wurf5) = w(Wurf5) + 1

        For i = 1 To 6 Step 1
            If w(i) = 2 Then
                z1 = True      ' der Computer hat ein Paar geworfen
            End If
            If w(i) = 3 Then
                z2 = True      ' der Computer hat einen Drilling geworfen
            End If
            If w(i) = 4 Then
                z3 = True      ' der Computer hat einen Vierling geworfen
            End If
            If w(i) = 5 Then
                z4 = True      ' der Computer hat einen Fünfling geworfen
            End If
        Next i

        For i = 1 To 6 Step 1
            If w(i) <> 0 Then
                Anzahl = Anzahl + 1     ' gibt insgesamt die Anzahl der verschiedenen Würfel an
            End If
        Next i

        If w(1) <> 0 And w(2) <> 0 And w(3) <> 0 And w(4) <> 0 And w(5) <> 0 Then
            Anz = True      ' Es besteht die Möglichkeit, dass der Computer eine Straße würfelt
        End If
        If w(2) <> 0 And w(3) <> 0 And w(4) <> 0 And w(5) <> 0 And w(6) <> 0 Then
            Anz = True      ' Es besteht die Möglichkeit, dass der Computer eine Straße würfelt
        End If


        If WürfelAktiv1 = False Then WürfelMerker(Wurf1) = True     ' falls die Zahl bereits geworfen wurde muss sie nicht mehr geworfen werden
        If WürfelAktiv2 = False Then WürfelMerker(Wurf2) = True
        If WürfelAktiv3 = False Then WürfelMerker(Wurf3) = True
        If WürfelAktiv4 = False Then WürfelMerker(Wurf4) = True
        If WürfelAktiv5 = False Then WürfelMerker(Wurf5) = True     ' dadurch werden diese bereits geworfenen Zahlen von einer etwaigen Straße entfernt

        ' Four or fewer distinct values means some value repeats. Every die showing the most
        ' frequent value is held. Only a strictly larger count replaces the choice, so ties go to
        ' the lowest value: 2-2-5-5-6 holds the twos. Dice already held stay held.
        If Anzahl <= 4 Then      ' mindestens zwei gleiche Würfel
            ' kein Streichen von Würfel, sondern nach Häufigkeit aussortieren
            Dim Zahl As Integer = 0     ' die Zahl des Würfels
            Dim Anzahlergebnisse = 0    ' wie vielmal der Würfel in dem Wurf auftaucht

            For i = 1 To 6      ' um die Zahl mit der häufigsten Art zu finden, brauchen wir hier:
                If w(i) > Anzahlergebnisse Then     ' alle anderen Geworfenen brauchen absichtlich nicht gewertet werden
                    Anzahlergebnisse = w(i)     ' die Anzahl wie häufig der betreffende Wurf auftritt
                    Zahl = i        ' die Nummer des Bit im Array (= die Zahl der Würfel)
                End If
            Next i

            If Wurf1 = Zahl Then
                WürfelAktiv1 = False
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf1 & ".jpg")
            End If
            If Wurf2 = Zahl Then
                WürfelAktiv2 = False
                PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf2 & ".jpg")
            End If
            If Wurf3 = Zahl Then
                WürfelAktiv3 = False
                PictureBox3.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf3 & ".jpg")
            End If
            If Wurf4 = Zahl Then
                WürfelAktiv4 = False
                PictureBox4.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf4 & ".jpg")
            End If
            If Wurf5 = Zahl Then
                WürfelAktiv5 = False
                PictureBox5.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf5 & ".jpg")
            End If
        Else
            ' With five distinct values, dice are only held when they form 1-5 or 2-6. Otherwise
            ' no new die is held and all active dice are thrown again.
            If Anzahl = 5 Then
                If Anz = True Then       ' ein Computer hat Straße gewürfelt
                    ' keine Würfelneuwahl
                    If WürfelMerker(Wurf1) = False Then
                        WürfelMerker(Wurf1) = True
                        WürfelAktiv1 = False
                        PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf1 & ".jpg")
                    End If
                    If WürfelMerker(Wurf2) = False Then
                        WürfelMerker(Wurf2) = True
                        WürfelAktiv2 = False
                        PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf2 & ".jpg")
                    End If
                    If WürfelMerker(Wurf3) = False Then
                        WürfelMerker(Wurf3) = True
                        WürfelAktiv3 = False
                        PictureBox3.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf3 & ".jpg")
                    End If
                    If WürfelMerker(Wurf4) = False Then
                        WürfelMerker(Wurf4) = True
                        WürfelAktiv4 = False
                        PictureBox4.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf4 & ".jpg")
                    End If
                    If WürfelMerker(Wurf5) = False Then
                        WürfelMerker(Wurf5) = True
                        WürfelAktiv5 = False
                        PictureBox5.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf5 & ".jpg")
                    End If
                End If
            End If
        End If

        ' The computer always throws again from here; WurfAuswertung ends the loop after the third
        ' throw.
        Würfeln()

    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        Spielzeit = Spielzeit + 1       ' zählt die Spielzeit
    End Sub


    Function Pokername(ByVal Rang As Single) As String
        ' übersetzt den im Spiel erreichten Rang in verständlichere Pokerbegriffe

        Select Case Int(Rang)
            Case 0
                Return "Nichts"
            Case 1
                Return "Ein Paar"
            Case 2
                Return "Zwei Paare"
            Case 3
                Return "Drilling"
            Case 4
                Return "Straße"
            Case 5
                Return "Full House"
            Case 6
                Return "Vierling"
            Case 7
                Return "Fünfling"
            Case Else
                Return ""
        End Select

    End Function

    Private Sub SpielWürfelpoker_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' eventhandler um sicherzustellen, dass der Benutzer das Spiel nicht verliert

        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")      ' kein Spiel vor Spielende schließen
            e.Cancel = True
        End If
    End Sub

    Private Sub SpielWürfelpoker_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' generiert die Chips in Realität

        ' Startpunkt: Top=78 , Left=5

        For i = 1 To 15 Step 1      ' speicher Punkte=0 und Spielerchipzahl=8
            Punkte(i) = 0           ' in einem Array für jeden Spieler
            ' Each of up to 15 players starts with 8 chips.
            Spielerchips(i) = 8
        Next i

        For i = 1 To 60 Step 1      ' erstellt die Chipbildboxen
            Chips(i) = New PictureBox

            Chips(i).SizeMode = PictureBoxSizeMode.StretchImage
            Chips(i).Width = 26 : Chips(i).Height = 26
            Chips(i).BackColor = Color.White
            Chips(i).Image = Image.FromFile(My.Application.Info.DirectoryPath & "\material\chip.ico")
            ' Chips are laid out ten per row, 26 pixels apart: chip 11 sits at Top 104, Left 5.
            Chips(i).Top = 78 + Int((i - 1) / 10) * 26
            Chips(i).Left = 5 + ((i - 1) Mod 10) * (26)
            Chips(i).Visible = False
            GroupBox2.Controls.Add(Chips(i))

        Next i


        ' Spieler, Gegner, Spielername and Ausgeschieden must be set before the form loads, since
        ' the first turn starts here.
        Reihe = 0       ' Platzhalter für den Spieler der spielt
        Spielzeit = 0   ' Spielzeit auf 0 setzen
        Wurf = 1        ' Wurf = 1 weil Würfel geworfen wird
        Gewinner = 0    ' Platzhalter für Gewinner




        ' If player 1 is a computer, its first throw already starts inside Load.
        NächsterSpieler()

    End Sub
End Class
