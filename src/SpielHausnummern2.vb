''' <summary>
''' Runs a dice game in which each seat fills a three-digit house number one throw at a time over
''' three rounds, and the lowest number wins. Human seats come first, then computer opponents. Load
''' clears the numbers and calls NächsterSpieler, which advances the shared seat index Reihe and
''' either waits for Button2 or starts a computer throw itself. Timer1 animates the throw and hands
''' off to WurfAuswertung, which lets a human pick a free digit through the labels or places it by
''' rule; both paths return to NächsterSpieler. After the third round SpielAuswertung sets Gewinner,
''' which also allows the form to close.
''' </summary>
Public Class SpielHausnummern2
    Public Gewinner As Integer
    Public Spieler As Integer
    Public Gegner As Integer
    Public SpielerName(15) As String
    Dim Reihe As Integer
    Dim xNeigung As Integer
    Dim xSchritt As Integer
    Dim Wurf As Integer
    Public SpielZeit As Integer
    Dim Hausnummer(15) As String
    Dim Durchgang As Integer

    Sub NächsterSpieler()
        ' Seats 1 to Spieler are humans and the rest are opponents; wrapping past the last seat
        ' starts a new round, and reaching round 4 means every seat has placed three digits, so
        ' the game is scored instead.
        Reihe += 1
        If Reihe > Spieler + Gegner Then
            Reihe = 1
            Durchgang += 1
            If Durchgang = 4 Then
                SpielAuswertung()
                Return
            End If
        End If
        SpielerDatenAnzeigen()
        ' On a human turn Timer2 pauses until the throw button is pressed; on an opponent turn the
        ' die is reset to its start point with a random sideways drift and thrown at once.
        If Reihe <= Spieler Then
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

    Public Sub SpielerDatenAnzeigen()
        Label1.Text = SpielerName(Reihe)
        Label2.Text = Mid(Hausnummer(Reihe), 1, 1)
        Label3.Text = Mid(Hausnummer(Reihe), 2, 1)
        Label4.Text = Mid(Hausnummer(Reihe), 3, 1)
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

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Ticks 1 to 26 each show a random face, lift the die 10 pixels and shift it linearly
        ' toward the drift, e.g. drift -52 at tick 13 gives Left 108; ticks 27 to 36 only pause,
        ' and tick 37 scores the last face shown.
        xSchritt += 1
        Select Case xSchritt
            Case 1 To 26
                Wurf = Zufallszahl(1, 6)
                Dim AltesBild As Drawing.Image = PictureBox1.Image
                PictureBox1.Image = Image.FromFile(
                    My.Application.Info.DirectoryPath + "\Material\" _
                    + "Würfel" + CStr(Wurf) + ".jpg")
                ' The previous image is released only after the new one is assigned.
                If AltesBild IsNot Nothing Then AltesBild.Dispose()
                PictureBox1.Top -= 10
                PictureBox1.Left = CInt(134 + xNeigung / 26 * xSchritt)
            Case 37
                Timer1.Enabled = False
                WurfAuswertung()
        End Select
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        SpielZeit += 1
    End Sub

    Public Sub WurfAuswertung()
        Dim Ziffer As Integer

        ' A human gets only the empty positions enabled as choices; the digit is written by the
        ' label click handlers.
        If Reihe <= Spieler Then
            If Mid(Hausnummer(Reihe), 1, 1) = "_" Then
                Label2.Enabled = True
            End If
            If Mid(Hausnummer(Reihe), 2, 1) = "_" Then
                Label3.Enabled = True
            End If
            If Mid(Hausnummer(Reihe), 3, 1) = "_" Then
                Label4.Enabled = True
            End If
            Label6.Visible = True
        Else
            ' Opponent rule: a 1 goes leftmost, 2 to 4 in the middle, 5 or 6 rightmost, each
            ' falling back to another free position if taken, e.g. "1__" with a 1 gives Ziffer 2.
            Select Case Wurf
                Case 1
                    Ziffer = 1
                    If Mid(Hausnummer(Reihe), 1, 1) <> "_" Then
                        Ziffer = 2
                        If Mid(Hausnummer(Reihe), 2, 1) <> "_" Then
                            Ziffer = 3
                        End If
                    End If
                Case 2 To 4
                    Ziffer = 2
                    If Mid(Hausnummer(Reihe), 2, 1) <> "_" Then
                        Ziffer = 3
                        If Mid(Hausnummer(Reihe), 3, 1) <> "_" Then
                            Ziffer = 1
                        End If
                    End If
                Case 5 To 6
                    Ziffer = 3
                    If Mid(Hausnummer(Reihe), 3, 1) <> "_" Then
                        Ziffer = 2
                        If Mid(Hausnummer(Reihe), 2, 1) <> "_" Then
                            Ziffer = 1
                        End If
                    End If
            End Select
            ' Mid used as a statement overwrites that one character of the house number in place.
            Mid(Hausnummer(Reihe), Ziffer, 1) = CStr(Wurf)
            NächsterSpieler()
        End If
    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click
        ' Writes the throw into this position, disables every choice and passes the turn; the
        ' Label3 and Label4 handlers do the same for positions 2 and 3.
        Mid(Hausnummer(Reihe), 1, 1) = CStr(Wurf)
        Label2.Enabled = False
        Label3.Enabled = False
        Label4.Enabled = False
        Label6.Visible = False
        NächsterSpieler()
    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click
        Mid(Hausnummer(Reihe), 2, 1) = CStr(Wurf)
        Label2.Enabled = False
        Label3.Enabled = False
        Label4.Enabled = False
        Label6.Visible = False
        NächsterSpieler()
    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click
        Mid(Hausnummer(Reihe), 3, 1) = CStr(Wurf)
        Label2.Enabled = False
        Label3.Enabled = False
        Label4.Enabled = False
        Label6.Visible = False
        NächsterSpieler()
    End Sub

    Public Sub SpielAuswertung()
        Dim Hausnr1 As Integer
        Dim Hausnr2 As Integer
        Dim Sieger As Integer = 0

        ' Starts above any three-dice number; the strict less-than keeps the earlier seat on a
        ' tie, e.g. 123 against 123 keeps seat 1.
        Hausnr2 = 999
        For i As Integer = 1 To Spieler + Gegner
            Hausnr1 = CInt(Val(Hausnummer(i)))
            If Hausnr1 < Hausnr2 Then
                Hausnr2 = Hausnr1
                Sieger = i
            End If
        Next

        Gewinner = Sieger
        ' Reihe is set to the winner so SpielerDatenAnzeigen shows that seat's name and number.
        Reihe = Sieger
        SpielerDatenAnzeigen()

        MsgBox("Der Gewinner dieses Spiels ist: " + SpielerName(Gewinner))
        Me.Close()
    End Sub

    Private Sub SpielHausnummern2_Closing(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Gewinner stays 0 until scoring, so closing is refused for the whole game.
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub

    Private Sub SpielHausnummern2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' With Reihe at 0 and Durchgang at 1, the first NächsterSpieler call moves to seat 1 of
        ' round 1.
        Reihe = 0
        SpielZeit = 0

        Gewinner = 0
        Durchgang = 1
        For i As Integer = 1 To 15
            Hausnummer(i) = "___"
        Next
        Label2.Text = "_"
        Label3.Text = "_"
        Label4.Text = "_"
        Label2.Enabled = False
        Label3.Enabled = False
        Label4.Enabled = False
        Label6.Visible = False
        NächsterSpieler()
    End Sub
End Class
