''' <summary>
''' Runs a dice game for up to 15 seats in which seats 1 to Spieler throw by clicking Button2 and
''' the remaining Gegner seats throw automatically. Control passes from NächsterSpieler to
''' Button2_Click or the automatic start, then through the Timer1 animation to WurfAuswertung, which
''' calls NächsterSpieler again. Reihe (the seat on turn) and Würfel (1 for the first die, 2 for the
''' second) are shared by all of these routines. Every seat starts with 11 chips, and each pair of
''' throws moves the difference between the two dice from one thrower to the other. A seat that
''' reaches zero chips is eliminated, and the form may close only after Gewinner is set.
''' </summary>
Public Class SpielPlusMinus2
    Public Gewinner As Integer, Spieler As Integer, Gegner As Integer, SpielerName(15) As String
    Private Reihe As Integer, xNeigung1 As Integer, xNeigung2 As Integer, xSchritt As Integer
    Private Wurf1 As Integer, Wurf2 As Integer
    Public SpielZeit As Integer
    Private Würfel As Integer
    Public Ausgeschieden(15) As Boolean
    Private Chips(60) As PictureBox, Anzahl(15) As Integer, Vorspieler As Integer

    ''' <summary>
    ''' Skips eliminated seats and wraps past seat Spieler + Gegner back to 1, so this loop ends
    ''' only while some seat in that range is still active.
    ''' </summary>
    Public Sub NächsterSpieler()
        Do
            Reihe = Reihe + 1
            If Reihe > Spieler + Gegner Then Reihe = 1
        Loop While Ausgeschieden(Reihe)

        Würfel = Würfel + 1
        SpielerdatenAnzeigen()

        ' The seat that throws the first die becomes the opponent of whoever throws the second
        ' die.
        If Würfel = 1 Then Vorspieler = Reihe
        If Reihe <= Spieler Then
            Button2.Enabled = True
            ' Timer2 stops while a human seat waits for its click, so SpielZeit counts only ticks
            ' after a throw has started.
            Timer2.Enabled = False
        Else
            Button2.Enabled = False
            Timer2.Enabled = True
            If Würfel = 1 Then
                PictureBox2.Visible = False
                PictureBox1.Left = 115
                PictureBox1.Top = 262
                xNeigung1 = Zufallszahl(-115, 153)
            Else
                PictureBox2.Visible = True
                PictureBox2.Left = 153
                PictureBox2.Top = 262
                xNeigung2 = Zufallszahl(-153, 115)
            End If
            xSchritt = 0
            Timer1.Enabled = True
        End If
    End Sub

    Public Sub SpielerdatenAnzeigen()
        Dim i As Integer

        Label1.Text = SpielerName(Reihe)
        ' Math.Min caps the display at the 60 chip icons. When Anzahl is 60 or more, the next loop
        ' shows nothing to hide.
        For i = 1 To Math.Min(Anzahl(Reihe), 60)
            Chips(i).Visible = True
        Next
        For i = Anzahl(Reihe) + 1 To 60
            Chips(i).Visible = False
        Next
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        xSchritt = xSchritt + 1
        ' Ticks 1 to 26 animate the die, ticks 27 to 36 hold it still, and tick 37 scores the
        ' throw.
        Select Case xSchritt
            Case 1 To 26
                Select Case Würfel
                    Case 1
                        Wurf1 = Zufallszahl(1, 6)
                        If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
                        PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf1 & ".jpg")
                        PictureBox1.Top = PictureBox1.Top - 10
                        ' Left moves linearly from 115 and reaches 115 + xNeigung1 at step 26. Top
                        ' falls 10 per tick, so it ends 260 pixels higher than where it started.
                        PictureBox1.Left = 115 + xNeigung1 / 26 * xSchritt
                    Case 2
                        Wurf2 = Zufallszahl(1, 6)
                        If PictureBox2.Image IsNot Nothing Then PictureBox2.Image.Dispose()
                        PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf2 & ".jpg")
                        PictureBox2.Top = PictureBox2.Top - 8
                        PictureBox2.Left = 153 + xNeigung2 / 26 * xSchritt
                End Select
            Case 37
                Timer1.Enabled = False
                WurfAuswertung()
        End Select
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        SpielZeit = SpielZeit + 1
    End Sub

    Public Sub WurfAuswertung()
        Dim i As Integer, V As Integer, G As Integer

        If Würfel = 1 Then
            NächsterSpieler()
        Else
            i = Reihe               'Merkt sich den aktuellen Spieler

            If Wurf1 > Wurf2 Then
                ' Example: with Wurf1 = 5 and Wurf2 = 2, the first thrower gains 3 chips and the
                ' current seat loses 3. With equal dice, nothing changes.
                Anzahl(Vorspieler) = Anzahl(Vorspieler) + (Wurf1 - Wurf2)
                Anzahl(Reihe) = Anzahl(Reihe) - (Wurf1 - Wurf2)
            Else
                Anzahl(Vorspieler) = Anzahl(Vorspieler) - (Wurf2 - Wurf1)
                Anzahl(Reihe) = Anzahl(Reihe) + (Wurf2 - Wurf1)
            End If

            For Z As Integer = 1 To 15                      'Testet alle Spieler ob ein Spieler Null Chips hat und damit ausscheiden muss.
                ' Negative counts are reset to zero before display, and the Ausgeschieden check
                ' keeps a seat from being eliminated twice.
                If Anzahl(Z) <= 0 And Not Ausgeschieden(Z) Then             'Aktiver Spieler hat Null oder Negative Chipanzahl.
                    Anzahl(Z) = 0
                    Reihe = Z
                    SpielerdatenAnzeigen()
                    Timer2.Enabled = False
                    MsgBox(SpielerName(Z) & " hat keine Chips mehr und muss ausscheiden.")
                    Ausgeschieden(Z) = True
                    V = 0
                    For j As Integer = 1 To 15
                        If Not Ausgeschieden(j) Then
                            V = V + 1
                            G = j
                        End If
                    Next
                    ' G holds the highest-numbered seat that is still active. When V is 1, that
                    ' seat is the only one left.
                    If V = 1 Then
                        Timer2.Enabled = False
                        Reihe = G
                        SpielerdatenAnzeigen()
                        Gewinner = G
                        MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
                        ' Gewinner is set before Close, so the Closing handler no longer cancels.
                        Close()
                        Exit Sub
                    End If
                End If
            Next
            ' NächsterSpieler adds 1 to this value, which returns the turn to seat i, or to the
            ' next active seat if i was just eliminated. Resetting Würfel makes that seat throw
            ' the first die of the next pair.
            Reihe = i - 1 'Der letzte Spieler, der würfeln konnte, darf noch einmal würfeln.
            Würfel = 0
            NächsterSpieler()
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Button2.Enabled = False
        Timer2.Enabled = True
        If Würfel = 1 Then
            PictureBox2.Visible = False
            PictureBox1.Left = 115
            PictureBox1.Top = 262
            xNeigung1 = Zufallszahl(-115, 153)
        Else
            PictureBox2.Visible = True
            PictureBox2.Left = 153
            PictureBox2.Top = 262
            xNeigung2 = Zufallszahl(-153, 115)
        End If
        xSchritt = 0
        Timer1.Enabled = True
    End Sub

    Private Sub SpielPlusMinus2_Closing(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Closing is refused until WurfAuswertung has chosen a winner.
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub

    Private Sub SpielPlusMinus2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Integer

        Reihe = 0
        SpielZeit = 0
        Gewinner = 0
        Würfel = 0
        For i = 1 To 60
            Chips(i) = New PictureBox
            Chips(i).Image = Image.FromFile(My.Application.Info.DirectoryPath & "\material\Chip.ico")
            Chips(i).SizeMode = PictureBoxSizeMode.StretchImage
            Chips(i).Width = 16
            Chips(i).Height = 16
            ' Ten icons of 16 pixels per row. For example, i = 23 lands in column 2 and row 2, at
            ' Left 38 and Top 81.
            Chips(i).Left = 6 + ((i - 1) Mod 10) * 16
            Chips(i).Top = 49 + Int((i - 1) / 10) * 16
            GroupBox2.Controls.Add(Chips(i))
        Next
        For i = 1 To 15
            Anzahl(i) = 11
        Next
        NächsterSpieler()
    End Sub
End Class
