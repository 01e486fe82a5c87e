' Regel (Läuse würfeln): Jeder Spieler beginnt mit 3 Läusen. Reihum würfelt jeder einmal: Bei einer
' 5 zerdrückt er eine seiner Läuse, bei einer 6 springt eine seiner Läuse zum nächsten Spieler
' über; 1 bis 4 ändern nichts. Wer zuerst keine Laus mehr hat, gewinnt. Nach 50 Runden gewinnt,
' wer die wenigsten Läuse hat (bei Gleichstand der vordere Platz).
Public Class SpielLaus
    Public Gewinner As Integer
    Public Spieler As Integer, Gegner As Integer
    Public SpielerName(15) As String
    Public SpielZeit As Integer
    Dim Reihe As Integer, Runde As Integer
    Dim xNeigung As Integer, xSchritt As Integer, Wurf As Integer
    Dim Läuse(15) As Integer
    Const MaxRunden As Integer = 50

    Private Sub SpielLaus_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim i As Integer
        ' Reihe 0, damit der erste Aufruf von NächsterSpieler bei Platz 1 landet.
        Reihe = 0
        Runde = 1
        SpielZeit = 0
        Gewinner = 0
        For i = 1 To 15
            Läuse(i) = 3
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
        Label2.Text = "Runde: " & Runde
        Label3.Text = "Läuse: " & Läuse(Reihe)
        For i = 1 To Spieler + Gegner
            Liste = Liste & SpielerName(i) & ": " & Läuse(i) & vbCrLf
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
        Dim Nachbar As Integer
        Select Case Wurf
            Case 5
                Läuse(Reihe) = Läuse(Reihe) - 1
            Case 6
                ' Die Laus springt zum nächsten Platz, vom letzten Platz zu Platz 1.
                Nachbar = Reihe + 1
                If Nachbar > Spieler + Gegner Then Nachbar = 1
                Läuse(Reihe) = Läuse(Reihe) - 1
                Läuse(Nachbar) = Läuse(Nachbar) + 1
        End Select
        SpielerdatenAnzeigen()
        If Läuse(Reihe) = 0 Then
            Auswertung(Reihe)
        Else
            NächsterSpieler()
        End If
    End Sub

    'Sieger 0: nach der letzten Runde gewinnt, wer die wenigsten Läuse hat.
    Sub Auswertung(Sieger As Integer)
        Dim i As Integer
        Timer1.Enabled = False
        Timer2.Enabled = False
        If Sieger = 0 Then
            Sieger = 1
            For i = 2 To Spieler + Gegner
                If Läuse(i) < Läuse(Sieger) Then Sieger = i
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

    Private Sub SpielLaus_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub
End Class
