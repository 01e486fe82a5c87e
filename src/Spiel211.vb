' Regel (Die 21. Eins): Es wird reihum gewürfelt und mitgezählt, wie oft die 1 fällt. Gewinner ist,
' wer die 21. 1 wirft.
Public Class Spiel211
    Public Gewinner As Integer
    Public Spieler As Integer, Gegner As Integer
    Public SpielerName(15) As String
    Public SpielZeit As Integer
    Dim Reihe As Integer
    Dim xNeigung As Integer, xSchritt As Integer, Wurf As Integer
    Dim Einsen As Integer, EigeneEinsen(15) As Integer                                  'Alle Einsen bisher und die jedes Spielers

    Private Sub Spiel211_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim i As Integer
        ' Reihe 0, damit der erste Aufruf von NächsterSpieler bei Platz 1 landet.
        Reihe = 0
        Einsen = 0
        SpielZeit = 0
        Gewinner = 0
        For i = 1 To 15
            EigeneEinsen(i) = 0
        Next
        NächsterSpieler()
    End Sub

    Sub NächsterSpieler()
        Reihe = Reihe + 1
        If Reihe > Spieler + Gegner Then Reihe = 1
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
        Label2.Text = "Einsen: " & Einsen & " von 21"
        Label3.Text = "Eigene Einsen: " & EigeneEinsen(Reihe)
        For i = 1 To Spieler + Gegner
            Liste = Liste & SpielerName(i) & ": " & EigeneEinsen(i) & vbCrLf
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
        If Wurf = 1 Then
            Einsen = Einsen + 1
            EigeneEinsen(Reihe) = EigeneEinsen(Reihe) + 1
        End If
        SpielerdatenAnzeigen()
        If Einsen = 21 Then
            Timer2.Enabled = False
            ' Gewinner vor Close setzen, sonst bricht der Closing-Handler ab.
            Gewinner = Reihe
            MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
            Me.Close()
        Else
            NächsterSpieler()
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Würfeln()
    End Sub

    Private Sub Spiel211_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub
End Class
