''' <summary>
''' Die böse Sieben mit sechs Würfeln (die Regelseite ist nur als Ressource da): Es werden 5 Runden
''' gespielt, jeder wirft je Runde einmal. Die Augen zählen, aber jedes Würfelpaar, das zusammen
''' sieben ergibt (1 und 6, 2 und 5, 3 und 4), ist eine böse Sieben und zählt nicht. Wer am Ende die
''' meisten Punkte hat, gewinnt, bei Gleichstand der vordere Platz.
''' </summary>
Public Class Spiel7
    Public Gewinner As Integer                                                          'Die Positionsnummer des Spielgewinners
    Public Spieler As Integer, Gegner As Integer
    Public SpielerName(15) As String
    Public SpielZeit As Integer                                                         'Sekunden, die Timer2 während des Spiels zählt

    Const MaxRunden As Integer = 5
    Dim Reihe As Integer                                                                'Der Spieler, der gerade an der Reihe ist
    Dim Runde As Integer
    Dim Punkte(15) As Integer
    Dim Würfel(6) As PictureBox
    Dim Wurf(6) As Integer, xStart(6) As Integer, xNeigung(6) As Integer, xSchritt As Integer

    Private Sub Spiel7_Load(sender As Object, e As EventArgs) Handles MyBase.Load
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

    'Geht auf den nächsten Spieler weiter; nach der letzten Runde kommt die Auswertung
    Sub NächsterSpieler()
        Reihe += 1
        If Reihe > Spieler + Gegner Then
            If Runde = MaxRunden Then
                Auswertung()
                Exit Sub
            End If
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
        Label2.Text = "Runde: " & Runde & " von " & MaxRunden
        Label3.Text = "Punkte: " & Punkte(Reihe)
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

    'Zieht für jede böse Sieben 7 von der Augensumme ab: 1-6-6-2-5-3 sind 23, zwei Siebenen, bleiben 9
    Sub WurfAuswertung()
        Dim Anzahl(6) As Integer, Summe As Integer, Siebenen As Integer, Wert As Integer
        For k = 1 To 6
            Anzahl(Wurf(k)) += 1
            Summe += Wurf(k)
        Next
        ' Jeder Würfel gehört zu höchstens einem Paar: 1-1-6 ist eine Sieben, die zweite Eins zählt.
        Siebenen = Math.Min(Anzahl(1), Anzahl(6)) + Math.Min(Anzahl(2), Anzahl(5)) + Math.Min(Anzahl(3), Anzahl(4))
        Wert = Summe - 7 * Siebenen
        Punkte(Reihe) += Wert
        Label4.Text = SpielerName(Reihe) & ": " & Summe & " - " & Siebenen & " x 7 = " & Wert
        NächsterSpieler()
    End Sub

    'Nach der letzten Runde gewinnt die höchste Punktzahl, bei Gleichstand der vordere Platz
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

    Private Sub Spiel7_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Gewinner = 0 Then                                                            'Das Spiel wurde noch nicht entschieden
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub
End Class
