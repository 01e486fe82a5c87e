''' <summary>
''' Runs a dice game for collecting chips on a form. Seats 1 to Spieler roll by pressing Button2,
''' and seats above that, up to Spieler + Gegner, roll on their own. Würfeln animates three dice
''' through Timer1, and WurfAuswertung scores the last faces shown, moving chips from the middle
''' supply Vorrat into Punkte. When only one chip is left, each roll is stored in Summe instead.
''' When the turn reaches a seat that already has a Summe, Auswertung gives that chip to the highest
''' roll, eliminates the seat with the fewest chips and restarts with 11 chips until one seat
''' remains in Gewinner.
''' </summary>
Public Class SpielKleeblatt
    Public Spieler, Gegner As Integer
    Public SpielerName(15) As String
    Public Ausgeschieden(15) As Boolean
    Public SpielZeit As Integer
    Public Gewinner As Integer
    ''' <summary>
    ''' Mitte shows the middle supply in the lower row, and Chips shows the current seat's chips in
    ''' the upper row; both use indices 1 to 11 only.
    ''' </summary>
    Dim Mitte(11) As PictureBox
    Dim Chips(11) As PictureBox
    Dim Punkte(15) As Integer
    ''' <summary>
    ''' Reihe is the seat whose turn it is; Vorrat is the number of chips still in the middle.
    ''' </summary>
    Dim Reihe, Vorrat As Integer
    Dim xNeigung1, xNeigung2, xNeigung3, xSchritt As Integer
    Dim Wurf1, Wurf2, Wurf3 As Integer
    Dim Summe(15) As Integer
    Private Sub SpielKleeblatt_Load(sender As Object, e As EventArgs) Handles Me.Load
        For j = 1 To 11
            Mitte(j) = New PictureBox
            Mitte(j).SizeMode = PictureBoxSizeMode.StretchImage
            Mitte(j).Width = 23
            Mitte(j).Height = 23
            Mitte(j).BackColor = Color.White
            Mitte(j).Image = Image.FromFile(My.Application.Info.DirectoryPath + "\material\chip.ico")
            Mitte(j).Top = 231
            ' Icons sit side by side 23 pixels apart, so j = 11 lands at Left 235.
            Mitte(j).Left = 5 + (j - 1) * 23
            GroupBox2.Controls.Add(Mitte(j))
            Chips(j) = New PictureBox
            Chips(j).SizeMode = PictureBoxSizeMode.StretchImage
            Chips(j).Width = 23
            Chips(j).Height = 23
            Chips(j).BackColor = Color.White
            Chips(j).Image = Image.FromFile(My.Application.Info.DirectoryPath + "\material\chip.ico")
            Chips(j).Top = 55
            Chips(j).Left = 5 + (j - 1) * 23
            GroupBox2.Controls.Add(Chips(j))
        Next
        For j = 1 To 15
            Punkte(j) = 0
            Summe(j) = 0
        Next
        ' Starting at 0 makes the first NächsterSpieler call pick seat 1.
        Reihe = 0
        Vorrat = 11
        SpielZeit = 0
        Gewinner = 0
        NächsterSpieler()
    End Sub
    Sub NächsterSpieler()
        ' Advances past eliminated seats and wraps from Spieler + Gegner back to 1.
        Do
            Reihe = Reihe + 1
            If Reihe > Spieler + Gegner Then Reihe = 1
        Loop While Ausgeschieden(Reihe)
        ' A nonzero Summe means this seat already made its final-chip roll, so every remaining
        ' seat has now rolled for the last chip.
        If Summe(Reihe) <> 0 Then
            Auswertung()
        Else
            SpielerDatenAnzeigen()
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
    Sub SpielerDatenAnzeigen()
        Label1.Text = SpielerName(Reihe)
        Dim i As Integer
        For i = 1 To Punkte(Reihe) Step +1
            Chips(i).Visible = True
        Next
        For i = Punkte(Reihe) + 1 To 11 Step +1
            Chips(i).Visible = False
        Next
        For i = 1 To Vorrat
            Mitte(i).Visible = True
        Next
        For i = Vorrat + 1 To 11
            Mitte(i).Visible = False
        Next
    End Sub
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        SpielZeit = SpielZeit + 1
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
        ' Each range is set so that the die's final Left, its start plus the full offset, lies
        ' between 0 and 268 when the result stays within the given bounds.
        xNeigung1 = Zufallszahl(-96, 172)
        xNeigung2 = Zufallszahl(-134, 134)
        xNeigung3 = Zufallszahl(-172, 96)
        xSchritt = 0
        Timer1.Enabled = True
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        xSchritt = xSchritt + 1
        ' Ticks 1 to 26 move the dice and change their faces; ticks 27 to 36 do nothing and act as
        ' a pause before scoring at tick 37.
        Select Case xSchritt
            Case 1 To 26
                Wurf1 = Zufallszahl(1, 6)
                ' Disposing the old image frees the file it was loaded from before the next face
                ' is loaded.
                If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath + "\Material\Würfel" + CStr(Wurf1) + ".jpg")
                PictureBox1.Top = PictureBox1.Top - 10
                ' Integer assignment rounds the fractional offset; for example, xNeigung1 = 52 at
                ' step 13 gives 96 + 2 * 13 = 122.
                PictureBox1.Left = 96 + xNeigung1 / 26 * xSchritt
                Wurf2 = Zufallszahl(1, 6)
                If PictureBox2.Image IsNot Nothing Then PictureBox2.Image.Dispose()
                PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath + "\Material\Würfel" + CStr(Wurf2) + ".jpg")
                PictureBox2.Top = PictureBox2.Top - 8
                PictureBox2.Left = 134 + xNeigung2 / 26 * xSchritt
                Wurf3 = Zufallszahl(1, 6)
                If PictureBox3.Image IsNot Nothing Then PictureBox3.Image.Dispose()
                PictureBox3.Image = Image.FromFile(My.Application.Info.DirectoryPath + "\Material\Würfel" + CStr(Wurf3) + ".jpg")
                PictureBox3.Top = PictureBox3.Top - 6
                PictureBox3.Left = 172 + xNeigung3 / 26 * xSchritt
            Case 37
                Timer1.Enabled = False
                WurfAuswertung()
        End Select
    End Sub
    Sub WurfAuswertung()
        Dim a As Integer = 0
        ' a counts the slots from 1 to 15 that are not marked as eliminated.
        For i = 1 To 15
            If Ausgeschieden(i) = False Then a = a + 1
        Next
        ' While more than one chip remains, rolls move chips. The last chip is instead awarded in
        ' Auswertung.
        If Vorrat <> 1 Then
            Select Case Wurf1 + Wurf2 + Wurf3
                Case 1 To 10
                    ' Never empties the middle. For example, with a = 4, Vorrat = 11 and a sum of
                    ' 9, the roller takes min(3, 10) = 3 chips, leaving 8.
                    Dim n As Integer = Math.Min(a - 1, Vorrat - 1)
                    Punkte(Reihe) = Punkte(Reihe) + n
                    Vorrat = Vorrat - n
                ' A sum of 11 matches no case and changes nothing.
                Case 12 To 18
                    For i = 1 To 15
                        ' The Vorrat > 1 check stops payouts early so that one chip always stays
                        ' for the final roll.
                        If Ausgeschieden(i) = False And i <> Reihe And Vorrat > 1 Then
                            Punkte(i) = Punkte(i) + 1
                            Vorrat = Vorrat - 1
                        End If
                    Next
            End Select
        Else
            Summe(Reihe) = Wurf1 + Wurf2 + Wurf3
        End If
        SpielerDatenAnzeigen()
        NächsterSpieler()
    End Sub
    Sub Auswertung()
        Dim AS1, AS2, max, Sp, mx, k As Integer
        max = 0
        For i = 1 To 15
            ' The strict comparison sends a tie for the highest Summe to the lowest seat number.
            If Summe(i) > max Then
                max = Summe(i)
                AS1 = i
            End If
        Next
        Punkte(AS1) = Punkte(AS1) + 1
        Vorrat = Vorrat - 1
        SpielerDatenAnzeigen()
        ' Starts at 11, the total chip count. The lowest non-eliminated seat with the fewest chips
        ' is eliminated.
        Sp = 11
        For i = 1 To 15
            If Punkte(i) < Sp And Ausgeschieden(i) = False Then
                Sp = Punkte(i)
                AS2 = i
            End If
        Next
        MsgBox(SpielerName(AS2) + " hat die wenigsten Chips eingesammelt und scheidet diese Runde aus.")
        Ausgeschieden(AS2) = True
        k = 0
        For i = 1 To 15
            If Ausgeschieden(i) = False Then
                k = k + 1
                mx = i
            End If
        Next
        ' mx ends as the last seat still in play, so it is the winner when k = 1.
        If k = 1 Then
            Button2.Enabled = False
            Timer2.Enabled = False
            Gewinner = mx
            MsgBox("Der Gewinner dieses Spiels ist: " + SpielerName(mx))
            Close()
        Else
            ' Clears all chips and final rolls and refills the middle, so the next round starts as
            ' after Load.
            If Summe(Reihe) <> 0 Then
                For j = 1 To 15
                    Punkte(j) = 0
                    Summe(j) = 0
                Next
                Vorrat = 11
                NächsterSpieler()
            Else
                NächsterSpieler()
            End If
        End If
    End Sub
    Private Sub SpielKleeblatt_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Cancels any close, including one by the user, until Auswertung has set Gewinner.
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Würfeln()
    End Sub
End Class
