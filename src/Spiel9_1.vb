''' <summary>
''' Runs an over-or-under-nine dice betting game: each seat in turn bets on the total of three
''' throws, and chips move between the thrower and the other active seats. Load builds the chip
''' display and calls NächsterSpieler, which advances Reihe to the next seat not marked
''' Ausgeschieden. For a human seat it enables the buttons; for a computer seat it guesses and
''' throws at once. Each throw runs Timer1, whose final tick calls WurfAuswertung, which either
''' returns the same seat to NächsterSpieler or settles the bet after the third throw. Reihe,
''' Versuch and Summe carry the turn across these calls.
''' </summary>
Public Class Spiel9_1

    Public Gewinner, Spieler, Gegner As Integer
    Public SpielerName(15) As String
    Dim Reihe, xNeigung, xSchritt, Wurf As Integer
    Public SpielZeit As Integer
    Dim Chips(40) As PictureBox
    Dim SpielerChips(15) As Integer
    Public Ausgeschieden(15) As Boolean
    Dim Ratezahl, Versuch, Summe As Integer

    Public Sub NächsterSpieler()

        Do
            Reihe = Reihe + 1
            If Reihe > (Spieler + Gegner) Then Reihe = 1
        Loop Until Ausgeschieden(Reihe) = False
        Versuch = Versuch + 1

        ' The display clears Label2, so a computer's guess text must be set after this call.
        SpielerDatenAnzeigen()
        If Reihe <= Spieler Then
            ' Versuch 1 is the first throw of a turn, when the over or under bet is made; later
            ' throws only offer Button3.
            If Versuch = 1 Then
                Button1.Enabled = True
                Button2.Enabled = True
                Button3.Enabled = False
            Else
                Button1.Enabled = False
                Button2.Enabled = False
                Button3.Enabled = True
            End If
            ' SpielZeit only advances while a throw is animating or a computer seat is acting.
            Timer2.Enabled = False
        Else
            If Versuch = 1 Then
                ' A computer seat's bet depends on whether the current millisecond is even.
                If Now.Millisecond Mod 2 = 0 Then
                    Ratezahl = 0
                    Label2.Text = SpielerName(Reihe) & " sagt »Unter Neun«"
                Else
                    Ratezahl = 13
                    Label2.Text = SpielerName(Reihe) & " sagt »Über Neun«"
                End If
            End If
            Button1.Enabled = False
            Button2.Enabled = False
            Button3.Enabled = False
            PictureBox1.Left = 134 : PictureBox1.Top = 262
            xNeigung = Zufallszahl(-134, 134) : xSchritt = 0
            Timer1.Enabled = True : Timer2.Enabled = True
        End If

    End Sub

    Public Sub SpielerDatenAnzeigen()

        Label1.Text = SpielerName(Reihe)
        ' At most 40 chips can be shown; counts above that still show 40.
        For k = 1 To Math.Min(SpielerChips(Reihe), 40)
            Chips(k).Visible = True
        Next
        ' The lower bound of 1 hides every chip when the count is zero or negative.
        For k = Math.Max(SpielerChips(Reihe) + 1, 1) To 40
            Chips(k).Visible = False
        Next
        Label2.Text = ""
        Label3.Text = "Wurf: " & Versuch
        Label4.Text = "Summe: " & Summe
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        xSchritt = xSchritt + 1
        Select Case xSchritt
            ' Ticks 1 to 26 show a new random face and lift the die 10 pixels each. Ticks 27 to 36
            ' do nothing and act as a pause.
            Case 1 To 26
                Wurf = Zufallszahl(1, 6)
                Dim altesBild As Drawing.Image = PictureBox1.Image
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf & ".jpg")
                If altesBild IsNot Nothing Then altesBild.Dispose()
                PictureBox1.Top = PictureBox1.Top - 10
                ' The die drifts sideways in equal steps to reach 134+xNeigung at tick 26, e.g.
                ' with xNeigung -52 it is at 108 on tick 13.
                PictureBox1.Left = 134 + (xNeigung / 26) * xSchritt
            Case 37
                Timer1.Enabled = False
                WurfAuswertung()
        End Select

    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick

        SpielZeit = SpielZeit + 1

    End Sub

    Public Sub WurfAuswertung()

        Dim gg, gw As Integer
        Summe = Summe + Wurf

        If Versuch < 3 Then
            ' Stepping Reihe back makes NächsterSpieler land on the same seat again and count the
            ' next throw.
            Reihe = Reihe - 1
            NächsterSpieler()
        Else
            Select Case Summe
                ' Three dice total at least 3, so this case covers totals 3 to 8.
                Case 1 To 8
                    If Ratezahl = 0 Then
                        For k = 1 To (Spieler + Gegner)
                            If Ausgeschieden(k) = False Then
                                ' The thrower is also in the loop, so its own payment cancels out.
                                ' With 3 active seats and a winning under bet, the thrower gains 2
                                ' and each other seat loses 1.
                                SpielerChips(k) = SpielerChips(k) - 1
                                SpielerChips(Reihe) = SpielerChips(Reihe) + 1
                            End If
                        Next
                    Else
                        For k = 1 To (Spieler + Gegner)
                            If Ausgeschieden(k) = False Then
                                SpielerChips(k) = SpielerChips(k) + 1
                                SpielerChips(Reihe) = SpielerChips(Reihe) - 1
                            End If
                        Next
                    End If
                ' A total of exactly 9 always wins for the thrower, at 2 chips from each other
                ' active seat, regardless of the bet.
                Case 9
                    For k = 1 To (Spieler + Gegner)
                        If Ausgeschieden(k) = False Then
                            SpielerChips(k) = SpielerChips(k) - 2
                            SpielerChips(Reihe) = SpielerChips(Reihe) + 2
                        End If
                    Next
                Case Else
                    If Ratezahl = 13 Then
                        For k = 1 To (Spieler + Gegner)
                            If Ausgeschieden(k) = False Then
                                SpielerChips(k) = SpielerChips(k) - 1
                                SpielerChips(Reihe) = SpielerChips(Reihe) + 1
                            End If
                        Next
                    Else
                        For k = 1 To (Spieler + Gegner)
                            If Ausgeschieden(k) = False Then
                                SpielerChips(k) = SpielerChips(k) + 1
                                SpielerChips(Reihe) = SpielerChips(Reihe) - 1
                            End If
                        Next
                    End If
            End Select
            For k = 1 To (Spieler + Gegner)
                If Ausgeschieden(k) = False Then
                    If SpielerChips(k) <= 0 Then
                        ' Both timers stop before the message boxes so no tick runs while the game
                        ' is ending.
                        Timer1.Enabled = False : Timer2.Enabled = False
                        Reihe = k
                        SpielerDatenAnzeigen()
                        MsgBox(SpielerName(k) & " hat keine Chips mehr.")
                        ' The first seat with the highest positive count wins a tie, because the
                        ' comparison is strict and gg starts at 0.
                        For j = 1 To (Spieler + Gegner)
                            If SpielerChips(j) > gg Then
                                gg = SpielerChips(j) : gw = j
                            End If
                        Next
                        Gewinner = gw
                        Reihe = gw
                        SpielerDatenAnzeigen()
                        MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
                        ' Gewinner is already set here, so the Closing handler lets the form
                        ' close.
                        Me.Close()
                        Exit Sub
                    End If
                End If
            Next
            ' Both are reset so the next seat starts at Versuch 1 with an empty sum.
            Versuch = 0
            Summe = 0
            NächsterSpieler()
        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Ratezahl = 0
        Button1.Enabled = False
        Button2.Enabled = False
        Button3.Enabled = False
        PictureBox1.Left = 134 : PictureBox1.Top = 262
        xNeigung = Zufallszahl(-134, 134) : xSchritt = 0
        Timer1.Enabled = True : Timer2.Enabled = True

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Ratezahl = 13
        Button1.Enabled = False
        Button2.Enabled = False
        Button3.Enabled = False
        PictureBox1.Left = 134 : PictureBox1.Top = 262
        xNeigung = Zufallszahl(-134, 134) : xSchritt = 0
        Timer1.Enabled = True : Timer2.Enabled = True

    End Sub

    Private Sub Spiel9er_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Reihe starts at 0 so the first NächsterSpieler call lands on seat 1.
        Reihe = 0 : SpielZeit = 0 : Gewinner = 0 : Versuch = 0 : Summe = 0
        For k = 1 To 15
            SpielerChips(k) = 11
        Next
        For k = 1 To 40
            Chips(k) = New PictureBox
            With Chips(k)
                .SizeMode = PictureBoxSizeMode.StretchImage
                .Width = 26 : .Height = 26
                .BackColor = Color.White
                .Image = Image.FromFile(My.Application.Info.DirectoryPath & "\material\chip.ico")
                ' Chips form rows of ten, 26 pixels apart, e.g. chip 13 sits at row 1, column 2,
                ' Top 127, Left 57.
                .Top = 101 + Int((k - 1) / 10) * 26
                .Left = 5 + ((k - 1) Mod 10) * 26
                GroupBox2.Controls.Add(Chips(k))
            End With
        Next
        NächsterSpieler()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        Button1.Enabled = False : Button2.Enabled = False : Button3.Enabled = False
        PictureBox1.Left = 134 : PictureBox1.Top = 262
        xNeigung = Zufallszahl(-134, 134) : xSchritt = 0
        Timer1.Enabled = True : Timer2.Enabled = True

    End Sub

    Private Sub Spiel9er_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' The form cannot be closed until WurfAuswertung has set a winner.
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If

    End Sub

End Class
