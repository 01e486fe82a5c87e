''' <summary>
''' Tarnkappe: Reihum würfelt jeder in 5 Runden je einmal und zählt die Augen zusammen. Jeder spielt
''' unter der Tarnkappe: Die Summen werden verdeckt geführt und erst am Ende aufgedeckt. Wer eine 1
''' würfelt, verliert seine Tarnkappe, und seine Summe ist von da an offen zu sehen. Nach 5 Runden
''' gewinnt die höchste Summe (bei Gleichstand der vordere Platz).
''' </summary>
Public Class SpielTarnkappe
    Public Gewinner As Integer
    Public Spieler As Integer, Gegner As Integer
    Public SpielerName(15) As String
    Public SpielZeit As Integer
    Dim Reihe As Integer, Runde As Integer
    Dim xNeigung As Integer, xSchritt As Integer, Wurf As Integer
    Dim Summe(15) As Integer
    Dim Tarnkappe(15) As Boolean                                                        'Trägt der Spieler seine Tarnkappe noch?
    Dim Aufgedeckt As Boolean                                                           'Am Ende werden alle Summen gezeigt
    Const MaxRunden As Integer = 5

    Private Sub SpielTarnkappe_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Reihe 0, so that the first NächsterSpieler call moves to slot 1.
        Reihe = 0
        Runde = 1
        SpielZeit = 0
        Gewinner = 0
        Aufgedeckt = False
        For i = 1 To 15
            Summe(i) = 0
            Tarnkappe(i) = True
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

    Function SummeText(Nr As Integer) As String
        If Tarnkappe(Nr) And Not Aufgedeckt Then Return "unter der Tarnkappe"
        Return CStr(Summe(Nr))
    End Function

    Sub SpielerdatenAnzeigen()
        Dim Liste As String = ""
        Label1.Text = SpielerName(Reihe)
        Label2.Text = "Runde: " & Runde & " von " & MaxRunden
        Label3.Text = "Summe: " & SummeText(Reihe)
        For i = 1 To Spieler + Gegner
            Liste = Liste & SpielerName(i) & ": " & SummeText(i) & vbCrLf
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
        Summe(Reihe) = Summe(Reihe) + Wurf
        If Wurf = 1 And Tarnkappe(Reihe) Then
            Tarnkappe(Reihe) = False
            Call SpielerdatenAnzeigen()
            MsgBox(SpielerName(Reihe) & " hat eine 1 gewürfelt und verliert seine Tarnkappe.")
        End If
        Call NächsterSpieler()
    End Sub

    Sub Auswertung()
        Dim Best As Integer = 1
        Timer1.Enabled = False
        Timer2.Enabled = False
        ' Only a strictly higher sum takes the lead, so ties go to the lower slot.
        For i = 2 To Spieler + Gegner
            If Summe(i) > Summe(Best) Then Best = i
        Next i
        ' Gewinner is set before Close because the Closing handler cancels while it is 0.
        Gewinner = Best
        Reihe = Best
        Runde = MaxRunden
        Aufgedeckt = True
        Call SpielerdatenAnzeigen()
        MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Call Würfeln()
    End Sub

    Private Sub SpielTarnkappe_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub
End Class
