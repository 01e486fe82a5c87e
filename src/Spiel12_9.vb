''' <summary>
''' Zwölfen in neun Zügen mit sechs Würfeln (die Regelseite ist nur als Ressource da): Jeder hat
''' neun Züge und wirft je Zug einmal alle sechs Würfel. Jede Gruppe von Würfeln, die zusammen zwölf
''' ergibt, ist ein Zwölfer, kein Würfel zählt doppelt. Wer die meisten Zwölfer hat, gewinnt; liegen
''' mehrere gleichauf, werfen nur sie weiter, bis einer nach einer Runde allein vorn liegt (Stechen).
''' </summary>
Public Class Spiel12_9
    Public Gewinner As Integer                                                          'Die Positionsnummer des Spielgewinners
    Public Spieler As Integer, Gegner As Integer
    Public SpielerName(15) As String
    Public SpielZeit As Integer                                                         'Sekunden, die Timer2 während des Spiels zählt

    Const MaxRunden As Integer = 9                                                     'Die neun Züge
    Dim Reihe As Integer                                                                'Der Spieler, der gerade an der Reihe ist
    Dim Runde As Integer
    Dim Punkte(15) As Integer                                                           'Die Zahl der Zwölfer
    Dim Dabei(15) As Boolean                                                            'Im Stechen werfen nur noch die Gleichauf-Liegenden
    Dim Würfel(6) As PictureBox
    Dim Wurf(6) As Integer, xStart(6) As Integer, xNeigung(6) As Integer, xSchritt As Integer

    Private Sub Spiel12_9_Load(sender As Object, e As EventArgs) Handles MyBase.Load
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
            Dabei(i) = True
        Next
        Label4.Text = ""
        NächsterSpieler()
    End Sub

    'Geht auf den nächsten Spieler weiter, der noch dabei ist; ab dem neunten Zug wird jede Runde ausgewertet
    Sub NächsterSpieler()
        Do
            Reihe += 1
            If Reihe > Spieler + Gegner Then
                If Runde >= MaxRunden AndAlso Rundenende() Then Exit Sub
                Reihe = 1
                Runde += 1
            End If
        Loop Until Dabei(Reihe)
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
        If Runde <= MaxRunden Then Label2.Text = "Zug: " & Runde & " von " & MaxRunden Else Label2.Text = "Stechen"
        Label3.Text = "Zwölfer: " & Punkte(Reihe)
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

    Sub WurfAuswertung()
        Dim Wert As Integer = Zwölfer(63)
        Punkte(Reihe) += Wert
        Label4.Text = SpielerName(Reihe) & ": " & Wert & " x zwölf"
        NächsterSpieler()
    End Sub

    'Die meisten Zwölfer aus den freien Würfeln (Bit k - 1 für Würfel k): 6-6-5-4-3-1 gibt zwei (6+6, 5+4+3)
    Function Zwölfer(Frei As Integer) As Integer
        Dim Best As Integer, Summe As Integer
        For Teil = 1 To 63
            If (Teil And Frei) = Teil Then
                Summe = 0
                For k = 1 To 6
                    If (Teil And (1 << (k - 1))) <> 0 Then Summe += Wurf(k)
                Next
                If Summe = 12 Then Best = Math.Max(Best, 1 + Zwölfer(Frei And Not Teil))
            End If
        Next
        Return Best
    End Function

    'Wer nach einer Runde allein die meisten Zwölfer hat, gewinnt; die Zurückliegenden scheiden aus
    Function Rundenende() As Boolean
        Dim Best As Integer = -1, Anzahl As Integer, Sieger As Integer
        For i = 1 To Spieler + Gegner
            If Dabei(i) AndAlso Punkte(i) > Best Then Best = Punkte(i)
        Next
        For i = 1 To Spieler + Gegner
            Dabei(i) = Dabei(i) AndAlso Punkte(i) = Best
            If Dabei(i) Then
                Anzahl += 1
                Sieger = i
            End If
        Next
        If Anzahl > 1 Then Return False
        Timer1.Enabled = False
        Timer2.Enabled = False
        ' Gewinner vor Close setzen, sonst bricht der Closing-Handler ab.
        Gewinner = Sieger
        Reihe = Sieger
        SpielerdatenAnzeigen()
        MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
        Me.Close()
        Return True
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Würfeln()
    End Sub

    Private Sub Spiel12_9_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Gewinner = 0 Then                                                            'Das Spiel wurde noch nicht entschieden
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub
End Class
