' Runs a dice round in which human seats 1 to Spieler, then computer seats up to Spieler plus
' Gegner, each throw up to ten times, and the seat whose 1 comes in the fewest throws wins.
' NächsterSpieler advances the shared Reihe and Versuch counters and either waits for Button2 or
' starts the throw itself. Timer1 animates each throw and passes the final face to WurfAuswertung,
' which loops back to NächsterSpieler. After the last seat, Auswertung either restarts the round
' or sets Gewinner and closes the form.
Imports System.ComponentModel

Public Class SpielFilzlaus1

    Public Gewinner As Integer
    Public Spieler As Integer
    Public Gegner As Integer
    Public SpielerName(15) As String

    Private Reihe As Integer
    Private xNeigung As Integer
    Private xSchritt As Integer
    Private Wurf As Integer

    Public SpielZeit As Integer
    Private Versuch As Integer
    Private BestSpieler As Integer
    Private BestVersuch As Integer

    Private Sub SpielFilzlaus_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Reihe = 1 : SpielZeit = 0 : Gewinner = 0
        ' BestVersuch starts at 11, above any throw number from 1 to 10, so the first 1 rolled
        ' always becomes the best.
        Versuch = 0 : BestVersuch = 11 : BestSpieler = 0
        NächsterSpieler()

    End Sub

    Public Sub NächsterSpieler()

        Versuch += 1

        ' Ten used throws roll over to the next seat at throw 1, and the round is evaluated once
        ' every seat has played.
        If Versuch = 11 Then

            Versuch = 1 : Reihe += 1
            If Reihe > Spieler + Gegner Then Auswertung() : Exit Sub

        End If

        SpielerdatenAnzeigen()

        If Reihe <= Spieler Then

            Button2.Enabled = True
            Timer2.Enabled = False

        Else

            Button2.Enabled = False
            Timer2.Enabled = True
            PictureBox1.Left = 134
            PictureBox1.Top = 262
            xNeigung = Allgemein.Zufallszahl(-134, 134)
            xSchritt = 0
            Timer1.Enabled = True

        End If

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        xSchritt += 1

        ' Ticks 1 to 26 move the die; for example, with xNeigung 52 at step 13, Left is 134 + 52 /
        ' 26 * 13 = 160, and Top falls by 260 pixels in total.
        Select Case xSchritt

            Case 1 To 26
                Wurf = Allgemein.Zufallszahl(1, 6)
                Dim altesBild As Drawing.Image = PictureBox1.Image
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf & ".jpg")
                If altesBild IsNot Nothing Then altesBild.Dispose()
                PictureBox1.Top -= 10
                PictureBox1.Left = 134 + xNeigung / 26 * xSchritt

            ' Ticks 27 to 36 match no case, so the last face stays visible briefly before it is
            ' scored.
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

        If Wurf = 1 Then

            ' The comparison is strict, so an equal throw count leaves the earlier seat as best.
            If Versuch < BestVersuch Then

                BestVersuch = Versuch
                BestSpieler = Reihe
                ' Setting Versuch to 10 makes the next increment reach 11, which ends this seat's
                ' turn.
                Versuch = 10

            End If

        End If

        NächsterSpieler()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Button2.Enabled = False
        PictureBox1.Left = 134
        PictureBox1.Top = 262
        xNeigung = Allgemein.Zufallszahl(-134, 134)
        xSchritt = 0
        Timer1.Enabled = True
        Timer2.Enabled = True

    End Sub

    Public Sub Auswertung()

        If BestSpieler = 0 Then

            MsgBox("Niemand hat eine »1« gewürfelt. Das Spiel wird noch einmal gespielt.")
            Reihe = 1 : Gewinner = 0
            Versuch = 0 : BestVersuch = 11 : BestSpieler = 0
            NächsterSpieler()

        Else

            Timer2.Enabled = False
            SpielerdatenAnzeigen()
            Gewinner = BestSpieler
            MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(BestSpieler))
            Me.Close()

        End If

    End Sub

    Private Sub SpielFilzlaus_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Auswertung sets Gewinner before calling Me.Close, so only that close is let through.
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If

    End Sub

    Private Sub GroupBox2_Enter(sender As Object, e As EventArgs) Handles GroupBox2.Enter

    End Sub

End Class
