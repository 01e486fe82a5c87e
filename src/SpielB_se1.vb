' Regel (Die böse Eins): Wer dran ist, würfelt so oft er will und zählt die Augen zusammen. Mit
' "Aufhören" schreibt er die Summe des Zuges gut; wirft er aber die böse 1, ist die Summe des Zuges
' verloren und der Nächste ist dran. Wer zuerst 40 Punkte hat, gewinnt. Nach 30 Runden gewinnt,
' wer die meisten Punkte hat (bei Gleichstand der vordere Platz).
Public Class SpielBöse1
    Public Gewinner As Integer
    Public Spieler As Integer, Gegner As Integer
    Public SpielerName(15) As String
    Public SpielZeit As Integer
    Dim Reihe As Integer, Runde As Integer
    Dim xNeigung As Integer, xSchritt As Integer, Wurf As Integer
    Dim Punkte(15) As Integer, Zugsumme As Integer
    Const Ziel As Integer = 40, MaxRunden As Integer = 30

    Private Sub SpielBöse1_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim i As Integer
        ' Reihe 0, damit der erste Aufruf von NächsterSpieler bei Platz 1 landet.
        Reihe = 0
        Runde = 1
        SpielZeit = 0
        Gewinner = 0
        For i = 1 To 15
            Punkte(i) = 0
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
        Zugsumme = 0
        SpielerdatenAnzeigen()
        ' Aufhören geht erst nach dem ersten Wurf des Zuges.
        Button1.Enabled = False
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
        Label2.Text = "Runde: " & Runde & "   Zug: " & Zugsumme
        Label3.Text = "Punkte: " & Punkte(Reihe)
        For i = 1 To Spieler + Gegner
            Liste = Liste & SpielerName(i) & ": " & Punkte(i) & vbCrLf
        Next
        Label4.Text = Liste
    End Sub

    Sub Würfeln()
        Button4.Enabled = False
        Button1.Enabled = False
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
            ' Die böse Eins: die Summe dieses Zuges verfällt.
            Zugsumme = 0
            NächsterSpieler()
            Exit Sub
        End If
        Zugsumme = Zugsumme + Wurf
        SpielerdatenAnzeigen()
        If Punkte(Reihe) + Zugsumme >= Ziel Then
            Aufhören()
        ElseIf Reihe <= Spieler Then
            Button4.Enabled = True
            Button1.Enabled = True
            Timer2.Enabled = False
        ElseIf Zugsumme >= 15 Then
            ' Der Computer hört ab 15 Punkten im Zug auf.
            Aufhören()
        Else
            Würfeln()
        End If
    End Sub

    'Schreibt die Summe des Zuges gut; wer damit das Ziel erreicht, hat gewonnen.
    Sub Aufhören()
        Punkte(Reihe) = Punkte(Reihe) + Zugsumme
        Zugsumme = 0
        SpielerdatenAnzeigen()
        If Punkte(Reihe) >= Ziel Then
            Auswertung(Reihe)
        Else
            NächsterSpieler()
        End If
    End Sub

    'Sieger 0: nach der letzten Runde gewinnt, wer die meisten Punkte hat.
    Sub Auswertung(Sieger As Integer)
        Dim i As Integer
        Timer1.Enabled = False
        Timer2.Enabled = False
        Button4.Enabled = False
        Button1.Enabled = False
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

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Button4.Enabled = False
        Button1.Enabled = False
        Aufhören()
    End Sub

    Private Sub SpielBöse1_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub
End Class
