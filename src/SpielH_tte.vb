''' <summary>
''' Hüttenspiel: Jeder hat die Zahlen 1 bis 5 in seiner Reihe, die 6 ist die Hütte. Reihum würfelt
''' jeder einmal; wirft er eine Zahl, die noch in seiner Reihe steht, tilgt er sie. Wirft er die Hütte,
''' hat er die zuletzt getilgte Zahl wieder in seine Reihe aufzunehmen. Wem es zuerst gelingt, alle
''' Zahlen zu tilgen, der hat gewonnen. Nach 10 Runden gewinnt, wer die wenigsten Zahlen übrig hat
''' (bei Gleichstand der vordere Platz).
''' </summary>
Public Class SpielHütte
    Public Gewinner As Integer
    Public Spieler As Integer, Gegner As Integer
    Public SpielerName(15) As String
    Public SpielZeit As Integer
    Dim Reihe As Integer, Runde As Integer
    Dim xNeigung As Integer, xSchritt As Integer, Wurf As Integer
    Dim Getilgt(15, 5) As Integer                                                       'Die getilgten Zahlen eines Spielers in der Reihenfolge des Tilgens
    Dim Anzahl(15) As Integer                                                           'Wie viele Zahlen hat der Spieler schon getilgt?
    Const MaxRunden As Integer = 10

    Private Sub SpielHütte_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Reihe 0, so that the first NächsterSpieler call moves to slot 1.
        Reihe = 0
        Runde = 1
        SpielZeit = 0
        Gewinner = 0
        For i = 1 To 15
            Anzahl(i) = 0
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

    Function IstGetilgt(Nr As Integer, Zahl As Integer) As Boolean
        For j = 1 To Anzahl(Nr)
            If Getilgt(Nr, j) = Zahl Then Return True
        Next j
        Return False
    End Function

    ' The row with struck numbers shown as "x": "1 x 3 x 5".
    Function ReiheText(Nr As Integer) As String
        Dim s As String = ""
        For Zahl = 1 To 5
            If IstGetilgt(Nr, Zahl) Then s = s & "x " Else s = s & Zahl & " "
        Next Zahl
        Return s
    End Function

    Sub SpielerdatenAnzeigen()
        Dim Liste As String = ""
        Label1.Text = SpielerName(Reihe)
        Label2.Text = "Runde: " & Runde & " von " & MaxRunden
        Label3.Text = "Reihe: " & ReiheText(Reihe)
        For i = 1 To Spieler + Gegner
            Liste = Liste & SpielerName(i) & ": " & ReiheText(i) & vbCrLf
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
            ' The Hütte takes back the number struck last; with nothing struck it costs nothing.
            If Anzahl(Reihe) > 0 Then Anzahl(Reihe) = Anzahl(Reihe) - 1
        ElseIf Not IstGetilgt(Reihe, Wurf) Then
            Anzahl(Reihe) = Anzahl(Reihe) + 1
            Getilgt(Reihe, Anzahl(Reihe)) = Wurf
            If Anzahl(Reihe) = 5 Then
                Call SpielerdatenAnzeigen()
                MsgBox(SpielerName(Reihe) & " hat alle Zahlen getilgt.")
                Call SpielEnde(Reihe)
                Exit Sub
            End If
        End If
        Call NächsterSpieler()
    End Sub

    Sub Auswertung()
        Dim Best As Integer = 1
        Runde = MaxRunden
        ' Only strictly more struck numbers take the lead, so ties go to the lower slot.
        For i = 2 To Spieler + Gegner
            If Anzahl(i) > Anzahl(Best) Then Best = i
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

    Private Sub SpielHütte_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub
End Class
