' Knipsen: Zehn Runden lang knipst (würfelt) reihum jeder einmal, und die geknipsten Augen werden
' zu seiner Summe addiert. Nach zehn Runden gewinnt die höchste Summe, bei Gleichstand der frühere
' Spieler.
Public Class SpielKnipsen1
    Public Gewinner As Integer
    Public Spieler As Integer, Gegner As Integer
    Public SpielerName(15) As String
    Public SpielZeit As Integer
    Dim Reihe As Integer, Runde As Integer
    Dim xNeigung As Integer, xSchritt As Integer, Wurf As Integer
    Dim Summe(15) As Integer

    Private Sub SpielKnipsen1_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Reihe 0, damit der erste Aufruf von NächsterSpieler beim ersten Spieler beginnt.
        Reihe = 0
        Runde = 1
        SpielZeit = 0
        Gewinner = 0
        For i = 1 To 15
            Summe(i) = 0
        Next i
        Call NächsterSpieler()
    End Sub

    Sub NächsterSpieler()
        Reihe = Reihe + 1
        If Reihe > Spieler + Gegner Then
            Reihe = 1
            Runde = Runde + 1
            If Runde > 10 Then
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
        Label2.Text = "Runde: " & Runde
        Label3.Text = "Summe: " & Summe(Reihe)
        ListBox1.Items.Clear()
        For i = 1 To Spieler + Gegner
            ListBox1.Items.Add(SpielerName(i) & ": " & Summe(i))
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
        Summe(Reihe) = Summe(Reihe) + Wurf
        Call SpielerdatenAnzeigen()
        Call NächsterSpieler()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Call Würfeln()
    End Sub

    Private Sub SpielKnipsen1_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub

    Sub Auswertung()
        Timer1.Enabled = False
        Timer2.Enabled = False

        ' Nur eine echt höhere Summe übernimmt die Führung, so gewinnt bei Gleichstand der frühere
        ' Spieler. Gewinner muss vor Close stehen, sonst bricht der Closing-Handler ab.
        Gewinner = 1
        For i = 2 To Spieler + Gegner
            If Summe(i) > Summe(Gewinner) Then Gewinner = i
        Next i
        MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
        Me.Close()
    End Sub
End Class
