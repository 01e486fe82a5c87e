''' <summary>
''' Runs a dice game on a form: each row of players gets up to ten throws of three dice to reach a
''' sum of five, and the row needing the fewest throws wins. NächsterSpieler advances Reihe and
''' either enables Button2 for the first Spieler rows or calls Würfeln directly for the remaining
''' Gegner rows. Würfeln starts Timer1, whose ticks animate the dice and then call WurfAuswertung,
''' which records the result and loops back. After the last row, Auswertung names a winner or
''' restarts the round, and the form refuses to close while Gewinner is 0.
''' </summary>
Public Class Spiel5Finger
    Private Reihe As Integer
    Public Spielzeit As Integer
    Public Gewinner As Integer
    Public Spieler As Integer
    Public Gegner As Integer
    Public Spielername(15) As String
    Private xNeigung1 As Integer
    Private xNeigung2 As Integer
    Private xNeigung3 As Integer
    Private xSchritt As Integer
    Private Wurf1 As Integer
    Private Wurf2 As Integer
    Private Wurf3 As Integer
    ''' <summary>
    ''' Versuch(i) holds the throw number on which row i reached five, or 11 after ten misses; index
    ''' 0 is unused, so Spieler + Gegner must stay within 15.
    ''' </summary>
    Private Versuch(15) As Integer
    Private Wurf As Integer
    Public Sub NächsterSpieler()
        Reihe = Reihe + 1
        ' Once Reihe passes the last row, the round is over and goes to evaluation instead of
        ' another turn.
        If Reihe > Spieler + Gegner Then
            SpielerdatenAnzeigen()
            Auswertung()
        Else
            Wurf = 1
            SpielerdatenAnzeigen()
            If Reihe <= Spieler Then
                Button2.Enabled = True
                Timer2.Enabled = False
            Else
                Button2.Enabled = False
                Timer2.Enabled = True
                Würfeln()
            End If
        End If
    End Sub
    Public Sub SpielerdatenAnzeigen()
        Label1.Text = Spielername(Reihe)
        Label2.Text = "Versuch: " & Wurf

    End Sub
    Public Sub Auswertung()
        ' LS starts at 11, so a row with ten misses never qualifies; strict < keeps the earliest
        ' row on ties, e.g. Versuch 4, 2, 2 makes row 2 the winner.
        Dim LS As Integer = 11
        Dim LSP As Integer
        Dim LSPJener As Boolean = False
        For Schleife1 = 1 To Spieler + Gegner
            If Versuch(Schleife1) < LS Then
                LS = Versuch(Schleife1)
                LSP = Schleife1
                LSPJener = True
            End If
        Next
        ' Every row scored 11, so all state is reset and play restarts from row 1.
        If LSPJener = False Then
            MsgBox("Da es niemandem Gelungen ist, 5 Augen zu erzielen, muss das Spiel nochmal gespielt werden.")
            For Schleife2 = 1 To 15
                Versuch(Schleife2) = 0
            Next
            Reihe = 0
            Gewinner = 0
            Wurf = 1
            NächsterSpieler()
        Else
            Gewinner = LSP
            MsgBox("Der Gewinner dieses Spiels ist: " & Spielername(Gewinner))
            ' Close succeeds here because Gewinner is now non-zero, which the Closing handler
            ' checks.
            Me.Close()
        End If
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Würfeln()
    End Sub
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Spielzeit = Spielzeit + 1
    End Sub
    Public Sub Würfeln()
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
        ' Each range keeps the final Left between 0 and 268, e.g. die 1 ends at 96 - 96 = 0 up to
        ' 96 + 172 = 268.
        xNeigung1 = Zufallszahl(-96, 172)
        xNeigung2 = Zufallszahl(-134, 134)
        xNeigung3 = Zufallszahl(-172, 96)
        xSchritt = 0
        Timer1.Enabled = True
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        xSchritt = xSchritt + 1

            ' Steps 1 to 26 animate, steps 27 to 36 pause on the last faces, and step 37
            ' evaluates, so the counted values are those drawn at step 26.
            Select Case xSchritt
            Case 1 To 26
                Wurf1 = Zufallszahl(1, 6)

                If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
                PictureBox1.Image = Bitmap.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf1 & ".jpg")
                ' Over 26 steps die 1 rises 260 pixels from 262 to 2, die 2 to 54 and die 3 to
                ' 106.
                PictureBox1.Top = PictureBox1.Top - 10
                ' Left moves linearly toward start plus xNeigung1, e.g. xNeigung1 = 52 at step 13
                ' gives 96 + 26 = 122.
                PictureBox1.Left = 96 + (xNeigung1 / 26) * xSchritt

                Wurf2 = Zufallszahl(1, 6)
                If PictureBox2.Image IsNot Nothing Then PictureBox2.Image.Dispose()
                PictureBox2.Image = Bitmap.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf2 & ".jpg")
                PictureBox2.Top = PictureBox2.Top - 8
                PictureBox2.Left = 134 + (xNeigung2 / 26) * xSchritt

                Wurf3 = Zufallszahl(1, 6)
                If PictureBox3.Image IsNot Nothing Then PictureBox3.Image.Dispose()
                PictureBox3.Image = Bitmap.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf3 & ".jpg")
                PictureBox3.Top = PictureBox3.Top - 6
                PictureBox3.Left = 172 + (xNeigung3 / 26) * xSchritt
            Case 37
                Timer1.Enabled = False
                WurfAuswertung()
            End Select

    End Sub
    Public Sub WurfAuswertung()
        If (Wurf1 + Wurf2 + Wurf3) = 5 Then
            Versuch(Reihe) = Wurf
            NächsterSpieler()
        Else
            Wurf = Wurf + 1
            ' The tenth miss pushes Wurf to 11, which is stored as the failure value and ends the
            ' row's turn.
            If Wurf = 11 Then
                Versuch(Reihe) = 11
                NächsterSpieler()
            Else
                SpielerdatenAnzeigen()
                If Reihe <= Spieler Then
                    Button2.Enabled = True
                    Timer2.Enabled = False
                Else
                    Button2.Enabled = False
                    Timer2.Enabled = True
                    Würfeln()
                End If


            End If

        End If

    End Sub

    Private Sub Spiel5Finger_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Closing is blocked until Auswertung has set a winner.
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub

    Private Sub Spiel5Finger_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Clears results and counters before the first turn starts.
        For Schleifendurchlauf = 1 To 15
            Versuch(Schleifendurchlauf) = 0
        Next
        Reihe = 0
        Spielzeit = 0
        Gewinner = 0
        Wurf = 1
        NächsterSpieler()

    End Sub
End Class
