' Runs a six-round dice game in which players 1 to Spieler are people and the players after them
' are played by the computer. NächsterSpieler moves the turn on and either waits for Button2 or
' starts the roll itself. Timer1 animates the die and then calls WurfAuswertung, which writes the
' score into that player's Punkte string and calls NächsterSpieler again. SpielerdatenAnzeigen
' decodes those strings into a label grid, and after round six SpielAuswertung names the winner
' and closes the form.
Imports System.ComponentModel

Public Class Spiel6
    Public Gewinner As Integer
    Public Spieler As Integer
    Public Gegner As Integer
    Public SpielerName(15) As String

    Private Reihe As Integer
    Private xNeigung As Integer
    Private xSchritt As Integer
    Private Wurf As Integer
    Public SpielZeit As Integer
    ''' <summary>
    ''' One string per player with six one-character slots: each slot holds the chosen slot number
    ''' times the die value plus 35, and "#" (code 35) marks a slot that is still free and decodes
    ''' to 0.
    ''' </summary>
    Private Punkte(15) As String
    Private Summe(15) As Integer
    ''' <summary>
    ''' A grid of 16 columns by 8 rows. Column 0 holds the slot numbers and Σ; column i holds player
    ''' i's short name, six slot scores and the sum.
    ''' </summary>
    Private Eintrag(128) As Label
    Private Runde As Integer

    Private Sub SpielSechser_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Left = -6
        Reihe = 0
        SpielZeit = 0
        Gewinner = 0
        Runde = 1
        For ct As Integer = 1 To 15
            Punkte(ct) = "######"
            Summe(ct) = 0
        Next
        For ct As Integer = 1 To 128
            Eintrag(ct) = New Label
            Eintrag(ct).Font = Label2.Font
            Eintrag(ct).BorderStyle = BorderStyle.FixedSingle
            Eintrag(ct).AutoSize = False
            Eintrag(ct).Height = 26
            Eintrag(ct).Width = 42
            ' The column is (ct-1)\8 and the row is (ct-1) Mod 8. For example, ct=10 gives column
            ' 1 and row 1, so Left=48 and Top=75.
            Eintrag(ct).Left = Int((ct - 1) / 8) * 42 + 6
            Eintrag(ct).Top = (ct - 1) Mod 8 * 26 + 49
            Eintrag(ct).TextAlign = ContentAlignment.MiddleCenter
            Eintrag(ct).ForeColor = Color.RoyalBlue
            If ct >= 2 And ct <= 7 Then
                Eintrag(ct).Text = CStr(ct - 1)
            ElseIf ct = 8 Then
                Eintrag(ct).Text = "Σ"
            ElseIf ct >= 9 And ct Mod 8 = 1 Then
                ' Row 0 of column i is the header for player i, so SpielerName and the player
                ' count must be set before the form loads.
                Eintrag(ct).Text = Module1.Kürzel(SpielerName(Int((ct - 1) / 8)))
            End If
            GroupBox2.Controls.Add(Eintrag(ct))
        Next
        ' Reihe starts at 0, so this first call selects player 1.
        NächsterSpieler()
    End Sub

    Public Sub NächsterSpieler()
        Reihe += 1
        If Reihe > Spieler + Gegner Then
            Reihe = 1
            Runde += 1
            ' Each turn fills exactly one slot, so six rounds fill all six slots before the game
            ' is scored.
            If Runde = 7 Then
                SpielAuswertung()
                Exit Sub
            End If
        End If
        SpielerdatenAnzeigen()
        ' A human turn waits for Button2 with the game clock stopped. A computer turn starts the
        ' clock and the roll animation right away.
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

    Public Sub SpielerdatenAnzeigen()
        Label1.Text = SpielerName(Reihe)
        For i As Integer = 1 To Spieler + Gegner
            Summe(i) = 0
            For ct As Integer = 1 To 6
                ' Decodes each slot by subtracting 35. For example, "/" (code 47) shows 12, while
                ' "#" is shown blank but still adds 0 to the sum.
                If Asc(Mid(Punkte(i), ct, 1)) - 35 = 0 Then
                    Eintrag(9 + (i - 1) * 8 + ct).Text = ""
                Else
                    Eintrag(9 + (i - 1) * 8 + ct).Text = CStr(Asc(Mid(Punkte(i), ct, 1)) - 35)
                End If
                Summe(i) += Asc(Mid(Punkte(i), ct, 1)) - 35
            Next
            ' The sum goes in row 7 of column i, which is index i*8+8.
            Eintrag(i * 8 + 8).Text = CStr(Summe(i))
        Next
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

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Ticks 1 to 26 show a random face and move the die; ticks 27 to 36 match no case and act
        ' as a pause; tick 37 stops the timer and scores the last face shown.
        xSchritt += 1
        Select Case xSchritt

            Case 1 To 26
                Wurf = Allgemein.Zufallszahl(1, 6)
                Dim AltesBild As Drawing.Image = PictureBox1.Image
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf & ".jpg")
                ' Disposes the previous face image once the new one is in place, so images loaded
                ' from file do not pile up.
                If AltesBild IsNot Nothing Then AltesBild.Dispose()
                PictureBox1.Top -= 10
                ' Moves the die along a straight slope. For example, with xNeigung=104 it drifts 4
                ' pixels right per tick, ending at Left 238, while Top rises from 262 to 2.
                PictureBox1.Left = 134 + xNeigung / 26 * xSchritt

            Case 37
                Timer1.Enabled = False
                WurfAuswertung()

        End Select
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' The clock runs during rolls and computer turns. It is stopped while a human turn waits
        ' for the click.
        SpielZeit += 1
    End Sub

    Public Sub WurfAuswertung()
        Dim Aktion As Boolean

        If Reihe <= Spieler Then
            ' Only free slots get an enabled button, so the player can only pick an empty slot.
            If Mid(Punkte(Reihe), 1, 1) = "#" Then
                ReiheDialog.Button1.Enabled = True
            Else
                ReiheDialog.Button1.Enabled = False
            End If
            If Mid(Punkte(Reihe), 2, 1) = "#" Then
                ReiheDialog.OK_Button.Enabled = True
            Else
                ReiheDialog.OK_Button.Enabled = False
            End If
            If Mid(Punkte(Reihe), 3, 1) = "#" Then
                ReiheDialog.Button2.Enabled = True
            Else
                ReiheDialog.Button2.Enabled = False
            End If
            If Mid(Punkte(Reihe), 4, 1) = "#" Then
                ReiheDialog.Button4.Enabled = True
            Else
                ReiheDialog.Button4.Enabled = False
            End If
            If Mid(Punkte(Reihe), 5, 1) = "#" Then
                ReiheDialog.Button3.Enabled = True
            Else
                ReiheDialog.Button3.Enabled = False
            End If
            If Mid(Punkte(Reihe), 6, 1) = "#" Then
                ReiheDialog.Cancel_Button.Enabled = True
            Else
                ReiheDialog.Cancel_Button.Enabled = False
            End If
            ReiheDialog.ShowDialog()
            ' The dialog buttons map to slots through their results: Abort is 1, OK is 2, Ignore
            ' is 3, No is 4, Yes is 5 and Retry is 6.
            Select Case ReiheDialog.DialogResult
                Case Windows.Forms.DialogResult.Abort
                    Mid(Punkte(Reihe), 1, 1) = Chr(Wurf + 35) 'Button1
                ' Cancel, for example closing the dialog without a choice, fills the first free
                ' slot instead.
                Case Windows.Forms.DialogResult.Cancel
                    For ct As Integer = 1 To 6
                        If Mid(Punkte(Reihe), ct, 1) = "#" Then
                            Mid(Punkte(Reihe), ct, 1) = Chr(ct * Wurf + 35)
                            Exit For
                        End If
                    Next
                Case Windows.Forms.DialogResult.Ignore
                    Mid(Punkte(Reihe), 3, 1) = Chr(3 * Wurf + 35) 'Button2
                Case Windows.Forms.DialogResult.No
                    Mid(Punkte(Reihe), 4, 1) = Chr(4 * Wurf + 35) 'Button4
                Case Windows.Forms.DialogResult.Yes
                    Mid(Punkte(Reihe), 5, 1) = Chr(5 * Wurf + 35) 'Button3
                Case Windows.Forms.DialogResult.OK
                    Mid(Punkte(Reihe), 2, 1) = Chr(2 * Wurf + 35) 'OK_Button
                Case Windows.Forms.DialogResult.Retry
                    Mid(Punkte(Reihe), 6, 1) = Chr(6 * Wurf + 35) 'Cancel_Button
            End Select
        Else ' Computer
            ' The computer prefers the slot that matches the die. If it is taken, it tries the
            ' nearest free lower slot, then the nearest free higher slot. For example, a 4 with
            ' slot 4 used and slot 3 free stores 12.
            If Mid(Punkte(Reihe), Wurf, 1) = "#" Then
                Mid(Punkte(Reihe), Wurf, 1) = Chr(Wurf ^ 2 + 35)
            Else
                Aktion = False
                For ct As Integer = Wurf - 1 To 1 Step -1
                    If Mid(Punkte(Reihe), ct, 1) = "#" Then
                        Mid(Punkte(Reihe), ct, 1) = Chr(ct * Wurf + 35)
                        Aktion = True
                        Exit For
                    End If
                Next
                If Not Aktion Then
                    For ct As Integer = Wurf + 1 To 6
                        If Mid(Punkte(Reihe), ct, 1) = "#" Then
                            Mid(Punkte(Reihe), ct, 1) = Chr(ct * Wurf + 35)
                            Aktion = True
                            Exit For
                        End If
                    Next
                End If
            End If
        End If
        NächsterSpieler()
    End Sub

    Public Sub SpielAuswertung()
        SpielerdatenAnzeigen()
        Dim SpielerPunkte As Integer
        Dim SpielerWert As Integer
        For ct As Integer = 1 To Spieler + Gegner
            ' The strict comparison means that on a tie the player with the lower number wins.
            If Summe(ct) > SpielerPunkte Then
                SpielerPunkte = Summe(ct)
                SpielerWert = ct
            End If
        Next
        Gewinner = SpielerWert
        MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
        Close()
    End Sub

    Private Sub SpielSechser_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Blocks every close until SpielAuswertung has set a winner, which it does before calling
        ' Close.
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub
End Class
