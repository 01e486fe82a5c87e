' Regel (Justitia): Es spielen nur die besten 8 Spieler; wen Hauptfenster als ausgeschieden
' markiert, setzt aus und kann nicht gewinnen. Wer dran ist, würfelt zweimal, einmal für jede
' Waagschale der Justitia. Je gleicher die Schalen, desto mehr Punkte: 6 weniger der Unterschied der
' beiden Würfe (4 und 4 bringt 6, 1 und 6 bringt 1). Nach 4 Runden gewinnt, wer die meisten Punkte
' hat (bei Gleichstand der vordere Platz).
Public Class SpielJustitia
    Public Gewinner As Integer
    Public Spieler As Integer, Gegner As Integer
    Public SpielerName(15) As String
    Public SpielZeit As Integer
    Public Ausgeschieden(15) As Boolean                                                 'Von Hauptfenster gesetzt: diese Plätze setzen aus
    Dim Reihe As Integer, Runde As Integer
    Dim xNeigung As Integer, xSchritt As Integer, Wurf As Integer
    Dim Punkte(15) As Integer, Schale1 As Integer                                       'Schale1 = 0: der erste Wurf des Zuges steht noch aus
    Const MaxRunden As Integer = 4

    Private Sub SpielJustitia_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim i As Integer
        ' Reihe 0, damit der erste Aufruf von NächsterSpieler beim ersten Platz landet, der mitspielt.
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
        ' Ausgeschiedene Plätze werden übersprungen; von Hauptfenster spielen immer welche mit.
        Do
            Reihe = Reihe + 1
            If Reihe > Spieler + Gegner Then
                Reihe = 1
                Runde = Runde + 1
                If Runde > MaxRunden Then
                    Auswertung()
                    Exit Sub
                End If
            End If
        Loop While Ausgeschieden(Reihe)
        Schale1 = 0
        NochmalWürfeln()
    End Sub

    'Der Spieler am Zug würfelt: Menschen mit dem Knopf, der Computer gleich.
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
        If Schale1 = 0 Then
            Label2.Text = "Runde: " & Runde & "   Waage: ? : ?"
        Else
            Label2.Text = "Runde: " & Runde & "   Waage: " & Schale1 & " : ?"
        End If
        Label3.Text = "Punkte: " & Punkte(Reihe)
        For i = 1 To Spieler + Gegner
            If Ausgeschieden(i) Then
                Liste = Liste & SpielerName(i) & ": setzt aus" & vbCrLf
            Else
                Liste = Liste & SpielerName(i) & ": " & Punkte(i) & vbCrLf
            End If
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
        If Schale1 = 0 Then
            Schale1 = Wurf
            NochmalWürfeln()
        Else
            Punkte(Reihe) = Punkte(Reihe) + 6 - Math.Abs(Schale1 - Wurf)
            NächsterSpieler()
        End If
    End Sub

    'Nach der letzten Runde gewinnt, wer von den Mitspielenden die meisten Punkte hat.
    Sub Auswertung()
        Dim i As Integer, Sieger As Integer
        Timer1.Enabled = False
        Timer2.Enabled = False
        Sieger = 0
        For i = 1 To Spieler + Gegner
            If Not Ausgeschieden(i) Then
                If Sieger = 0 OrElse Punkte(i) > Punkte(Sieger) Then Sieger = i
            End If
        Next
        ' Gewinner vor Close setzen, sonst bricht der Closing-Handler ab.
        Gewinner = Sieger
        MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
        Me.Close()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Würfeln()
    End Sub

    Private Sub SpielJustitia_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub
End Class
