''' <summary>
''' Runs a dice round in which each position from 1 to Spieler+Gegner gets up to ten throws to roll
''' a 2, and the fewest throws wins. NächsterSpieler advances the shared counters Versuch and Reihe.
''' Human positions throw with Button2 and the others throw automatically. Timer1 then animates the
''' die and calls WurfAuswertung, which loops back into NächsterSpieler until Auswertung restarts
''' the round or closes it with a winner.
''' </summary>
Public Class SpielFilzlaus2
    Public Gewinner As Integer
    Public Spieler As Integer
    Public Gegner As Integer
    Public SpielerName(15) As String
    Dim Reihe As Integer
    Dim xNeigung As Integer
    Dim xSchritt As Integer
    Dim Wurf As Integer
    Public SpielZeit As Integer
    Dim Versuch As Integer
    Dim BestSpieler As Integer
    Dim BestVersuch As Integer
    Public Sub NächsterSpieler()
        ' Everything after Then runs only on the wrap: the eleventh call moves to the next
        ' position at throw 1. After the last position, control goes to Auswertung instead of the
        ' display.
        Versuch = Versuch + 1 : If Versuch = 11 Then Versuch = 1 : Reihe = Reihe + 1 : If Reihe > Spieler + Gegner Then Auswertung() : Exit Sub
        SpielerdatenAnzeigen()
        If Reihe <= Spieler Then
            Button2.Enabled = True
            Timer2.Enabled = False
        Else
            Button2.Enabled = False
            Timer2.Enabled = True
            PictureBox1.Left = 134
            PictureBox1.Top = 262
            ' Computer positions throw at once, and Timer2 counts here, while human positions wait
            ' for the click.
            xNeigung = Zufallszahl(-134, 134)
            xSchritt = 0
            Timer1.Enabled = True
        End If
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        xSchritt += 1
        Select Case xSchritt
            Case 1 To 26
                Wurf = Zufallszahl(1, 6)
                Dim altesBild As Drawing.Image = PictureBox1.Image
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\" & "Material\Würfel" & Wurf & ".jpg")
                If altesBild IsNot Nothing Then altesBild.Dispose()
                PictureBox1.Top -= 10
                ' The drift is spread over 26 ticks. With xNeigung 130, tick 13 gives 134 + 65 =
                ' 199, and tick 26 ends 130 pixels right after rising 260.
                PictureBox1.Left = 134 + (xNeigung / 26 * xSchritt)
            ' Ticks 27 to 36 only hold the last face before scoring.
            Case 37
                Timer1.Enabled = False
                WurfAuswertung()
        End Select
    End Sub
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        SpielZeit += 1
    End Sub
    Public Sub SpielerdatenAnzeigen()
        Label1.Text = SpielerName(Reihe)
        Label2.Text = "Wurf: " & Versuch
        If BestSpieler <> 0 Then
            Label4.Text = "Bestes Ergebnis: " & SpielerName(BestSpieler)
            Label5.Text = "Wurf: " & BestVersuch
        Else
            Label4.Text = ""
            Label5.Text = ""
        End If
    End Sub
    Public Sub WurfAuswertung()
        If Wurf = 2 Then
            ' BestVersuch starts at 11, so any 2 counts, and the strict comparison keeps the
            ' earlier position on a tie. Setting Versuch to 10 passes the turn on at the next
            ' call.
            If Versuch < BestVersuch Then
                BestVersuch = Versuch
                BestSpieler = Reihe
            End If
            Versuch = 10
        End If
        NächsterSpieler()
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
    Public Sub Auswertung()
        If BestSpieler = 0 Then
            MsgBox("Niemand hat eine »2« gewürfelt. Das Spiel wird noch einmal gespielt.")
            Reihe = 1
            Gewinner = 0
            Versuch = 0
            BestVersuch = 11
            BestSpieler = 0
            NächsterSpieler()
        Else
            Timer2.Enabled = False
            SpielerdatenAnzeigen()
            Gewinner = BestSpieler
            MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(BestSpieler))
            Me.Close()
        End If
    End Sub
    Private Sub SpielFilzlaus2_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Auswertung sets Gewinner before Close, so only a decided game closes.
        If Gewinner = 0 Then MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.") : e.Cancel = True
    End Sub

    Private Sub SpielFilzlaus2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Reihe = 1
        SpielZeit = 0
        Gewinner = 0
        Versuch = 0
        BestVersuch = 11
        BestSpieler = 0
        NächsterSpieler()
    End Sub
End Class
