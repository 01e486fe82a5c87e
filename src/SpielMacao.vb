''' <summary>
''' Macao – Zwölf gewinnt!: Reihum würfelt jeder so oft er will (mindestens einmal) und zählt die
''' Augen zusammen. Wer über 12 kommt, ist verbrannt; wer genau 12 hat, hört auf. Es gewinnt, wer am
''' nächsten an 12 liegt. Liegen mehrere gleich (oder sind alle verbrannt), spielen diese ein Stechen;
''' nach dem vierten Stechen entscheidet der vordere Platz.
''' </summary>
Public Class SpielMacao
    Public Gewinner As Integer
    Public Spieler As Integer, Gegner As Integer
    Public SpielerName(15) As String
    Public SpielZeit As Integer
    Dim Reihe As Integer, Runde As Integer
    Dim xNeigung As Integer, xSchritt As Integer, Wurf As Integer
    Dim Summe(15) As Integer
    Dim Dabei(15) As Boolean                                                            'Spielt der Spieler in dieser Runde (noch) mit?
    Const MaxRunden As Integer = 5                                                      'Die erste Runde und höchstens vier Stechen

    Private Sub SpielMacao_Load(sender As Object, e As EventArgs) Handles Me.Load
        Runde = 1
        SpielZeit = 0
        Gewinner = 0
        For i = 1 To 15
            Dabei(i) = (i <= Spieler + Gegner)
        Next i
        Call NeueRunde()
    End Sub

    Sub NeueRunde()
        For i = 1 To 15
            Summe(i) = 0
        Next i
        ' Reihe 0, so that NächsterSpieler moves to the first player still in.
        Reihe = 0
        Call NächsterSpieler()
    End Sub

    Sub NächsterSpieler()
        Do
            Reihe = Reihe + 1
            If Reihe > Spieler + Gegner Then
                Call Rundenende()
                Exit Sub
            End If
        Loop Until Dabei(Reihe)

        Call SpielerdatenAnzeigen()

        If Reihe <= Spieler Then
            ' At least one throw: Aufhören is offered only after it.
            Button1.Enabled = True
            Button2.Enabled = False
            Timer2.Enabled = False
        Else
            Call Würfeln()
        End If
    End Sub

    Function SummeText(Nr As Integer) As String
        If Not Dabei(Nr) Then Return "-"
        If Summe(Nr) > 12 Then Return Summe(Nr) & " (verbrannt)"
        Return CStr(Summe(Nr))
    End Function

    Sub SpielerdatenAnzeigen()
        Dim Liste As String = ""
        Label1.Text = SpielerName(Reihe)
        If Runde = 1 Then Label2.Text = "Runde: 1" Else Label2.Text = "Stechen: " & (Runde - 1)
        Label3.Text = "Summe: " & SummeText(Reihe)
        For i = 1 To Spieler + Gegner
            Liste = Liste & SpielerName(i) & ": " & SummeText(i) & vbCrLf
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

    ' The best sum of 12 or less reached so far in this round, 0 if there is none.
    Function BesteSumme() As Integer
        Dim Best As Integer = 0
        For i = 1 To Spieler + Gegner
            If Dabei(i) And Summe(i) <= 12 And Summe(i) > Best Then Best = Summe(i)
        Next i
        Return Best
    End Function

    Sub Wurfauswertung()
        Summe(Reihe) = Summe(Reihe) + Wurf
        Call SpielerdatenAnzeigen()

        If Summe(Reihe) > 12 Then
            MsgBox(SpielerName(Reihe) & " hat " & Summe(Reihe) & " und ist verbrannt.")
            Call NächsterSpieler()
        ElseIf Summe(Reihe) = 12 Then
            Call NächsterSpieler()
        ElseIf Reihe <= Spieler Then
            Button1.Enabled = True
            Button2.Enabled = True
            Timer2.Enabled = False
        ElseIf Summe(Reihe) < 9 Or Summe(Reihe) < BesteSumme() Then
            ' The computer goes on below 9, or while someone before it lies ahead.
            Call Würfeln()
        Else
            Call NächsterSpieler()
        End If
    End Sub

    Sub Rundenende()
        Dim Best As Integer, Anzahl As Integer, Erster As Integer, Namen As String = ""

        Best = BesteSumme()
        ' With everyone burnt, all who played this round play again; otherwise only the best.
        For i = 1 To Spieler + Gegner
            If Dabei(i) And (Best = 0 Or Summe(i) = Best) Then
                Anzahl = Anzahl + 1
                If Erster = 0 Then Erster = i
                Namen = Namen & vbCrLf & SpielerName(i)
            Else
                Dabei(i) = False
            End If
        Next i

        If Anzahl = 1 Or Runde >= MaxRunden Then
            Timer1.Enabled = False
            Timer2.Enabled = False
            ' Gewinner is set before Close because the Closing handler cancels while it is 0.
            Gewinner = Erster
            Reihe = Erster
            Call SpielerdatenAnzeigen()
            MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
            Me.Close()
            Exit Sub
        End If

        If Best = 0 Then
            MsgBox("Alle sind verbrannt. Die Runde wird wiederholt.")
        Else
            MsgBox("Gleichstand mit " & Best & ". Ins Stechen gehen:" & Namen)
        End If
        Runde = Runde + 1
        Call NeueRunde()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Call Würfeln()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Button1.Enabled = False
        Button2.Enabled = False
        Call NächsterSpieler()
    End Sub

    Private Sub SpielMacao_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub
End Class
