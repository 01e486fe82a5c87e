''' <summary>
''' A turn-based dice game form in which each player throws three dice whose sum is added to a
''' running total shared by all players; whoever takes that total to 66 or more loses a chip, the
''' total resets to 0, and a player left with no chips drops out until one remains. Load builds the
''' chip pictures, gives every seat five chips, then calls NächsterSpieler to move Reihe to the next
''' seat still in play. Human seats wait for Button2, while opponent seats roll at once. Würfeln
''' starts the Timer1 animation, whose last tick calls WurfAuswertung, which scores the throw and
''' calls NächsterSpieler again, so each turn leads into the next through these calls.
''' </summary>
Public Class Spiel66_2
    ''' <summary>
    ''' Current seat, counted from 1; it is 0 before the first turn, so the first NächsterSpieler
    ''' call selects seat 1.
    ''' </summary>
    Dim Reihe As Integer
    Public Spielzeit As Integer
    Public Gewinner As Integer
    Public Spieler, Gegner As Integer
    Public Spielername(15) As String
    Dim xNeigung1, xNeigung2, xNeigung3, xSchritt As Integer
    Dim Wurf1, Wurf2, Wurf3 As Integer
    Dim Summe As Integer
    Public Ausgeschieden(15) As Boolean
    Dim Chips(5) As PictureBox
    ''' <summary>
    ''' Chips left for each seat, from 0 to 5; index 0 is unused.
    ''' </summary>
    Dim Punkte(15) As Integer

    Public Sub NächsterSpieler()
        ' Wraps past the last seat and skips players who are out, e.g. Spieler=1, Gegner=2,
        ' Reihe=3 gives 1. It depends on at least one seat staying in, which WurfAuswertung
        ' ensures by ending the game when one remains.
        Do
            Reihe += 1
            If Reihe > Spieler + Gegner Then Reihe = 1
        Loop Until Ausgeschieden(Reihe) = False
        SpielerDatenAnzeigen()
        ' Seats 1 to Spieler are humans; higher seats are opponents that roll straight away.
        If Reihe <= Spieler Then
            Button2.Enabled = True
            Timer2.Enabled = False
        Else
            Button2.Enabled = False
            Timer2.Enabled = True
            Würfeln()
        End If
    End Sub

    Sub SpielerDatenAnzeigen()
        Dim i As Integer
        Label1.Text = Spielername(Reihe)
        Label2.Text = Summe
        ' With 3 chips, pictures 1 to 3 are shown and 4 to 5 hidden; when Punkte is 5, the second
        ' loop runs zero times.
        For i = 1 To Punkte(Reihe)
            Chips(i).Visible = True
        Next
        For i = Punkte(Reihe) + 1 To 5
            Chips(i).Visible = False
        Next
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Spielzeit = Spielzeit + 1
    End Sub

    Sub Würfeln()
        Button2.Enabled = False
        Timer2.Enabled = True
        PictureBox1.Visible = True
        PictureBox2.Visible = True
        PictureBox3.Visible = True

        PictureBox1.Left = 96
        PictureBox1.Top = 262
        PictureBox2.Left = 134
        PictureBox2.Top = 262
        PictureBox3.Left = 172
        PictureBox3.Top = 262

        ' Each die drifts sideways by these amounts over 26 steps, and the ranges keep every die's
        ' final Left between 0 and 268 (for example, 96 + 172 = 268).
        xNeigung1 = Zufallszahl(-96, 172)
        xNeigung2 = Zufallszahl(-134, 134)
        xNeigung3 = Zufallszahl(-172, 96)
        xSchritt = 0
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        'Mit Animation diagonal spielen

        xSchritt = xSchritt + 1
        ' Steps 1 to 26 move the dice and draw new faces, steps 27 to 36 leave the final faces
        ' still, and step 37 stops and scores. The faces from step 26 are the ones counted.
        Select Case xSchritt
            Case 1 To 26
                Wurf1 = Zufallszahl(1, 6)
                ' Disposing the old image first releases the file it was loaded from before the
                ' next face is loaded.
                If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf1 & ".jpg")
                ' Over 26 steps the dice rise by 260, 208 and 156 pixels.
                PictureBox1.Top = PictureBox1.Top - 10
                ' With xNeigung1 = 52, step 13 gives 96 + 52 / 26 * 13 = 122.
                PictureBox1.Left = CInt(96 + xNeigung1 / 26 * xSchritt)

                Wurf2 = Zufallszahl(1, 6)
                If PictureBox2.Image IsNot Nothing Then PictureBox2.Image.Dispose()
                PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf2 & ".jpg")
                PictureBox2.Top = PictureBox2.Top - 8
                PictureBox2.Left = CInt(134 + xNeigung2 / 26 * xSchritt)

                Wurf3 = Zufallszahl(1, 6)
                If PictureBox3.Image IsNot Nothing Then PictureBox3.Image.Dispose()
                PictureBox3.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf3 & ".jpg")
                PictureBox3.Top = PictureBox3.Top - 6
                PictureBox3.Left = CInt(172 + xNeigung3 / 26 * xSchritt)
            Case 37
                Timer1.Enabled = False
                WurfAuswertung()
        End Select
    End Sub

    Sub WurfAuswertung()
        Dim AnzahlRestspieler As Integer
        Dim ReSpielerNr As Integer

        ' For example, 60 + 2 + 3 + 4 = 69 reaches 66, so this player loses a chip and the total
        ' goes back to 0.
        Summe = Summe + Wurf1 + Wurf2 + Wurf3
        If Summe >= 66 Then
            SpielerDatenAnzeigen()
            MsgBox(Spielername(Reihe) & " hat 66 erreicht und muss einen Chip abgeben.")
            Punkte(Reihe) = Punkte(Reihe) - 1
            Summe = 0
            If Punkte(Reihe) = 0 Then
                SpielerDatenAnzeigen()
                MsgBox(Spielername(Reihe) & " hat keine Chips mehr und muss ausscheiden.")
                Ausgeschieden(Reihe) = True
                AnzahlRestspieler = 0
                ' Counts the players still in and keeps the last one's seat, which is the winner
                ' when only one is left.
                For i = 1 To Spieler + Gegner
                    If Ausgeschieden(i) = False Then
                        AnzahlRestspieler += 1
                        ReSpielerNr = i
                    End If
                Next
                If AnzahlRestspieler = 1 Then
                    Reihe = ReSpielerNr
                    SpielerDatenAnzeigen()
                    ' Gewinner must be set before Close, or the Closing handler cancels it; Exit
                    ' Sub keeps any further turn from starting.
                    Gewinner = ReSpielerNr
                    MsgBox("Der Gewinner dieses Spiels ist: " & Spielername(Gewinner))
                    Me.Close()
                    Exit Sub
                End If
            End If
        End If
        NächsterSpieler()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Würfeln()
    End Sub

    Private Sub Spiel66_2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Reihe = 0
        Spielzeit = 0
        Gewinner = 0
        Summe = 0
        With Me.GroupBox2
            For x = 1 To 5
                Chips(x) = New PictureBox
                Chips(x).SizeMode = PictureBoxSizeMode.StretchImage
                Chips(x).Width = 26
                Chips(x).Height = 26
                Chips(x).BackColor = Color.White
                Chips(x).Image = Image.FromFile(My.Application.Info.DirectoryPath & "\material\chip.ico")
                ' Lays chips out 10 per row in 26-pixel cells, so the five chips share one row at
                ' Left 5, 31, 57, 83 and 109.
                Chips(x).Top = CInt(78 + Int((x - 1) / 10) * 26)
                Chips(x).Left = CInt(5 + ((x - 1) Mod 10) * 26)
                Chips(x).Visible = False
                .Controls.Add(Chips(x))
            Next
        End With

        For i = 1 To 15
            Punkte(i) = 5
        Next

        NächsterSpieler()
    End Sub

    Private Sub Spiel66_2_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Closing is refused until WurfAuswertung has set a winner.
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub
End Class
