' Regel (Hin und her): Reihum würfelt jeder einmal und schreibt sich die Augen gut. Eine 1 bringt
' keine Punkte, sondern kehrt die Spielrichtung um: es geht hin und her. Wer zuerst 25 Punkte hat,
' gewinnt. Nach 40 Würfen je Spieler gewinnt, wer die meisten Punkte hat (bei Gleichstand der
' vordere Platz).
Public Class SpielHinHer
    Public Gewinner As Integer
    Public Spieler As Integer, Gegner As Integer
    Public SpielerName(15) As String
    Public SpielZeit As Integer
    Dim Reihe As Integer, Richtung As Integer, Würfe As Integer
    Dim xNeigung As Integer, xSchritt As Integer, Wurf As Integer
    Dim Punkte(15) As Integer
    Const Ziel As Integer = 25

    Private Sub SpielHinHer_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim i As Integer
        ' Reihe 0 und Richtung 1, damit der erste Aufruf von NächsterSpieler bei Platz 1 landet.
        Reihe = 0
        Richtung = 1
        Würfe = 0
        SpielZeit = 0
        Gewinner = 0
        For i = 1 To 15
            Punkte(i) = 0
        Next
        NächsterSpieler()
    End Sub

    Sub NächsterSpieler()
        If Würfe >= 40 * (Spieler + Gegner) Then
            Auswertung(0)
            Exit Sub
        End If
        ' Hin geht es von Platz 1 zum letzten Platz, her zurück; an den Enden geht es rundherum weiter.
        Reihe = Reihe + Richtung
        If Reihe > Spieler + Gegner Then Reihe = 1
        If Reihe < 1 Then Reihe = Spieler + Gegner
        SpielerdatenAnzeigen()
        If Reihe <= Spieler Then
            Button4.Enabled = True
            Timer2.Enabled = False
        Else
            Würfeln()
        End If
    End Sub

    Sub SpielerdatenAnzeigen()
        Dim i As Integer, Liste As String = ""
        Label1.Text = SpielerName(Reihe)
        If Richtung = 1 Then Label2.Text = "Richtung: hin" Else Label2.Text = "Richtung: her"
        Label3.Text = "Punkte: " & Punkte(Reihe)
        For i = 1 To Spieler + Gegner
            Liste = Liste & SpielerName(i) & ": " & Punkte(i) & vbCrLf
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
        Würfe = Würfe + 1
        If Wurf = 1 Then
            ' Die 1 dreht die Richtung: nach Platz 3 ist dann wieder Platz 2 dran.
            Richtung = -Richtung
        Else
            Punkte(Reihe) = Punkte(Reihe) + Wurf
        End If
        SpielerdatenAnzeigen()
        If Punkte(Reihe) >= Ziel Then
            Auswertung(Reihe)
        Else
            NächsterSpieler()
        End If
    End Sub

    'Sieger 0: nach dem letzten Wurf gewinnt, wer die meisten Punkte hat.
    Sub Auswertung(Sieger As Integer)
        Dim i As Integer
        Timer1.Enabled = False
        Timer2.Enabled = False
        If Sieger = 0 Then
            Sieger = 1
            For i = 2 To Spieler + Gegner
                If Punkte(i) > Punkte(Sieger) Then Sieger = i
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

    Private Sub SpielHinHer_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub
End Class
