''' <summary>
''' Runs one round of a three-dice game in which each of Spieler human participants and then each of
''' Gegner automatic participants takes one roll, in turn order 1 to Spieler+Gegner. NächsterSpieler
''' advances the shared turn counter Reihe and either waits for Button2 or starts Würfeln at once.
''' Würfeln resets the dice and starts Timer1, whose ticks animate the dice and then call
''' WurfAuswertung. That stores the score and calls NächsterSpieler again, so the round is one chain
''' of calls. After the last turn, Auswertung announces the highest score and closes the form, which
''' Closing refuses until Gewinner is set.
''' </summary>
Public Class SpielZentavesta
    Dim Reihe As Integer
    Public Spielzeit As Integer
    Public Gewinner As Integer
    Public Spieler As Integer
    Public Gegner As Integer
    ''' <summary>
    ''' Names and scores are indexed by turn number starting at 1, so Spieler+Gegner must not exceed
    ''' 15.
    ''' </summary>
    Public Spielername(15) As String
    ''' <summary>
    ''' Each xNeigung is a die's total horizontal drift over the animation, and xSchritt counts
    ''' Timer1 ticks.
    ''' </summary>
    Dim xNeigung1, xNeigung2, xNeigung3, xSchritt As Integer
    Dim Wurf1, Wurf2, Wurf3 As Integer
    Dim Summe(15) As Integer

    Private Sub SpielZentavesta_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Festlegung von Anfangswerten

        ' Summe der bisher erzielten Punkte
        For i As Integer = 1 To 15
            Summe(i) = 0
        Next

        ' Reihe = Nummer des aktuellen Spielers, der bereits Class-wide deklariert wurde
        Reihe = 0

        ' Spielzeit
        Spielzeit = 0

        ' Gewinner
        Gewinner = 0

        ' Start des Spiels
        NächsterSpieler()

    End Sub

    ''' <summary>
    ''' Reihe is incremented first, so the Load value of 0 makes the first turn number 1.
    ''' </summary>
    Sub NächsterSpieler()

        ' Zu Beginn muss zunaechst weitergezählt werden
        Reihe = Reihe + 1

        ' Pruefung, ob am Ende der Würfelreihe angelangt, in diesem Fall Spielende
        If Reihe > Spieler + Gegner Then
            Call Auswertung()
        Else
            SpielerdatenAnzeigen()

            ' Pruefen, ob Spieler oder Gegner
            If Reihe <= Spieler Then
                Button2.Enabled = True
                Timer2.Enabled = False
            Else
                ' Automatic participants cannot click, so their roll starts immediately.
                Button2.Enabled = False
                Timer2.Enabled = True
                Call Würfeln()
            End If
        End If

    End Sub

    Sub Auswertung()

        ' Gewinner ermitteln
        Dim MaxSumme As Integer = 0
        Dim Nummer As Integer
        ' The comparison is strict, so on a tie the lowest turn number wins. Scores are always at
        ' least 1, so Nummer is set whenever there is at least one turn.
        For i As Integer = 1 To Spieler + Gegner
            If Summe(i) > MaxSumme Then
                MaxSumme = Summe(i)
                Nummer = i
            End If
        Next i
        Gewinner = Nummer

        ' Ausgabe des Sieger...
        MsgBox("Der Gewinner dieses Spiels ist: " & Spielername(Gewinner))

        ' Programm beenden
        Me.Close()

    End Sub

    Sub SpielerdatenAnzeigen()
        Label1.Text = Spielername(Reihe)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Call Würfeln()
    End Sub

    Sub Würfeln()
        Button2.Enabled = False

        ' Start des Würfelns
        Timer2.Enabled = True
        PictureBox1.Visible = True
        PictureBox2.Visible = True
        PictureBox3.Visible = True

        ' Ausgangsposition der Würfelbilder
        PictureBox1.Left = 96
        PictureBox1.Top = 262
        PictureBox2.Left = 134
        PictureBox2.Top = 262
        PictureBox3.Left = 172
        PictureBox3.Top = 262

        ' Zufallszahlen als Endpunkte der Neigungen erstellen + xSchritt = 0
        xNeigung1 = Allgemein.Zufallszahl(-96, 172)
        xNeigung2 = Allgemein.Zufallszahl(-134, 134)
        xNeigung3 = Allgemein.Zufallszahl(-172, 96)
        xSchritt = 0
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        xSchritt = xSchritt + 1
        ' Ticks 1 to 26 move the dice and change their faces. Ticks 27 to 36 do nothing, so the
        ' last faces stay visible, and tick 37 scores the roll.
        Select Case xSchritt
            Case 1 To 26 ' erste Neigung
                ' Wurf1    
                Wurf1 = Allgemein.Zufallszahl(1, 6)
                Dim Alt1 As Drawing.Image = PictureBox1.Image
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf1 & ".jpg")
                ' The previous image is disposed only after it is replaced, so the loaded file
                ' images do not pile up.
                If Alt1 IsNot Nothing Then Alt1.Dispose()
                PictureBox1.Top = PictureBox1.Top - 10
                ' At tick 26 the drift is complete. For example, with xNeigung1 = 52, tick 13
                ' gives 96 + 26 = 122.
                PictureBox1.Left = 96 + xNeigung1 / 26 * xSchritt

                ' Wurf2
                Wurf2 = Allgemein.Zufallszahl(1, 6)
                Dim Alt2 As Drawing.Image = PictureBox2.Image
                PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf2 & ".jpg")
                If Alt2 IsNot Nothing Then Alt2.Dispose()
                PictureBox2.Top = PictureBox2.Top - 8
                PictureBox2.Left = 134 + xNeigung2 / 26 * xSchritt

                ' Wurf3
                Wurf3 = Allgemein.Zufallszahl(1, 6)
                Dim Alt3 As Drawing.Image = PictureBox3.Image
                PictureBox3.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf3 & ".jpg")
                If Alt3 IsNot Nothing Then Alt3.Dispose()
                PictureBox3.Top = PictureBox3.Top - 6
                PictureBox3.Left = 172 + xNeigung3 / 26 * xSchritt

            Case 37     ' Timer1 anhalten und Würfelauswertung vornehmen
                Timer1.Enabled = False

                ' Würfelauswertung
                Call WurfAuswertung()
        End Select
    End Sub

    Sub WurfAuswertung()
        Dim Wurf As Integer
        Wurf = Wurf1 + Wurf2 + Wurf3
        ' Totals 3 to 10 become 13 to 20, and totals 11 to 18 become 1 to 8. For example, 4+3+2 =
        ' 9 scores 19, while 6+5+4 = 15 scores 5.
        If Wurf <= 10 Then
            Wurf = Wurf + 10
        Else
            Wurf = Wurf - 10
        End If
        ' This must run before NächsterSpieler, because Reihe still holds the turn that just
        ' rolled.
        Summe(Reihe) = Wurf

        ' Nächsten Spieler vornehmen
        Call NächsterSpieler()
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Spielzeit = Spielzeit + 1
    End Sub

    Private Sub SpielZentavesta_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Auswertung sets Gewinner before it calls Me.Close, so only that close passes this check.
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub
End Class
