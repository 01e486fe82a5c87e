''' <summary>
''' Hindernisrennen: Reihum würfelt jeder einmal und zieht so viele Felder vor, wie er Augen wirft. Die
''' Hindernisse auf Feld 7 und Feld 14 halten jeden an, der sie erreicht oder überqueren würde; wer auf
''' einem Hindernis steht, kommt nur mit einer 6 darüber und zieht dann 6 Felder weiter. Wer zuerst
''' das Ziel (Feld 20) erreicht, gewinnt. Nach 12 Runden gewinnt, wer am weitesten gekommen ist (bei
''' Gleichstand der vordere Platz).
''' </summary>
Public Class SpielHindernis
    Public Gewinner As Integer
    Public Spieler As Integer, Gegner As Integer
    Public SpielerName(15) As String
    Public SpielZeit As Integer
    Dim Reihe As Integer, Runde As Integer
    Dim xNeigung As Integer, xSchritt As Integer, Wurf As Integer
    Dim Feld(15) As Integer                                                             'Auf welchem Feld steht der Spieler?
    Const Ziel As Integer = 20
    Const Hindernis1 As Integer = 7, Hindernis2 As Integer = 14
    Const MaxRunden As Integer = 12

    Private Sub SpielHindernis_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Reihe 0, so that the first NächsterSpieler call moves to slot 1.
        Reihe = 0
        Runde = 1
        SpielZeit = 0
        Gewinner = 0
        For i = 1 To 15
            Feld(i) = 0
        Next i
        Call NächsterSpieler()
    End Sub

    Sub NächsterSpieler()
        Reihe = Reihe + 1
        If Reihe > Spieler + Gegner Then
            Reihe = 1
            Runde = Runde + 1
            If Runde > MaxRunden Then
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

    Function FeldText(Nr As Integer) As String
        If Feld(Nr) = Hindernis1 Or Feld(Nr) = Hindernis2 Then Return "Feld " & Feld(Nr) & " (Hindernis)"
        Return "Feld " & Feld(Nr)
    End Function

    Sub SpielerdatenAnzeigen()
        Dim Liste As String = ""
        Label1.Text = SpielerName(Reihe)
        Label2.Text = "Runde: " & Runde & " von " & MaxRunden
        Label3.Text = FeldText(Reihe) & " von " & Ziel
        For i = 1 To Spieler + Gegner
            Liste = Liste & SpielerName(i) & ": " & FeldText(i) & vbCrLf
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
        Dim Neu As Integer
        If Feld(Reihe) = Hindernis1 Or Feld(Reihe) = Hindernis2 Then
            ' Only a 6 jumps the obstacle: 7 + 6 = 13 and 14 + 6 = 20, the goal.
            If Wurf = 6 Then Feld(Reihe) = Feld(Reihe) + 6
        Else
            Neu = Feld(Reihe) + Wurf
            If Feld(Reihe) < Hindernis1 And Neu > Hindernis1 Then Neu = Hindernis1
            If Feld(Reihe) < Hindernis2 And Neu > Hindernis2 Then Neu = Hindernis2
            Feld(Reihe) = Neu
        End If

        If Feld(Reihe) >= Ziel Then
            Feld(Reihe) = Ziel
            Call SpielerdatenAnzeigen()
            MsgBox(SpielerName(Reihe) & " hat das Ziel erreicht.")
            Call SpielEnde(Reihe)
            Exit Sub
        End If
        Call NächsterSpieler()
    End Sub

    Sub Auswertung()
        Dim Best As Integer = 1
        Runde = MaxRunden
        ' Only a strictly further field takes the lead, so ties go to the lower slot.
        For i = 2 To Spieler + Gegner
            If Feld(i) > Feld(Best) Then Best = i
        Next i
        Call SpielEnde(Best)
    End Sub

    Sub SpielEnde(Nr As Integer)
        Timer1.Enabled = False
        Timer2.Enabled = False
        ' Gewinner is set before Close because the Closing handler cancels while it is 0.
        Gewinner = Nr
        Reihe = Nr
        Call SpielerdatenAnzeigen()
        MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Call Würfeln()
    End Sub

    Private Sub SpielHindernis_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub
End Class
