Public Class SpielPasch1 : Inherits System.Windows.Forms.Form
    Public Gewinner As Integer                                                          'Die Positionsnummer des Spielgewinners
    Public Spieler As Integer
    Public Gegner As Integer
    ''' <summary>
    ''' Positions run from 1 and index 0 is unused, so Spieler + Gegner must not exceed 15.
    ''' </summary>
    Public SpielerName(15) As String

    Dim Reihe As Integer                                                                'Die Spielerposition, die gerade an der Reihe ist
    Dim xNeigung1 As Integer
    Dim xNeigung2 As Integer
    Dim xSchritt As Integer
    Dim Wurf1 As Integer
    Dim Wurf2 As Integer
    Public SpielZeit As Integer                                                         'Die Dauer des bisherigen Spiels (falls von der Datei geladen)
    Dim Punkte(15) As Integer                                                           'Die einzelnen Punkte jedes Spielers; Bei vorigen Punkt nachschauen
    Dim Runde As Integer                                                                'In welcher Runde ist das Spiel gerade?
    Dim MaxRunden As Integer                                                            'Wie viele Runden wurden festgelegt?

    'Geht auf den nächsten Spieler weiter
    Public Sub NächsterSpieler()
        Reihe = Reihe + 1
        If Reihe > Spieler + Gegner Then
            Reihe = 1                                                                   'Geht wieder von ganz vorne los
            Runde = Runde + 1
            If Runde > MaxRunden Then                                                   'Falls er das Ende der möglichen Runden erreicht, geht er in die Auswertung
                SpielAuswertung()
                Exit Sub
            End If
        End If
        SpielerdatenAnzeigen()
        ' Positions 1 to Spieler are humans and wait for the button; higher positions are computer
        ' opponents. The play clock stops while a human decides.
        If Reihe <= Spieler Then
            Button2.Enabled = True
            Timer2.Enabled = False
        Else
            ' Würfeln only starts the timer, so computer turns chain through Timer1 ticks instead
            ' of calling each other directly.
            Würfeln()
        End If
    End Sub

    'Zeigt die Daten des Spielers an, der gerade an der Reihe ist bzw. berechnet die anderen Anzeigen bei der Spielauswertung darunter
    Public Sub SpielerdatenAnzeigen()
        Label1.Text = SpielerName(Reihe)
        Label2.Text = "Runde: " & Runde
        Label3.Text = "Punkte: " & Punkte(Reihe)
    End Sub

    'Steuert das Spiel beim würfeln
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        xSchritt = xSchritt + 1
        ' Steps 1 to 26 move the dice, steps 27 to 36 leave them resting, and step 37 scores the
        ' throw; Wurf1 and Wurf2 then hold the faces drawn at step 26.
        Select Case xSchritt
            Case 1 To 26
                Wurf1 = Zufallszahl(1, 6)
                ' Needs Würfel1.jpg to Würfel6.jpg under Material in the program folder; a missing
                ' file throws here.
                Dim AltesBild1 As Drawing.Image = PictureBox1.Image
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf1 & ".jpg")
                If AltesBild1 IsNot Nothing Then AltesBild1.Dispose()
                Wurf2 = Zufallszahl(1, 6)
                Dim AltesBild2 As Drawing.Image = PictureBox2.Image
                PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf2 & ".jpg")
                If AltesBild2 IsNot Nothing Then AltesBild2.Dispose()
                ' After 26 steps this die has risen 260 pixels, from 262 to 2; the second die
                ' rises 208.
                PictureBox1.Top = PictureBox1.Top - 10
                ' With xNeigung1 between -115 and 153, Left ends between 0 and 268 at step 26, so
                ' the 32-pixel die stays inside the 300-wide table; the fractional result is
                ' rounded to an Integer.
                PictureBox1.Left = 115 + (xNeigung1 / 26 * xSchritt)
                PictureBox2.Top = PictureBox2.Top - 8
                PictureBox2.Left = 153 + (xNeigung2 / 26 * xSchritt)
            Case 37                                                                     'Der Wurf war zu ende
                Timer1.Enabled = False
                WurfAuswertung()
        End Select
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        SpielZeit = SpielZeit + 1

    End Sub

    'Wertet den Wurf aus
    Public Sub WurfAuswertung()
        ' The opening roll only sets the round count, 2 to 12, and scores nothing.
        If Runde = 0 Then                                                               'Das Spiel ist gerade am Anfang und die Rundenanzahl wird festgelegt
            MaxRunden = Wurf1 + Wurf2
            Runde = 1
        Else
            If Wurf1 = Wurf2 Then
                ' Only a double scores, twice the face value: two fours add 8.
                Punkte(Reihe) = Punkte(Reihe) + (Wurf1 * 2)
            End If
        End If
        NächsterSpieler()
    End Sub

    'Nach der letzten Runde eine eigene Auswertung machen
    Public Sub SpielAuswertung()
        Timer2.Enabled = False
        Dim Höchstpunkte As Integer                                                     'Die bisher höchsten Punkte
        Dim Spitzenreiter As Integer                                                    'Der aktuelle Spitzenreiter
        Dim i As Integer                                                                '@Ein Hilfsnummer
        ' The comparison is strict and starts from 0: a tie goes to the lowest position, and if
        ' every score is 0 Spitzenreiter stays 0.
        For i = 1 To Spieler + Gegner
            If Punkte(i) > Höchstpunkte Then
                Höchstpunkte = Punkte(i)
                Spitzenreiter = i
            End If
        Next
        If Spitzenreiter = 0 Then                                                       'Es hat keiner gewonnen
            SpielerdatenAnzeigen()
            Label2.Text = ""
            Label3.Text = ""
            MsgBox("Da niemand einen Pasch gewürfelt hat, wird das Spiel noch einmal gespielt.")
            ' Reihe 0 so that NächsterSpieler moves on to position 1; MaxRunden from the opening
            ' roll is kept.
            Reihe = 0
            Gewinner = 0                                                                'Hier auf 0 gesetzt, da die Abbruchbedingung NächsterSpieler()die Methde aufruft, damit anschließend nicht sämtliche Spieler gleichzeitig das gleiche ausrechnen
            Runde = 1
            For i = 1 To 15
                Punkte(i) = 0
            Next
            NächsterSpieler()                                                           'Hier wird ein Spieler angezeigt
        Else                                                                            'Es hat sich ein Spitzenreiter herausgestellt
            ' Gewinner must be set before Me.Close, or the Closing handler cancels the close.
            Gewinner = Spitzenreiter
            Reihe = Spitzenreiter
            SpielerdatenAnzeigen()
            Label2.Text = ""
            Label3.Text = ""
            MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Spitzenreiter))
            Me.Close()
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Würfeln()
    End Sub

    Private Sub SpielPasch1_Closing(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.Closing
        If Gewinner = 0 Then                                                            'Das Spiel wurde noch nicht entschieden
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub

    Private Sub SpielPasch1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Reihe = 0
        SpielZeit = 0
        Gewinner = 0
        Runde = 0
        Dim i As Integer
        For i = 1 To 15
            Punkte(i) = 0
        Next
        RundenzahlFestlegen()
    End Sub

    'Sorgt dafür, dass gelöst wird, wann das Spiel enden wird
    Public Sub RundenzahlFestlegen()
        Label1.Text = ""
        Label2.Text = "Rundenzahl wird festgelegt"
        Label3.Text = ""
        Würfeln()
    End Sub

    'Sorgt f+r alle Vorbereitungen, die vor dem wüfeln gemacht werden
    Public Sub Würfeln()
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

End Class
