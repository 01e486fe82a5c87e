Public Class Spiel1x1
    Public Gewinner As Integer                                          'Die Positionsnummer des Spielgewinners
    Public Spieler As Integer, Gegner As Integer
    Public SpielerName(15) As String
    Public SpielZeit As Integer
    Dim Reihe As Integer                                                'Die Spielerposition, die gerade an der Reihe ist
    Dim xNeigung1 As Integer, xNeigung2 As Integer, xNeigung3 As Integer, xSchritt As Integer
    Dim Wurf1 As Integer, Wurf2 As Integer, Wurf3 As Integer
    Dim Punkte(15) As Integer                                           'Das Ergebnis des Wurfs jedes Spielers
    Dim Dabei(15) As Boolean                                            'Wer in der laufenden Runde würfelt (nach Gleichstand nur die Besten)
    Dim Runde As Integer

    Private Sub Spiel1x1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Starts at 0 so the first NächsterSpieler call lands on player 1.
        Reihe = 0
        SpielZeit = 0
        Gewinner = 0
        Runde = 1
        For i = 1 To 15
            Punkte(i) = 0
            Dabei(i) = (i <= Spieler + Gegner)
        Next
        NächsterSpieler()
    End Sub

    'Geht auf den nächsten Spieler weiter, der in dieser Runde noch würfelt
    Sub NächsterSpieler()
        Do
            Reihe += 1
            If Reihe > Spieler + Gegner Then                            'Jeder hatte seinen Wurf
                RundenAuswertung()
                Exit Sub
            End If
        Loop Until Dabei(Reihe)
        SpielerdatenAnzeigen()
        If Reihe <= Spieler Then
            Button1.Enabled = True
            Timer2.Enabled = False
        Else
            Würfeln()
        End If
    End Sub

    Sub SpielerdatenAnzeigen()
        Label1.Text = SpielerName(Reihe)
        Label2.Text = IIf(Runde = 1, "Runde: 1", "Stechen: " & Runde - 1)
        Label3.Text = "Ergebnis: " & Punkte(Reihe)
        Label4.Text = ""
        For i = 1 To Spieler + Gegner
            Label4.Text &= SpielerName(i) & ": " & Punkte(i) & IIf(Dabei(i), "", " (raus)") & vbCrLf
        Next
    End Sub

    Sub Würfeln()
        Button1.Enabled = False
        Timer2.Enabled = True
        PictureBox1.Left = 96
        PictureBox1.Top = 262
        PictureBox2.Left = 134
        PictureBox2.Top = 262
        PictureBox3.Left = 172
        PictureBox3.Top = 262
        ' Each die ends with Left between 0 and 268, inside the 300-wide table.
        xNeigung1 = Zufallszahl(-96, 172)
        xNeigung2 = Zufallszahl(-134, 134)
        xNeigung3 = Zufallszahl(-172, 96)
        xSchritt = 0
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        xSchritt += 1
        ' Steps 1 to 26 roll the dice, 27 to 36 rest, step 37 scores the faces of step 26.
        Select Case xSchritt
            Case 1 To 26
                Wurf1 = Zufallszahl(1, 6)
                If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf1 & ".jpg")
                PictureBox1.Top -= 10
                PictureBox1.Left = 96 + xNeigung1 / 26 * xSchritt
                Wurf2 = Zufallszahl(1, 6)
                If PictureBox2.Image IsNot Nothing Then PictureBox2.Image.Dispose()
                PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf2 & ".jpg")
                PictureBox2.Top -= 8
                PictureBox2.Left = 134 + xNeigung2 / 26 * xSchritt
                Wurf3 = Zufallszahl(1, 6)
                If PictureBox3.Image IsNot Nothing Then PictureBox3.Image.Dispose()
                PictureBox3.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf3 & ".jpg")
                PictureBox3.Top -= 6
                PictureBox3.Left = 172 + xNeigung3 / 26 * xSchritt
            Case 37
                Timer1.Enabled = False
                WurfAuswertung()
        End Select
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        SpielZeit += 1
    End Sub

    'Die Augen der beiden weißen Würfel werden addiert und mit dem grauen Würfel (PictureBox3) malgenommen
    Sub WurfAuswertung()
        Punkte(Reihe) = (Wurf1 + Wurf2) * Wurf3
        SpielerdatenAnzeigen()
        NächsterSpieler()
    End Sub

    'Das höchste Ergebnis gewinnt; bei Gleichstand würfeln nur die Besten noch einmal
    Sub RundenAuswertung()
        Dim Best As Integer = -1, Anzahl As Integer = 0, Sieger As Integer = 0
        For i = 1 To Spieler + Gegner
            If Dabei(i) AndAlso Punkte(i) > Best Then
                Best = Punkte(i)
                Anzahl = 0
            End If
            If Dabei(i) AndAlso Punkte(i) = Best Then
                Anzahl += 1
                Sieger = i
            End If
        Next
        If Anzahl = 1 Then
            Timer2.Enabled = False
            ' Gewinner must be set before Close, or the Closing handler cancels it.
            Gewinner = Sieger
            Reihe = Sieger
            SpielerdatenAnzeigen()
            MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
            Me.Close()
        Else
            For i = 1 To Spieler + Gegner
                Dabei(i) = Dabei(i) AndAlso Punkte(i) = Best
                If Dabei(i) Then Punkte(i) = 0
            Next
            MsgBox("Gleichstand mit " & Best & ": Die Besten würfeln noch einmal.")
            Runde += 1
            Reihe = 0
            NächsterSpieler()
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Würfeln()
    End Sub

    Private Sub Spiel1x1_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub
End Class
