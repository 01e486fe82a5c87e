''' <summary>
''' Runs a dice race between human players and computer opponents, who share one count of rolled
''' ones; the roll that brings the count to 42 wins. NächsterSpieler moves the turn on and either
''' waits for a human click on Button2 or starts the animation itself. Timer1 animates each throw
''' and then calls WurfAuswertung, which either grants another throw or calls NächsterSpieler again.
''' Timer2 counts SpielZeit only while a throw or computer turn runs. Reaching 21 gives the current
''' player the bonus.
''' </summary>
Public Class SpielMarathon
    Public Gewinner As Integer
    Public Spieler As Integer
    Public Gegner As Integer
    Public SpielerName(15) As String
    Dim Reihe As Integer, xNeigung As Integer, xSchritt As Integer, Wurf As Integer
    Public SpielZeit As Integer
    Dim Versuch As Integer, Belohnung As Integer, Bonus As Integer

    Public Sub NächsterSpieler()
        Reihe = Reihe + 1
        ' Turns wrap around: with 2 players and 3 opponents, Reihe goes 1 to 5 and then back to 1.
        If (Reihe > Spieler + Gegner) Then
            Reihe = 1
        End If
        Belohnung = 0
        SpielerdatenAnzeigen()
        ' Seats 1 to Spieler are human and wait for Button2. Later seats are computer opponents
        ' that throw automatically.
        If (Reihe <= Spieler) Then
            Button2.Enabled = True
            Timer2.Enabled = False
        Else
            Button2.Enabled = False
            Timer2.Enabled = True
            PictureBox1.Left = 134
            PictureBox1.Top = 262
            xNeigung = Zufallszahl(-134, 134)
            xSchritt = 0
            Timer1.Enabled = True
        End If
    End Sub
    Public Sub SpielerdatenAnzeigen()
        Label1.Text = SpielerName(Reihe)
        Label2.Text = "Eins: " & Versuch
        If (Bonus <> 0) Then
            Label3.Text = "Belohnung: " & SpielerName(Bonus)
        Else
            Label3.Text = ""
        End If
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        xSchritt = xSchritt + 1
        Select Case xSchritt
            Case 1 To 26
                Wurf = Zufallszahl(1, 6)
                Dim altesBild As Drawing.Image = PictureBox1.Image
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf & ".jpg")
                ' The old image is disposed only after the new one is shown, so the box always
                ' holds a valid image.
                If altesBild IsNot Nothing Then altesBild.Dispose()
                PictureBox1.Top = PictureBox1.Top - 10
                ' The die drifts in a straight line toward 134 + xNeigung. With xNeigung = 52,
                ' tick 13 gives 134 + 52 / 26 * 13 = 160.
                PictureBox1.Left = 134 + xNeigung / 26 * xSchritt
            ' Ticks 27 to 36 do nothing, which leaves the last face visible before it is scored.
            Case 37
                Timer1.Enabled = False
                Call WurfAuswertung()
        End Select
    End Sub
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        SpielZeit = SpielZeit + 1
    End Sub
    Public Sub WurfAuswertung()
        If (Wurf = 1) Then
            Versuch = Versuch + 1
        End If
        Call SpielerdatenAnzeigen()
        ' Bonus = 0 makes sure only the first player to reach 21 gets the bonus.
        If (Versuch = 21 And Bonus = 0) Then
            MsgBox(SpielerName(Reihe) & " darf ab der 40. Eins dreimal würfeln.")
            Bonus = Reihe
        End If
        If (Versuch = 42) Then
            Timer2.Enabled = False
            Call SpielerdatenAnzeigen()
            Gewinner = Reihe
            MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Reihe))
            Me.Close()
        Else
            Call SpielerdatenAnzeigen()
            ' Belohnung is reset on each NächsterSpieler, so the bonus holder gets up to three
            ' repeat throws per turn once the count is 40 or more.
            If (Versuch >= 40 And Bonus = Reihe And Belohnung < 3) Then
                Belohnung = Belohnung + 1
                If (Reihe <= Spieler) Then
                    Button2.Enabled = True
                    Timer2.Enabled = False
                Else
                    Button2.Enabled = False
                    Timer2.Enabled = True
                    PictureBox1.Left = 134
                    PictureBox1.Top = 262
                    xNeigung = Zufallszahl(-134, 134)
                    xSchritt = 0
                    Timer1.Enabled = True
                End If
            Else
                Call NächsterSpieler()
            End If
        End If
    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Button2.Enabled = False
        PictureBox1.Left = 134
        PictureBox1.Top = 262
        xNeigung = Zufallszahl(-134, 134)
        xSchritt = 0
        Timer1.Enabled = True
        Timer2.Enabled = True
    End Sub


    Private Sub SpielMarathon_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Reihe = 0
        SpielZeit = 0
        Gewinner = 0
        Bonus = 0
        Versuch = 0
        Call NächsterSpieler()
    End Sub
    Private Sub SpielMarathon_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If (Gewinner = 0) Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            ' Closing is refused until WurfAuswertung sets Gewinner, which is always 1 or more.
            e.Cancel = 1
        End If
    End Sub

End Class
