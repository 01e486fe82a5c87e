' Quinze (Fünfzehn): Jeder Spieler würfelt in seinem Zug so oft er will und zählt die Augen
' zusammen. Wer über 15 kommt, hat sich überworfen. Es gewinnt, wer der 15 am nächsten kommt, ohne
' sie zu überschreiten (haben sich alle überworfen, die kleinste Summe); bei Gleichstand der
' frühere Spieler. Nur die besten 5 Spieler spielen mit.
Public Class SpielQuinze
    Public Gewinner As Integer
    Public Spieler As Integer, Gegner As Integer
    Public SpielerName(15) As String
    Public Ausgeschieden(15) As Boolean
    Public SpielZeit As Integer
    Dim Reihe As Integer
    Dim xNeigung As Integer, xSchritt As Integer, Wurf As Integer
    Dim Summe(15) As Integer, Würfe As Integer

    Private Sub SpielQuinze_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Reihe 0, damit der erste Aufruf von NächsterSpieler beim ersten Teilnehmer beginnt.
        Reihe = 0
        SpielZeit = 0
        Gewinner = 0
        For i = 1 To 15
            Summe(i) = 0
        Next i
        Call NächsterSpieler()
    End Sub

    Sub NächsterSpieler()
        ' Ausgeschiedene Spieler werden übersprungen; nach dem letzten Spieler wird ausgewertet.
        Do
            Reihe = Reihe + 1
            If Reihe > Spieler + Gegner Then
                Call Auswertung()
                Exit Sub
            End If
        Loop Until Ausgeschieden(Reihe) = False

        Würfe = 0
        Call SpielerdatenAnzeigen()

        If Reihe <= Spieler Then
            Button1.Enabled = True
            Button2.Enabled = False
            Timer2.Enabled = False
        Else
            Call Würfeln()
        End If
    End Sub

    Sub SpielerdatenAnzeigen()
        Label1.Text = SpielerName(Reihe)
        Label2.Text = "Wurf: " & Würfe
        Label3.Text = "Summe: " & Summe(Reihe)
        ListBox1.Items.Clear()
        For i = 1 To Spieler + Gegner
            If Ausgeschieden(i) = False Then ListBox1.Items.Add(SpielerName(i) & ": " & Summe(i))
        Next i
    End Sub

    Sub Würfeln()
        Button1.Enabled = False
        Button2.Enabled = False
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
        Würfe = Würfe + 1
        Summe(Reihe) = Summe(Reihe) + Wurf
        Call SpielerdatenAnzeigen()

        ' Mit 15 oder mehr ist der Zug zu Ende.
        If Summe(Reihe) >= 15 Then
            Call NächsterSpieler()
        ElseIf Reihe <= Spieler Then
            Button1.Enabled = True
            Button2.Enabled = True
            Timer2.Enabled = False
        Else
            ' Der Computer würfelt unter 12 weiter, und auch solange er den bisher Besten nicht
            ' übertrifft (Gleichstand gewinnt der frühere Spieler).
            If Summe(Reihe) < 12 Or Summe(Reihe) <= BesteSumme() Then
                Call Würfeln()
            Else
                Call NächsterSpieler()
            End If
        End If
    End Sub

    Function BesteSumme() As Integer
        BesteSumme = 0
        For i = 1 To Reihe - 1
            If Ausgeschieden(i) = False And Summe(i) <= 15 And Summe(i) > BesteSumme Then BesteSumme = Summe(i)
        Next i
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Call Würfeln()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Button1.Enabled = False
        Button2.Enabled = False
        Call NächsterSpieler()
    End Sub

    Private Sub SpielQuinze_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub

    Sub Auswertung()
        Dim Best As Integer, BestWert As Integer, Wert As Integer
        Best = 0
        BestWert = -1000

        Timer1.Enabled = False
        Timer2.Enabled = False

        For i = 1 To Spieler + Gegner
            ' Bis 15 zählt die Summe selbst, darüber der negative Überschuss (16 = -1, 17 = -2),
            ' so dass jede gültige Summe jede überworfene schlägt. Nur ein echt besserer Wert
            ' übernimmt die Führung.
            If Summe(i) <= 15 Then Wert = Summe(i) Else Wert = 15 - Summe(i)
            If Ausgeschieden(i) = False And Wert > BestWert Then
                BestWert = Wert
                Best = i
            End If
        Next i

        ' Gewinner muss vor Close stehen, sonst bricht der Closing-Handler ab.
        Gewinner = Best
        MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
        Me.Close()
    End Sub
End Class
