''' <summary>
''' Glückshaus (Haus vom Nikolaus Teil 2): Jeder beginnt mit 4 Chips. Das Glückshaus hat die Felder 1
''' bis 5; die 6 ist die Glückszahl. Reihum würfelt jeder einmal: Ist das gewürfelte Feld leer, legt
''' er einen Chip darauf; liegt dort ein Chip, nimmt er ihn sich. Mit der 6 nimmt er alle Chips aus
''' dem Haus. Das Spiel endet, sobald ein Spieler keine Chips mehr hat, spätestens nach 10 Runden.
''' Es gewinnt, wer die meisten Chips hat (bei Gleichstand der vordere Platz).
''' </summary>
Public Class SpielHaus2
    Public Gewinner As Integer
    Public Spieler As Integer, Gegner As Integer
    Public SpielerName(15) As String
    Public SpielZeit As Integer
    Dim Reihe As Integer, Runde As Integer
    Dim xNeigung As Integer, xSchritt As Integer, Wurf As Integer
    Dim Chips(15) As Integer
    Dim Haus(5) As Boolean                                                              'Liegt auf dem Feld ein Chip?
    Const MaxRunden As Integer = 10

    Private Sub SpielHaus2_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Reihe 0, so that the first NächsterSpieler call moves to slot 1.
        Reihe = 0
        Runde = 1
        SpielZeit = 0
        Gewinner = 0
        For i = 1 To 15
            Chips(i) = 4
        Next i
        For j = 1 To 5
            Haus(j) = False
        Next j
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

    Sub SpielerdatenAnzeigen()
        Dim Liste As String = "Glückshaus: "
        Label1.Text = SpielerName(Reihe)
        Label2.Text = "Runde: " & Runde & " von " & MaxRunden
        Label3.Text = "Chips: " & Chips(Reihe)
        ' The house as five fields, an occupied one shows its number: "1 _ 3 _ _".
        For j = 1 To 5
            If Haus(j) Then Liste = Liste & j & " " Else Liste = Liste & "_ "
        Next j
        Liste = Liste & vbCrLf
        For i = 1 To Spieler + Gegner
            Liste = Liste & SpielerName(i) & ": " & Chips(i) & " Chips" & vbCrLf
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
        If Wurf = 6 Then
            For j = 1 To 5
                If Haus(j) Then
                    Haus(j) = False
                    Chips(Reihe) = Chips(Reihe) + 1
                End If
            Next j
        ElseIf Haus(Wurf) Then
            Haus(Wurf) = False
            Chips(Reihe) = Chips(Reihe) + 1
        Else
            Haus(Wurf) = True
            Chips(Reihe) = Chips(Reihe) - 1
            If Chips(Reihe) = 0 Then
                Call SpielerdatenAnzeigen()
                MsgBox(SpielerName(Reihe) & " hat keine Chips mehr. Das Spiel ist zu Ende.")
                Call Auswertung()
                Exit Sub
            End If
        End If
        Call NächsterSpieler()
    End Sub

    Sub Auswertung()
        Dim Best As Integer = 1
        Timer1.Enabled = False
        Timer2.Enabled = False
        If Runde > MaxRunden Then Runde = MaxRunden
        ' Only strictly more chips take the lead, so ties go to the lower slot.
        For i = 2 To Spieler + Gegner
            If Chips(i) > Chips(Best) Then Best = i
        Next i
        ' Gewinner is set before Close because the Closing handler cancels while it is 0.
        Gewinner = Best
        Reihe = Best
        Call SpielerdatenAnzeigen()
        MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Call Würfeln()
    End Sub

    Private Sub SpielHaus2_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub
End Class
