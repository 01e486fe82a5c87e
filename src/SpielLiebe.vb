' Doppelte Liebe (antireziproker Altruismus): Wie bei der Doppelten Filzlaus hat jeder bis zu zehn
' Würfe und hört auf, sobald er eine 2 geworfen hat. Er würfelt aber nicht für sich, sondern für
' seinen Nachbarn (Spieler n für Spieler n + 1, der letzte für den ersten), der ihm das nicht
' vergelten kann. Gewinner ist, für wen die wenigsten Würfe gebraucht wurden (ohne 2 zählen 11);
' bei Gleichstand der frühere Spieler.
Public Class SpielLiebe
    Public Gewinner As Integer
    Public Spieler As Integer, Gegner As Integer
    Public SpielerName(15) As String
    Public SpielZeit As Integer
    Dim Reihe As Integer, Versuch As Integer
    Dim xNeigung As Integer, xSchritt As Integer, Wurf As Integer
    Dim Würfe(15) As Integer

    Private Sub SpielLiebe_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Versuch 10 lässt den ersten Aufruf von NächsterSpieler zum ersten Spieler weitergehen.
        Reihe = 0
        Versuch = 10
        SpielZeit = 0
        Gewinner = 0
        ' 0 heißt: für diesen Spieler wurde noch nicht gewürfelt.
        For i = 1 To 15
            Würfe(i) = 0
        Next i
        Call NächsterSpieler()
    End Sub

    ' Der Nachbar, für den der Spieler in Reihe würfelt.
    Function Nachbar() As Integer
        If Reihe = Spieler + Gegner Then Nachbar = 1 Else Nachbar = Reihe + 1
    End Function

    Sub NächsterSpieler()
        Versuch = Versuch + 1
        ' Nach der 2 oder nach zehn Würfen ist der nächste dran; ohne 2 zählen für den Nachbarn
        ' 11 Würfe.
        If Versuch > 10 Then
            If Reihe > 0 AndAlso Würfe(Nachbar()) = 0 Then Würfe(Nachbar()) = 11
            Versuch = 1
            Reihe = Reihe + 1
            If Reihe > Spieler + Gegner Then
                Call Auswertung()
                Exit Sub
            End If
        End If

        Call SpielerdatenAnzeigen()

        If Reihe <= Spieler Then
            Button1.Enabled = True
            Timer2.Enabled = False
        Else
            Call Würfeln()
        End If
    End Sub

    Sub SpielerdatenAnzeigen()
        Label1.Text = SpielerName(Reihe)
        Label2.Text = "Wurf: " & Versuch
        Label3.Text = "würfelt für: " & SpielerName(Nachbar())
        ListBox1.Items.Clear()
        For i = 1 To Spieler + Gegner
            If Würfe(i) = 0 Then
                ListBox1.Items.Add(SpielerName(i) & ": –")
            Else
                ListBox1.Items.Add(SpielerName(i) & ": " & Würfe(i) & " Würfe")
            End If
        Next i
    End Sub

    Sub Würfeln()
        Button1.Enabled = False
        PictureBox1.Left = 134
        PictureBox1.Top = 262
        xNeigung = Zufallszahl(-134, 134)
        xSchritt = 0
        Timer1.Enabled = True
        Timer2.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        xSchritt = xSchritt + 1
        ' Schritte 1 bis 26 heben den Würfel, 27 bis 36 lassen ihn liegen, Schritt 37 wertet aus.
        Select Case xSchritt
            Case 1 To 26
                Wurf = Zufallszahl(1, 6)
                If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf & ".jpg")
                PictureBox1.Top = PictureBox1.Top - 10
                PictureBox1.Left = 134 + (xNeigung / 26) * xSchritt
            Case 37
                Timer1.Enabled = False
                Call Wurfauswertung()
        End Select
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        SpielZeit = SpielZeit + 1
    End Sub

    Sub Wurfauswertung()
        ' Eine 2 schreibt dem Nachbarn die gebrauchten Würfe gut; Versuch 10 beendet den Zug.
        If Wurf = 2 Then
            Würfe(Nachbar()) = Versuch
            Versuch = 10
        End If
        Call SpielerdatenAnzeigen()
        Call NächsterSpieler()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Call Würfeln()
    End Sub

    Private Sub SpielLiebe_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub

    Sub Auswertung()
        Dim Best As Integer, BestWürfe As Integer
        Best = 0
        BestWürfe = 12

        Timer1.Enabled = False
        Timer2.Enabled = False

        ' Nur echt weniger Würfe übernehmen die Führung, so gewinnt bei Gleichstand der frühere
        ' Spieler, auch wenn niemand eine 2 geworfen hat.
        For i = 1 To Spieler + Gegner
            If Würfe(i) < BestWürfe Then
                BestWürfe = Würfe(i)
                Best = i
            End If
        Next i

        ' Gewinner muss vor Close stehen, sonst bricht der Closing-Handler ab.
        Gewinner = Best
        MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
        Me.Close()
    End Sub
End Class
