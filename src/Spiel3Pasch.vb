''' <summary>
''' Dreimal Pasch (3er Pasch) mit sechs Würfeln (die Regelseite ist nur als Ressource da): Jeder
''' wirft reihum einmal alle sechs Würfel. Drei gleiche Würfel sind ein 3er Pasch (sechs gleiche
''' oder zweimal drei gleiche zählen zwei). Wer am Ende einer Runde dreimal Pasch hat, gewinnt; haben
''' es mehrere, gewinnt der mit den meisten, bei Gleichstand der vordere Platz.
''' </summary>
Public Class Spiel3Pasch
    Public Gewinner As Integer                                                          'Die Positionsnummer des Spielgewinners
    Public Spieler As Integer, Gegner As Integer
    Public SpielerName(15) As String
    Public SpielZeit As Integer                                                         'Sekunden, die Timer2 während des Spiels zählt

    Dim Reihe As Integer                                                                'Der Spieler, der gerade an der Reihe ist
    Dim Runde As Integer
    Dim Punkte(15) As Integer                                                           'Die Zahl der geworfenen 3er Pasch
    Dim Würfel(6) As PictureBox
    Dim Wurf(6) As Integer, xStart(6) As Integer, xNeigung(6) As Integer, xSchritt As Integer

    Private Sub Spiel3Pasch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Würfel(1) = PictureBox1 : Würfel(2) = PictureBox2 : Würfel(3) = PictureBox3
        Würfel(4) = PictureBox4 : Würfel(5) = PictureBox5 : Würfel(6) = PictureBox6
        For k = 1 To 6
            xStart(k) = 39 + (k - 1) * 38
        Next
        ' Reihe 0, damit der erste Aufruf von NächsterSpieler auf Platz 1 geht.
        Reihe = 0
        Runde = 1
        SpielZeit = 0
        Gewinner = 0
        For i = 1 To 15
            Punkte(i) = 0
        Next
        Label4.Text = ""
        NächsterSpieler()
    End Sub

    'Geht auf den nächsten Spieler weiter; am Ende jeder Runde wird geprüft, ob einer dreimal Pasch hat
    Sub NächsterSpieler()
        Reihe += 1
        If Reihe > Spieler + Gegner Then
            ' Erst am Rundenende auswerten, damit jeder gleich oft geworfen hat.
            For i = 1 To Spieler + Gegner
                If Punkte(i) >= 3 Then
                    Auswertung()
                    Exit Sub
                End If
            Next
            Reihe = 1
            Runde += 1
        End If
        SpielerdatenAnzeigen()
        ' Menschen (Plätze 1 bis Spieler) warten auf den Knopf, die Spielzeit steht so lange.
        If Reihe <= Spieler Then
            Button1.Enabled = True
            Timer2.Enabled = False
        Else
            Würfeln()
        End If
    End Sub

    Sub SpielerdatenAnzeigen()
        Label1.Text = SpielerName(Reihe)
        Label2.Text = "Runde: " & Runde
        Label3.Text = "Pasch: " & Punkte(Reihe) & " von 3"
        ' Der Punktestand aller Spieler, Plätze 1 bis 8 links und 9 bis 15 rechts.
        Label5.Text = ""
        Label6.Text = ""
        For i = 1 To Spieler + Gegner
            If i <= 8 Then
                Label5.Text &= SpielerName(i) & ": " & Punkte(i) & vbCrLf
            Else
                Label6.Text &= SpielerName(i) & ": " & Punkte(i) & vbCrLf
            End If
        Next
    End Sub

    'Legt die Würfel an den unteren Rand und startet den Wurf
    Sub Würfeln()
        Button1.Enabled = False
        Timer2.Enabled = True
        For k = 1 To 6
            Würfel(k).Left = xStart(k)
            Würfel(k).Top = 262
            ' Jeder Würfel endet zwischen Left 0 und 268 und bleibt so auf der 300 breiten Fläche.
            xNeigung(k) = Zufallszahl(-xStart(k), 268 - xStart(k))
        Next
        xSchritt = 0
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        xSchritt += 1
        ' Schritte 1 bis 26 werfen die Würfel, 27 bis 36 zeigen das Ergebnis, 37 wertet aus.
        Select Case xSchritt
            Case 1 To 26
                For k = 1 To 6
                    Wurf(k) = Zufallszahl(1, 6)
                    If Würfel(k).Image IsNot Nothing Then Würfel(k).Image.Dispose()
                    Würfel(k).Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf(k) & ".jpg")
                    Würfel(k).Top -= 12 - 2 * k
                    Würfel(k).Left = xStart(k) + xNeigung(k) / 26 * xSchritt
                Next
            Case 37
                Timer1.Enabled = False
                WurfAuswertung()
        End Select
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        SpielZeit += 1
    End Sub

    'Zählt die 3er Pasch des Wurfs: 4-4-4-1-2-6 ist einer, 2-2-2-5-5-5 und 6-6-6-6-6-6 sind zwei
    Sub WurfAuswertung()
        Dim Anzahl(6) As Integer, Pasch As Integer
        For k = 1 To 6
            Anzahl(Wurf(k)) += 1
        Next
        For Augen = 1 To 6
            Pasch += Anzahl(Augen) \ 3
        Next
        Punkte(Reihe) += Pasch
        Label4.Text = SpielerName(Reihe) & ": " & Pasch & " x Pasch"
        NächsterSpieler()
    End Sub

    'Es gewinnt, wer die meisten 3er Pasch hat, bei Gleichstand der vordere Platz
    Sub Auswertung()
        Dim Best As Integer = 1
        Timer1.Enabled = False
        Timer2.Enabled = False
        For i = 2 To Spieler + Gegner
            If Punkte(i) > Punkte(Best) Then Best = i
        Next
        ' Gewinner vor Close setzen, sonst bricht der Closing-Handler ab.
        Gewinner = Best
        Reihe = Best
        SpielerdatenAnzeigen()
        MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Würfeln()
    End Sub

    Private Sub Spiel3Pasch_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Gewinner = 0 Then                                                            'Das Spiel wurde noch nicht entschieden
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub
End Class
