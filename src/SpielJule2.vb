' Regel (Stumme Jule): wie Jule, die Augen 1 bis 4 stehen für J, U, L und E. Wer einen Buchstaben
' würfelt, der ihm noch fehlt, darf gleich noch einmal würfeln; ein stummer Wurf (5, 6 oder ein
' Buchstabe, den er schon hat) beendet den Zug. Wer zuerst JULE beisammen hat, gewinnt. Nach 40
' Runden gewinnt, wer die meisten Buchstaben hat (bei Gleichstand der vordere Platz).
Public Class SpielJule2
    Public Gewinner As Integer
    Public Spieler As Integer, Gegner As Integer
    Public SpielerName(15) As String
    Public SpielZeit As Integer
    Dim Reihe As Integer, Runde As Integer
    Dim xNeigung As Integer, xSchritt As Integer, Wurf As Integer
    Dim Buchstabe(15, 4) As Boolean                                                     'Welche Buchstaben von JULE jeder Spieler schon hat
    Const MaxRunden As Integer = 40

    Private Sub SpielJule2_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim i As Integer, j As Integer
        ' Reihe 0, damit der erste Aufruf von NächsterSpieler bei Platz 1 landet.
        Reihe = 0
        Runde = 1
        SpielZeit = 0
        Gewinner = 0
        For i = 1 To 15
            For j = 1 To 4
                Buchstabe(i, j) = False
            Next
        Next
        NächsterSpieler()
    End Sub

    Sub NächsterSpieler()
        Reihe = Reihe + 1
        If Reihe > Spieler + Gegner Then
            Reihe = 1
            Runde = Runde + 1
            If Runde > MaxRunden Then
                Auswertung(0)
                Exit Sub
            End If
        End If
        NochmalWürfeln()
    End Sub

    'Der Spieler am Zug würfelt (weiter): Menschen mit dem Knopf, der Computer gleich.
    Sub NochmalWürfeln()
        SpielerdatenAnzeigen()
        ' Plätze 1 bis Spieler sind Menschen und würfeln mit dem Knopf; die Spielzeit ruht, bis sie klicken.
        If Reihe <= Spieler Then
            Button4.Enabled = True
            Timer2.Enabled = False
        Else
            Würfeln()
        End If
    End Sub

    'Das Wort eines Spielers, fehlende Buchstaben als Strich: "J U _ E"
    Function Wort(Nr As Integer) As String
        Dim i As Integer
        Wort = ""
        For i = 1 To 4
            If Buchstabe(Nr, i) Then Wort = Wort & Mid("JULE", i, 1) & " " Else Wort = Wort & "_ "
        Next
        Wort = Trim(Wort)
    End Function

    Function Anzahl(Nr As Integer) As Integer
        Dim i As Integer
        Anzahl = 0
        For i = 1 To 4
            If Buchstabe(Nr, i) Then Anzahl = Anzahl + 1
        Next
    End Function

    Sub SpielerdatenAnzeigen()
        Dim i As Integer, Liste As String = ""
        Label1.Text = SpielerName(Reihe)
        Label2.Text = "Runde: " & Runde
        Label3.Text = "Wort: " & Wort(Reihe)
        For i = 1 To Spieler + Gegner
            Liste = Liste & SpielerName(i) & ": " & Wort(i) & vbCrLf
        Next
        Label4.Text = Liste
    End Sub

    Sub Würfeln()
        Button4.Enabled = False
        Timer2.Enabled = True
        PictureBox1.Left = 134
        PictureBox1.Top = 262
        xNeigung = Zufallszahl(-134, 134)
        xSchritt = 0
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        xSchritt = xSchritt + 1
        ' Schritte 1 bis 26 lassen den Würfel steigen, 27 bis 36 ruht er, bei 37 zählt der Wurf.
        Select Case xSchritt
            Case 1 To 26
                Wurf = Zufallszahl(1, 6)
                If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf & ".jpg")
                PictureBox1.Top = PictureBox1.Top - 10
                PictureBox1.Left = 134 + xNeigung / 26 * xSchritt
            Case 37
                Timer1.Enabled = False
                WurfAuswertung()
        End Select
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        SpielZeit = SpielZeit + 1
    End Sub

    Sub WurfAuswertung()
        If Wurf > 4 OrElse Buchstabe(Reihe, Wurf) Then
            ' Stummer Wurf: der Nächste ist dran.
            NächsterSpieler()
            Exit Sub
        End If
        Buchstabe(Reihe, Wurf) = True
        SpielerdatenAnzeigen()
        If Anzahl(Reihe) = 4 Then
            Auswertung(Reihe)
        Else
            NochmalWürfeln()
        End If
    End Sub

    'Sieger 0: nach der letzten Runde gewinnt, wer die meisten Buchstaben hat.
    Sub Auswertung(Sieger As Integer)
        Dim i As Integer
        Timer1.Enabled = False
        Timer2.Enabled = False
        If Sieger = 0 Then
            Sieger = 1
            For i = 2 To Spieler + Gegner
                If Anzahl(i) > Anzahl(Sieger) Then Sieger = i
            Next
        End If
        ' Gewinner vor Close setzen, sonst bricht der Closing-Handler ab.
        Gewinner = Sieger
        MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
        Me.Close()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Würfeln()
    End Sub

    Private Sub SpielJule2_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub
End Class
