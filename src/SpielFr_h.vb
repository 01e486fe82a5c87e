''' <summary>
''' Früh verliert: Jede Runde würfelt jeder, der noch im Spiel ist, einmal. Wer die niedrigste Zahl
''' der Runde wirft, scheidet aus; haben mehrere sie geworfen, verliert, wer sie früher geworfen hat.
''' Wer als Letzter übrig bleibt, gewinnt.
''' </summary>
Public Class SpielFrüh
    Public Gewinner As Integer
    Public Spieler As Integer, Gegner As Integer
    Public SpielerName(15) As String
    Public SpielZeit As Integer
    Dim Reihe As Integer, Runde As Integer
    Dim xNeigung As Integer, xSchritt As Integer, Wurf As Integer
    Dim Raus(15) As Boolean                                                             'Schon ausgeschieden?
    Dim RundenWurf(15) As Integer                                                       'Wurf dieser Runde, 0 = noch nicht gewürfelt
    Dim Verlierer As Integer, VerliererWurf As Integer                                  'Wer in dieser Runde bisher am niedrigsten (und am frühesten) geworfen hat

    Private Sub SpielFrüh_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Reihe 0, so that the first NächsterSpieler call moves to slot 1.
        Reihe = 0
        Runde = 1
        SpielZeit = 0
        Gewinner = 0
        For i = 1 To 15
            Raus(i) = False
        Next i
        Call RundeVorbereiten()
        Call NächsterSpieler()
    End Sub

    Sub RundeVorbereiten()
        For i = 1 To 15
            RundenWurf(i) = 0
        Next i
        Verlierer = 0
        VerliererWurf = 7
    End Sub

    Sub NächsterSpieler()
        ' Skips players who are out; after the last slot the round is evaluated.
        Do
            Reihe = Reihe + 1
            If Reihe > Spieler + Gegner Then
                Call Rundenende()
                Exit Sub
            End If
        Loop While Raus(Reihe)

        Call SpielerdatenAnzeigen()

        If Reihe <= Spieler Then
            Button1.Enabled = True
            Timer2.Enabled = False
        Else
            Call Würfeln()
        End If
    End Sub

    Sub SpielerdatenAnzeigen()
        Dim Liste As String = ""
        Label1.Text = SpielerName(Reihe)
        Label2.Text = "Runde: " & Runde
        If VerliererWurf < 7 Then Label3.Text = "Niedrigster Wurf: " & VerliererWurf Else Label3.Text = "Niedrigster Wurf: -"
        For i = 1 To Spieler + Gegner
            Liste = Liste & SpielerName(i) & ": "
            If Raus(i) Then
                Liste = Liste & "ausgeschieden"
            ElseIf RundenWurf(i) > 0 Then
                Liste = Liste & RundenWurf(i)
            End If
            Liste = Liste & vbCrLf
        Next i
        Label4.Text = Liste
    End Sub

    Sub Würfeln()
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
        ' Ticks 1 to 26 lift the die and show random faces, ticks 27 to 36 keep the last face,
        ' tick 37 scores it.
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
        RundenWurf(Reihe) = Wurf
        ' Only a strictly lower throw takes over, so of equal lowest throws the earlier one loses.
        If Wurf < VerliererWurf Then
            VerliererWurf = Wurf
            Verlierer = Reihe
        End If
        Call NächsterSpieler()
    End Sub

    Sub Rundenende()
        Dim Übrig As Integer, Letzter As Integer

        Reihe = Verlierer
        Call SpielerdatenAnzeigen()
        MsgBox(SpielerName(Verlierer) & " hat mit einer " & VerliererWurf & " am niedrigsten gewürfelt und scheidet aus.")
        Raus(Verlierer) = True

        For i = 1 To Spieler + Gegner
            If Not Raus(i) Then
                Übrig = Übrig + 1
                Letzter = i
            End If
        Next i

        ' One player leaves each round, so the game ends after Spieler + Gegner - 1 rounds.
        If Übrig = 1 Then
            Timer1.Enabled = False
            Timer2.Enabled = False
            Gewinner = Letzter
            Reihe = Letzter
            Call SpielerdatenAnzeigen()
            MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
            Me.Close()
            Exit Sub
        End If

        Runde = Runde + 1
        Reihe = 0
        Call RundeVorbereiten()
        Call NächsterSpieler()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Call Würfeln()
    End Sub

    Private Sub SpielFrüh_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub
End Class
