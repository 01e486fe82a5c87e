Imports System.ComponentModel

Public Class SpielMaxMoritz

    ''' <summary>
    ''' Spieler, Gegner, SpielerName and Ausgeschieden must be set before the form loads, because
    ''' Load starts the first turn. Load does not reset Ausgeschieden.
    ''' </summary>
    Public Gewinner As Integer
    Public Spieler As Integer
    Public Gegner As Integer

    ''' <summary>
    ''' Player arrays are used from index 1 and index 0 stays unused, so Spieler + Gegner can be at
    ''' most 15.
    ''' </summary>
    Public SpielerName(15) As String

    Dim Reihe As Integer
    Dim xNeigung1, xNeigung2, xNeigung3, xSchritt As Integer
    Dim Wurf1, Wurf2, Wurf3 As Integer

    Public SpielZeit As Integer

    Dim BestSpieler, BestPunkte As Integer
    Dim Punkte(15) As Integer

    Dim Versuch As Integer

    Dim Chips(40) As PictureBox
    Dim SpielerChips(15) As Integer
    Public Ausgeschieden(15) As Boolean

    Dim AktivWürfel(3) As Boolean

    Dim Vorrat, Phase As Integer

    Public Sub NächsterSpieler()

        'Bilder der letzten Würfelreihe löschen
        PictureBox1.Visible = False
        PictureBox2.Visible = False
        PictureBox3.Visible = False

        'Die Reihe auf den nächsten Spieler setzen, bis alle Spieler gewertet wurden
        Do
            ' Reihe 1 to Spieler are humans and higher values are computer players. Eliminated
            ' players are skipped, and running past the last player scores the round.
            Reihe = Reihe + 1
            'Alle gewertet -> Rundenwertung
            If Reihe > Spieler + Gegner Then Rundenwertung() : Exit Sub
        Loop While Ausgeschieden(Reihe)

        'Alle Spielerdaten für die Reihe darstellen
        SpielerdatenAnzeigen()

        'Der dran beliegende Spieler ist ein Mensch
        If Reihe <= Spieler Then
            If Versuch <> 0 Then Button1.Enabled = True Else Button1.Enabled = False
            Button2.Enabled = True
            ' SpielZeit counts seconds only while Timer2 runs: from a throw until a human's turn
            ' starts or the round is scored.
            Timer2.Enabled = False
        Else
            'Der dran beliegende Spieler ist ein Gegner
            Würfeln()
        End If

    End Sub

    Public Sub SpielerdatenAnzeigen()

        'Variablen
        Dim a As Integer

        'Labeltext setzen
        Label1.Text = SpielerName(Reihe)
        Label5.Text = "Wurf: " & Versuch
        Label7.Text = "Summe: " & Punkte(Reihe)

        If BestSpieler <> 0 Then

            'Besten Spieler anzeigen
            Label2.Text = "Bestes Ergebnis: " & SpielerName(BestSpieler)
            Label3.Text = Wurfergebnis(Punkte(BestSpieler))

        Else

            Label2.Text = ""
            Label3.Text = ""

        End If

        'Jetzige benötigte Chips grafisch anzeigen
        For a = 1 To SpielerChips(Reihe)
            Chips(a).Visible = True
        Next

        'Unnötige Chips bedecken
        For a = SpielerChips(Reihe) + 1 To 40
            Chips(a).Visible = False
        Next

        'Welche Würfel aktiv sind
        If AktivWürfel(1) = False Then PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf1 & ".jpg")
        If AktivWürfel(2) = False Then PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf2 & ".jpg")
        If AktivWürfel(3) = False Then PictureBox3.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf3 & ".jpg")

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Würfeln()

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        'Schritte zählen
        xSchritt = xSchritt + 1

        ' Steps 1 to 26 move the dice, 27 to 36 only pause, and step 37 evaluates the throw.
        Select Case xSchritt
            Case 1 To 26 'Schritte 1 bis 26 Würfelbewegung

                'Neues Würfelbild und eine neue Position zuweisen
                If AktivWürfel(1) Then
                    ' A new value is drawn on every step, so the value drawn at step 26 is the one
                    ' that counts.
                    Wurf1 = Allgemein.Zufallszahl(1, 6)
                    BildSetzen(PictureBox1, My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf1 & ".jpg")

                    PictureBox1.Top = PictureBox1.Top - 10
                    ' At step 26 each die has moved by its full xNeigung. With the ranges set in
                    ' Würfeln, every die ends with Left between 0 and 268, which is 300 minus the
                    ' die width of 32.
                    PictureBox1.Left = 96 + (xNeigung1 / 26) * xSchritt
                End If

                If AktivWürfel(2) Then
                    Wurf2 = Allgemein.Zufallszahl(1, 6)
                    BildSetzen(PictureBox2, My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf2 & ".jpg")

                    PictureBox2.Top = PictureBox2.Top - 8
                    PictureBox2.Left = 134 + (xNeigung2 / 26) * xSchritt
                End If

                If AktivWürfel(3) Then
                    Wurf3 = Allgemein.Zufallszahl(1, 6)
                    BildSetzen(PictureBox3, My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf3 & ".jpg")

                    PictureBox3.Top = PictureBox3.Top - 6
                    PictureBox3.Left = 172 + (xNeigung3 / 26) * xSchritt
                End If


            Case 37 'Schritt 37 Ende der Würfelbewegung

                'Timer1 stoppen
                Timer1.Enabled = False

                'Auswertung des Wurfergebnisses vornehmen
                WurfAuswertung()

        End Select

    End Sub

    Public Sub WurfAuswertung()

        Dim a, f As Integer

        'Der Computer entscheidet, welche Würfel weiter gewürfelt werden dürfen
        If Reihe > Spieler Then

            ' The computer holds the die or dice that show the highest value of all three. With 5,
            ' 5, 2 both fives are held. If a held die is higher than every active one, no further
            ' die is held.
            If AktivWürfel(1) Then If Wurf1 >= Wurf2 And Wurf1 >= Wurf3 Then AktivWürfel(1) = False
            If AktivWürfel(2) Then If Wurf2 >= Wurf1 And Wurf2 >= Wurf3 Then AktivWürfel(2) = False
            If AktivWürfel(3) Then If Wurf3 >= Wurf1 And Wurf3 >= Wurf2 Then AktivWürfel(3) = False

            a = 0 'Die aktiven Würfel zählen -> Anzahl aktiver Würfel bekommen
            For f = 1 To 3
                If AktivWürfel(f) Then a = a + 1
            Next

            If Versuch = 3 Or a = 3 Then 'Wenn dies der dritte Versuch ist oder alle Würfel noch aktiv sind -> Wurf ist fertig
                'Punktzahl ermitteln und mit der besten vergleichen, falls besser, neue beste
                Punkte(Reihe) = Würfelkombination()
                If Punkte(Reihe) > BestPunkte Then
                    BestSpieler = Reihe
                    BestPunkte = Punkte(Reihe)
                End If

                'Alle Würfel wieder aktiv setzen, Versuchzähler wieder auf 0, nächster Spieler
                For f = 1 To 3
                    AktivWürfel(f) = True
                Next

                Versuch = 0
                NächsterSpieler()
            Else
                'Weiterer Versuch möglich
                'Neue Anzeige und Würfelaktivät weiter möglich -> würfeln
                SpielerdatenAnzeigen()
                ' Computer turns chain straight into the next throw without waiting for any input.
                Würfeln()
            End If
        Else
            'Wenn der Spieler die Eingabe noch machen kann, Knöpfe aktivieren
            If Versuch < 3 Then Button2.Enabled = True
            Button1.Enabled = True
        End If

    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick

        SpielZeit = SpielZeit + 1

    End Sub

    Public Sub Würfeln()

        'Spielerdaten vorbereiten
        Button1.Enabled = False 'Auswertungknopf deaktivieren, bis Wurfergebnis fertig ist
        Button2.Enabled = False
        Timer2.Enabled = True

        PictureBox1.Visible = True
        PictureBox2.Visible = True
        PictureBox3.Visible = True

        ' The count goes up before the display, so the label shows the current throw, 1 to 3.
        Versuch = Versuch + 1
        SpielerdatenAnzeigen()

        'Aktive Würfel vorher in die Startposition bringen
        If AktivWürfel(1) Then
            ' Only active dice return to the start row. Held dice stay where they landed.
            PictureBox1.Left = 96
            PictureBox1.Top = 262
        End If

        If AktivWürfel(2) Then
            PictureBox2.Left = 134
            PictureBox2.Top = 262
        End If

        If AktivWürfel(3) Then
            PictureBox3.Left = 172
            PictureBox3.Top = 262
        End If

        'Wurfgrößen für jeden Würfel zufällig bestimmen, max. 26 Schritte
        xNeigung1 = Allgemein.Zufallszahl(-96, 172)
        xNeigung2 = Allgemein.Zufallszahl(-134, 134)
        xNeigung3 = Allgemein.Zufallszahl(-172, 96)

        xSchritt = 0 'Schritte auf 0 setzen
        Timer1.Enabled = True 'Timer starten

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Setting Versuch to 3 makes Aufhören always score now. The holding it does first cannot
        ' change the score, because Würfelkombination reads Wurf1 to Wurf3.
        Versuch = 3
        Aufhören()

    End Sub

    Public Sub Rundenwertung()

        Dim Sieger, viel, a As Integer

        'Punkte korrekt vom letzten Spieler darstellen
        Reihe = Reihe - 1
        Do While Ausgeschieden(Reihe)
            Reihe = Reihe - 1
        Loop
        SpielerdatenAnzeigen()

        Button1.Enabled = False
        Button2.Enabled = False
        Timer2.Enabled = False

        'Punktzahlen vergleichen -> Die höchste Punktzahl raussuchen
        For a = 1 To Spieler + Gegner
            If Ausgeschieden(a) = False Then
                ' The strict comparison keeps the first player in turn order on ties. Every scored
                ' player has at least 211 points, so viel starting at 0 always gets replaced.
                If Punkte(a) > viel Then
                    viel = Punkte(a)
                    Sieger = a
                End If
            End If
        Next

        If Phase = 1 Then
            ' Int(Punkte / 100) sets the chip count: 631 gives 6 and 1200 gives 12.
            MsgBox(SpielerName(Sieger) & " muss " & Int(Punkte(Sieger) / 100) & " Chips nehmen.")
            SpielerChips(Sieger) = SpielerChips(Sieger) + Int(Punkte(Sieger) / 100)
            ' The pool can go below zero, for example 3 left minus 6 taken. Any value at or below
            ' zero starts phase 2.
            Vorrat = Vorrat - Int(Punkte(Sieger) / 100)

            If Vorrat <= 0 Then
                Phase = 2

                For a = 1 To Spieler + Gegner
                    ' Players who still hold no chips when phase 2 starts are out for the rest of
                    ' the game.
                    If SpielerChips(a) = 0 Then
                        MsgBox(SpielerName(a) & " konnte keine Chips kassieren und muss ausscheiden.")
                        Ausgeschieden(a) = True
                    End If
                Next

            End If

        Else
            MsgBox(SpielerName(Sieger) & " muss " & Int(Punkte(Sieger) / 100) & " Chips abgeben.")
            SpielerChips(Sieger) = SpielerChips(Sieger) - Int(Punkte(Sieger) / 100)

            If SpielerChips(Sieger) <= 0 Then
                ' Gewinner must be set before Me.Close, otherwise the Closing handler cancels the
                ' close. Exit Sub stops a new round from starting.
                Gewinner = Sieger
                MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
                'Formular schließen
                Me.Close()
                Exit Sub
            End If

        End If

        'Punkte und BestSpieler wieder auf Null
        BestPunkte = 0
        BestSpieler = 0
        Versuch = 0
        Reihe = 0

        'Alle Punkte auf 0 setzen
        For a = 1 To 15
            Punkte(a) = 0
        Next

        'Alle Würfel wieder aktiv setzen
        For a = 1 To 3
            AktivWürfel(a) = True
        Next

        'Nächsten Spieler
        NächsterSpieler()

    End Sub

    Public Sub Aufhören()

        Dim a, f As Integer

        If AktivWürfel(1) Then If Wurf1 >= Wurf2 And Wurf1 >= Wurf3 Then AktivWürfel(1) = False
        If AktivWürfel(2) Then If Wurf2 >= Wurf1 And Wurf2 >= Wurf3 Then AktivWürfel(2) = False
        If AktivWürfel(3) Then If Wurf3 >= Wurf1 And Wurf3 >= Wurf2 Then AktivWürfel(3) = False


        a = 0 'Die aktiven Würfel zählen -> Anzahl aktiver Würfel bekommen
        For f = 1 To 3
            If AktivWürfel(f) Then a = a + 1
        Next

        If Versuch = 3 Or a = 3 Then 'Wenn dies der dritte Versuch ist oder alle Würfel noch aktiv sind -> Wurf ist fertig

            'Punktzahl ermitteln und mit der besten vergleichen, falls besser, neue beste
            Punkte(Reihe) = Würfelkombination()
            If Punkte(Reihe) > BestPunkte Then
                BestSpieler = Reihe
                BestPunkte = Punkte(Reihe)
            End If

            'Alle Würfel wieder aktiv setzen, Versuchzähler wieder auf 0, nächster Spieler
            For f = 1 To 3
                AktivWürfel(f) = True
            Next

            Versuch = 0
            NächsterSpieler()
        Else
            'Weiterer Versuch möglich
            'Neue Anzeige und Würfelaktivät weiter möglich -> würfeln
            SpielerdatenAnzeigen()
            Würfeln()
        End If

    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

        ' Clicks are ignored while the dice roll and on computer turns. A held die stays held
        ' until the turn ends.
        If Timer1.Enabled = True Or Reihe > Spieler Then Exit Sub
        If AktivWürfel(1) = False Then Exit Sub

        AktivWürfel(1) = False
        SpielerdatenAnzeigen()

    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click

        If Timer1.Enabled = True Or Reihe > Spieler Then Exit Sub
        If AktivWürfel(2) = False Then Exit Sub

        AktivWürfel(2) = False
        SpielerdatenAnzeigen()

    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click

        If Timer1.Enabled = True Or Reihe > Spieler Then Exit Sub
        If AktivWürfel(3) = False Then Exit Sub

        AktivWürfel(3) = False
        SpielerdatenAnzeigen()

    End Sub

    Private Sub SpielMaxMoritz_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing

        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True 'sorgt dafür, dass das Schließen abgebrochen wird
        End If

    End Sub

    Private Sub SpielMaxMoritz_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim a, b As Integer
        Reihe = 0
        SpielZeit = 0
        Gewinner = 0
        BestPunkte = 0
        BestSpieler = 0
        Versuch = 0
        Phase = 1
        ' This is the shared chip pool used in phase 1.
        Vorrat = 28

        'Alle Chips und Punkte auf 0 setzen
        For a = 1 To 15

            SpielerChips(a) = 0
            Punkte(a) = 0

        Next

        For b = 1 To 40

            'Einen neuen Chip zur Schreibebene hinzufügen, jeder Chip ist eine PictureBox
            Chips(b) = New PictureBox

            'Eigenschaften des Bildes einstellen
            Chips(b).SizeMode = PictureBoxSizeMode.StretchImage
            Chips(b).Width = 26
            Chips(b).Height = 26
            Chips(b).BackColor = Color.White
            Chips(b).Image = Image.FromFile(My.Application.Info.DirectoryPath & "\material\chip.ico")

            'Die neue Position des Chips einstellen
            Chips(b).Top = 205 + Int((b - 1) / 10) * 26
            Chips(b).Left = 5 + ((b - 1) Mod 10) * 26

            'Dieses Grafikobjekt in den Schreibbereich einfügen
            GroupBox2.Controls.Add(Chips(b))

        Next

        'Alle Würfel aktiv setzen
        For a = 1 To 3
            AktivWürfel(a) = True
        Next

        NächsterSpieler()

    End Sub

    Public Function Wurfergebnis(Wert As Integer) As String

        'Wurfergebnis ausgeben
        Select Case Wert
            ' The lowest possible house number is 2-1-1 = 211 and the highest is 6-6-5 = 665.
            Case 211 To 665
                Wurfergebnis = "Hausnummer " & Wert
            Case 700
                Wurfergebnis = "Bauer Mecke"
            Case 800
                Wurfergebnis = "Onkel Fritz"
            Case 900
                Wurfergebnis = "Lehrer Lämpel"
            Case 1000
                Wurfergebnis = "Meister Böck"
            Case 1100
                Wurfergebnis = "Witwe Bolte"
            Case 1200
                Wurfergebnis = "Max und Moritz"
            Case Else
                Wurfergebnis = ""
        End Select

    End Function

    Public Function Würfelkombination() As Integer

        Dim Würfel(3), a, b, f As Integer

        'Die Würfel den besonderen Kombinationen zusprechen, sonst absteigend sortiert als Hausnummer werten
        If Wurf1 = 6 And Wurf2 = 6 And Wurf3 = 6 Then
            ' Triples are checked before sorting and score 700 to 1200, which is above every house
            ' number.
            Return 1200
        ElseIf Wurf1 = 5 And Wurf2 = 5 And Wurf3 = 5 Then
            Return 1100
        ElseIf Wurf1 = 4 And Wurf2 = 4 And Wurf3 = 4 Then
            Return 1000
        ElseIf Wurf1 = 3 And Wurf2 = 3 And Wurf3 = 3 Then
            Return 900
        ElseIf Wurf1 = 2 And Wurf2 = 2 And Wurf3 = 2 Then
            Return 800
        ElseIf Wurf1 = 1 And Wurf2 = 1 And Wurf3 = 1 Then
            Return 700
        Else
            Würfel(1) = Wurf1
            Würfel(2) = Wurf2
            Würfel(3) = Wurf3

            ' Repeated swaps of neighbours sort the values in descending order: 3, 6, 1 becomes 6,
            ' 3, 1.
            For a = 1 To 3
                For b = 1 To 2
                    If Würfel(b + 1) > Würfel(b) Then
                        f = Würfel(b + 1)
                        Würfel(b + 1) = Würfel(b)
                        Würfel(b) = f
                    End If
                Next
            Next

            ' For example, 6, 3, 1 gives 600 + 30 + 1 = 631.
            Return Würfel(1) * 100 + Würfel(2) * 10 + Würfel(3)
        End If

    End Function

End Class
