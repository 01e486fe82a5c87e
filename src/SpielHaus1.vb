''' <summary>
''' Häuser würfeln (Haus vom Nikolaus Teil 1): Reihum würfelt jeder einmal. Jede Zahl von 1 bis 6 ist
''' ein Teil seines Hauses; wer eine Zahl wirft, die ihm noch fehlt, baut diesen Teil. Wer zuerst alle
''' sechs Teile hat, gewinnt sofort. Nach 10 Runden gewinnt, wer die meisten Teile hat (bei
''' Gleichstand der vordere Platz).
''' </summary>
Public Class SpielHaus1
    Public Gewinner As Integer
    Public Spieler As Integer, Gegner As Integer
    Public SpielerName(15) As String
    Public SpielZeit As Integer
    Dim Reihe As Integer, Runde As Integer
    Dim xNeigung As Integer, xSchritt As Integer, Wurf As Integer
    Dim Teil(15, 6) As Boolean                                                          'Welche Teile des Hauses hat der Spieler schon gebaut?
    Dim Teile(15) As Integer                                                            'Wie viele Teile sind es?
    Const MaxRunden As Integer = 10

    Private Sub SpielHaus1_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Reihe 0, so that the first NächsterSpieler call moves to slot 1.
        Reihe = 0
        Runde = 1
        SpielZeit = 0
        Gewinner = 0
        For i = 1 To 15
            Teile(i) = 0
            For j = 1 To 6
                Teil(i, j) = False
            Next j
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

    ' The house as six places, a built part shows its number: "1 2 _ 4 _ _".
    Function Haus(Nr As Integer) As String
        Dim s As String = ""
        For j = 1 To 6
            If Teil(Nr, j) Then s = s & j & " " Else s = s & "_ "
        Next j
        Return s
    End Function

    Sub SpielerdatenAnzeigen()
        Dim Liste As String = ""
        Label1.Text = SpielerName(Reihe)
        Label2.Text = "Runde: " & Runde & " von " & MaxRunden
        Label3.Text = "Haus: " & Haus(Reihe)
        For i = 1 To Spieler + Gegner
            Liste = Liste & SpielerName(i) & ": " & Haus(i) & vbCrLf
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
        If Not Teil(Reihe, Wurf) Then
            Teil(Reihe, Wurf) = True
            Teile(Reihe) = Teile(Reihe) + 1
            If Teile(Reihe) = 6 Then
                Call SpielerdatenAnzeigen()
                MsgBox(SpielerName(Reihe) & " hat sein Haus fertig gebaut.")
                Call SpielEnde(Reihe)
                Exit Sub
            End If
        End If
        Call NächsterSpieler()
    End Sub

    Sub Auswertung()
        Dim Best As Integer = 1
        Runde = MaxRunden
        ' Only strictly more parts take the lead, so ties go to the lower slot.
        For i = 2 To Spieler + Gegner
            If Teile(i) > Teile(Best) Then Best = i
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

    Private Sub SpielHaus1_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub
End Class
