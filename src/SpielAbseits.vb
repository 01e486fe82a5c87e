''' <summary>
''' Abseits: Es werden 3 Runden gespielt. Zu Beginn jeder Runde wird die Abseitszahl ausgewürfelt.
''' In seinem Zug würfelt jeder so oft er will und zählt die Augen zusammen. Wirft er die Abseitszahl,
''' steht er im Abseits: Die Augen dieses Zuges zählen nicht, und der Nächste ist dran. Hört er vorher
''' auf, werden sie ihm gutgeschrieben. Nach 3 Runden gewinnt, wer die meisten Punkte hat (bei
''' Gleichstand der vordere Platz).
''' </summary>
Public Class SpielAbseits
    Public Gewinner As Integer
    Public Spieler As Integer, Gegner As Integer
    Public SpielerName(15) As String
    Public SpielZeit As Integer
    Dim Reihe As Integer, Runde As Integer
    Dim xNeigung As Integer, xSchritt As Integer, Wurf As Integer
    Dim Punkte(15) As Integer
    Dim ZugPunkte As Integer                                                            'Die Augen des laufenden Zuges
    Dim Abseitszahl As Integer                                                          '0, solange sie noch ausgewürfelt wird
    Const MaxRunden As Integer = 3

    Private Sub SpielAbseits_Load(sender As Object, e As EventArgs) Handles Me.Load
        Runde = 1
        SpielZeit = 0
        Gewinner = 0
        For i = 1 To 15
            Punkte(i) = 0
        Next i
        Call AbseitszahlWürfeln()
    End Sub

    ' The first roll of each round belongs to nobody and only sets the Abseitszahl.
    Sub AbseitszahlWürfeln()
        Reihe = 0
        Abseitszahl = 0
        ZugPunkte = 0
        Label1.Text = ""
        Label2.Text = "Runde: " & Runde & " von " & MaxRunden
        Label3.Text = "Abseitszahl wird ausgewürfelt"
        Label4.Text = ""
        Button2.Enabled = False
        Call Würfeln()
    End Sub

    Sub NächsterSpieler()
        ZugPunkte = 0
        Reihe = Reihe + 1
        If Reihe > Spieler + Gegner Then
            Runde = Runde + 1
            If Runde > MaxRunden Then
                Call Auswertung()
            Else
                Call AbseitszahlWürfeln()
            End If
            Exit Sub
        End If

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
        Dim Liste As String = "Abseitszahl: " & Abseitszahl & vbCrLf
        Label1.Text = SpielerName(Reihe)
        Label2.Text = "Runde: " & Runde & " von " & MaxRunden
        Label3.Text = "Punkte: " & Punkte(Reihe) & "  Zug: " & ZugPunkte
        For i = 1 To Spieler + Gegner
            Liste = Liste & SpielerName(i) & ": " & Punkte(i) & vbCrLf
        Next i
        Label4.Text = Liste
    End Sub

    Sub Würfeln()
        Button1.Enabled = False
        Button2.Enabled = False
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
        If Abseitszahl = 0 Then
            Abseitszahl = Wurf
            MsgBox("In Runde " & Runde & " ist die " & Abseitszahl & " die Abseitszahl.")
            Call NächsterSpieler()
            Exit Sub
        End If

        If Wurf = Abseitszahl Then
            ZugPunkte = 0
            Call SpielerdatenAnzeigen()
            MsgBox(SpielerName(Reihe) & " steht im Abseits. Die Punkte dieses Zuges zählen nicht.")
            Call NächsterSpieler()
            Exit Sub
        End If

        ZugPunkte = ZugPunkte + Wurf
        Call SpielerdatenAnzeigen()
        If Reihe <= Spieler Then
            Button1.Enabled = True
            Button2.Enabled = True
            Timer2.Enabled = False
        ElseIf ZugPunkte >= 10 Then
            ' The computer banks once its turn holds 10 points or more.
            Call Aufhören()
        Else
            Call Würfeln()
        End If
    End Sub

    Sub Aufhören()
        Punkte(Reihe) = Punkte(Reihe) + ZugPunkte
        Call NächsterSpieler()
    End Sub

    Sub Auswertung()
        Dim Best As Integer = 1
        Timer1.Enabled = False
        Timer2.Enabled = False
        ' Only strictly more points take the lead, so ties go to the lower slot.
        For i = 2 To Spieler + Gegner
            If Punkte(i) > Punkte(Best) Then Best = i
        Next i
        ' Gewinner is set before Close because the Closing handler cancels while it is 0.
        Gewinner = Best
        Reihe = Best
        Runde = MaxRunden
        Call SpielerdatenAnzeigen()
        MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Call Würfeln()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Button1.Enabled = False
        Button2.Enabled = False
        Call Aufhören()
    End Sub

    Private Sub SpielAbseits_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub
End Class
