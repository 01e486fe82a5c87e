' Regel (Auf und ab): Wer dran ist, würfelt so lange, wie seine Würfe abwechselnd steigen und fallen:
' der zweite Wurf muss höher sein als der erste (auf), der dritte niedriger als der zweite (ab) und
' so fort. Jeder passende Wurf bringt seine Augen als Punkte; der erste unpassende Wurf zählt nicht
' und beendet den Zug. Nach 3 Runden gewinnt, wer die meisten Punkte hat (bei Gleichstand der
' vordere Platz).
Public Class SpielAufAb
    Public Gewinner As Integer
    Public Spieler As Integer, Gegner As Integer
    Public SpielerName(15) As String
    Public SpielZeit As Integer
    Dim Reihe As Integer, Runde As Integer
    Dim xNeigung As Integer, xSchritt As Integer, Wurf As Integer
    Dim Punkte(15) As Integer
    Dim Kette As Integer, Vorwurf As Integer                                            'Passende Würfe dieses Zuges und der letzte davon
    Const MaxRunden As Integer = 3

    Private Sub SpielAufAb_Load(sender As Object, e As EventArgs) Handles Me.Load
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
                Auswertung()
                Exit Sub
            End If
        End If
        Kette = 0
        Vorwurf = 0
        NochmalWürfeln()
    End Sub

    'Der Spieler am Zug würfelt (weiter): Menschen mit dem Knopf, der Computer gleich.
    Sub NochmalWürfeln()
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
        ' Nach einer ungeraden Zahl passender Würfe geht es auf, nach einer geraden ab.
        If Kette = 0 Then
            Label2.Text = "Runde: " & Runde
        ElseIf Kette Mod 2 = 1 Then
            Label2.Text = "Runde: " & Runde & "   auf, über " & Vorwurf
        Else
            Label2.Text = "Runde: " & Runde & "   ab, unter " & Vorwurf
        End If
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
        ' Der erste Wurf passt immer; 2, 5, 3 ist auf und ab, 2, 5, 6 endet beim dritten Wurf.
        If Kette = 0 Or (Kette Mod 2 = 1 And Wurf > Vorwurf) Or (Kette Mod 2 = 0 And Wurf < Vorwurf) Then
            Kette = Kette + 1
            Vorwurf = Wurf
            Punkte(Reihe) = Punkte(Reihe) + Wurf
            NochmalWürfeln()
        Else
            NächsterSpieler()
        End If
    End Sub

    'Nach der letzten Runde gewinnt, wer die meisten Punkte hat.
    Sub Auswertung()
        Dim i As Integer, Sieger As Integer
        Timer1.Enabled = False
        Timer2.Enabled = False
        Sieger = 1
        For i = 2 To Spieler + Gegner
            If Punkte(i) > Punkte(Sieger) Then Sieger = i
        Next
        ' Gewinner vor Close setzen, sonst bricht der Closing-Handler ab.
        Gewinner = Sieger
        MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
        Me.Close()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Würfeln()
    End Sub

    Private Sub SpielAufAb_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub
End Class
