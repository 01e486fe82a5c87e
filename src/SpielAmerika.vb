' Runs a dice game for up to 15 players on a form: players 1 to Spieler roll by clicking Button2,
' and the remaining Gegner players roll automatically. Each turn, Würfeln lines up six dice and
' starts Timer1. Timer1's ticks animate and re-roll the dice, then call WurfAuswertung, which
' scores the throw and calls NächsterSpieler; that either starts the next automatic roll or waits
' for a click. Per player, Runde and Punkte track progress: round one needs the values 1 upward to
' 6, and round two needs them from 6 down to 1, with values already reached held as fixed grey
' dice. The form refuses to close until a winner is set.
Imports System.ComponentModel

Public Class SpielAmerika
    ''' <summary>
    ''' Players 1 to Spieler use Button2, and players Spieler+1 to Spieler+Gegner roll
    ''' automatically. Both must be set before the form loads, because Load starts the first turn.
    ''' </summary>
    Public Spieler As Integer
    Public Gegner As Integer
    ''' <summary>
    ''' Indexed by player number 1 to 15, with element 0 unused, so Spieler plus Gegner must not
    ''' exceed 15 here or in Punkte and Runde.
    ''' </summary>
    Public SpielerName(15) As String
    ''' <summary>
    ''' Timer2 runs from a roll until a human player's turn begins, so time spent waiting for a
    ''' click is not counted.
    ''' </summary>
    Public Spielzeit As Integer
    ''' <summary>
    ''' Stays zero while the game runs; the Closing handler uses it to block closing until
    ''' Auswertung sets it.
    ''' </summary>
    Public Gewinner As Integer
    ''' <summary>
    ''' Current player, cycling from 1 to Spieler plus Gegner; it starts at 0 so that the first
    ''' NächsterSpieler call gives 1.
    ''' </summary>
    Private Reihe As Integer
    ''' <summary>
    ''' In round one, the highest N such that 1 to N have all been shown. In round two it starts at
    ''' 7 and falls to the lowest value reached going down from 6, and reaching 1 wins.
    ''' </summary>
    Private Punkte(15) As Integer
    ''' <summary>
    ''' Either 1 or 2; it becomes 2 only in WurfAuswertung, once Punkte reaches 6.
    ''' </summary>
    Private Runde(15) As Integer
    ''' <summary>
    ''' Total sideways drift of each die over the 26 animation steps, chosen anew by Würfeln.
    ''' </summary>
    Private xNeigung1 As Integer
    Private xNeigung2 As Integer
    Private xNeigung3 As Integer
    Private xNeigung4 As Integer
    Private xNeigung5 As Integer
    Private xNeigung6 As Integer
    ''' <summary>
    ''' Animation step for Timer1, reset to 0 by each Würfeln.
    ''' </summary>
    Private xSchritt As Integer
    ''' <summary>
    ''' Face value of each die after the latest tick; WurfAuswertung scores the values left by step
    ''' 26.
    ''' </summary>
    Private Wurf1 As Integer
    Private Wurf2 As Integer
    Private Wurf3 As Integer
    Private Wurf4 As Integer
    Private Wurf5 As Integer
    Private Wurf6 As Integer

    ''' <summary>
    ''' Wraps back to player 1 after the last player. On a human's turn Timer2 stops until the
    ''' click; an automatic player rolls at once, so consecutive automatic players chain without
    ''' input.
    ''' </summary>
    Public Sub NächsterSpieler()
        Reihe += 1
        If Reihe > Spieler + Gegner Then Reihe = 1
        SpielerdatenAnzeigen()
        If Reihe <= Spieler Then
            Button2.Enabled = True
            Timer2.Enabled = False
        Else
            Button2.Enabled = False
            Timer2.Enabled = True
            Würfeln()
        End If
    End Sub

    ''' <summary>
    ''' Gewinner must be set before Close, otherwise the Closing handler cancels the close.
    ''' </summary>
    Public Sub Auswertung()
        Timer2.Enabled = False
        Gewinner = Reihe
        MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
        Close()
    End Sub

    Public Sub SpielerdatenAnzeigen()
        Label1.Text = SpielerName(Reihe)
    End Sub

    ''' <summary>
    ''' Würfeln disables the button again, so a second click cannot restart a roll mid-animation.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Würfeln()
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Spielzeit += 1
    End Sub

    ''' <summary>
    ''' Puts the dice back in one row at y 262, spaced 38 pixels apart, picks each die's drift and
    ''' hands over to Timer1.
    ''' </summary>
    Public Sub Würfeln()
        Button2.Enabled = False
        Timer2.Enabled = True
        PictureBox1.Visible = False
        PictureBox2.Visible = False
        PictureBox3.Visible = False
        PictureBox4.Visible = False
        PictureBox5.Visible = False
        PictureBox6.Visible = False
        PictureBox1.Visible = True
        PictureBox1.Left = 39
        PictureBox1.Top = 262
        PictureBox2.Visible = True
        PictureBox2.Left = 77
        PictureBox2.Top = 262
        PictureBox3.Visible = True
        PictureBox3.Left = 115
        PictureBox3.Top = 262
        PictureBox4.Visible = True
        PictureBox4.Left = 153
        PictureBox4.Top = 262
        PictureBox5.Visible = True
        PictureBox5.Left = 191
        PictureBox5.Top = 262
        PictureBox6.Visible = True
        PictureBox6.Left = 229
        PictureBox6.Top = 262
        ' Each lower bound is minus the die's start and each upper bound is 268 minus it, so start
        ' plus drift spans 0 to 268 for every die. Die 1 at 39 gets -39 to 229.
        xNeigung1 = Zufallszahl(-39, 229)
        xNeigung2 = Zufallszahl(-77, 191)
        xNeigung3 = Zufallszahl(-115, 153)
        xNeigung4 = Zufallszahl(-153, 115)
        xNeigung5 = Zufallszahl(-191, 77)
        xNeigung6 = Zufallszahl(-229, 39)
        xSchritt = 0
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Steps 1 to 26 move and re-roll the dice. Steps 27 to 36 do nothing, so the final faces stay
    ''' visible, and step 37 scores the throw.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        xSchritt += 1
        Select Case xSchritt
            Case 1 To 26
                ' Kept so the images replaced in this tick can be disposed afterwards; every tick
                ' loads six new files, including the fixed grey dice.
                Dim AlteBilder() As Drawing.Image = {PictureBox1.Image, PictureBox2.Image, PictureBox3.Image, PictureBox4.Image, PictureBox5.Image, PictureBox6.Image}
                ' In round one, die N is held at value N once Punkte is at least N. Example:
                ' Punkte 3 holds dice 1 to 3 as 1, 2 and 3 and rolls dice 4 to 6.
                If Runde(Reihe) = 1 Then
                    If Punkte(Reihe) < 1 Then
                        Wurf1 = Zufallszahl(1, 6)
                        PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf1 & ".jpg")
                        ' Die 1 rises 10 pixels per step, 260 in all. Each die to its right rises
                        ' 2 less, so die 6 does not rise.
                        PictureBox1.Top -= 10
                        ' The division is floating point and the sum is rounded into Left. With a
                        ' drift of 100, step 13 gives 39 + 50 = 89, and step 26 gives 139.
                        PictureBox1.Left = 39 + ((xNeigung1 / 26) * xSchritt)
                    Else
                        Wurf1 = 1
                        PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel1.jpg")
                    End If
                    If Punkte(Reihe) < 2 Then
                        Wurf2 = Zufallszahl(1, 6)
                        PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf2 & ".jpg")
                        PictureBox2.Top -= 8
                        PictureBox2.Left = 77 + ((xNeigung2 / 26) * xSchritt)
                    Else
                        Wurf2 = 2
                        PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel2.jpg")
                    End If
                    If Punkte(Reihe) < 3 Then
                        Wurf3 = Zufallszahl(1, 6)
                        PictureBox3.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf3 & ".jpg")
                        PictureBox3.Top -= 6
                        PictureBox3.Left = 115 + ((xNeigung3 / 26) * xSchritt)
                    Else
                        Wurf3 = 3
                        PictureBox3.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel3.jpg")
                    End If
                    If Punkte(Reihe) < 4 Then
                        Wurf4 = Zufallszahl(1, 6)
                        PictureBox4.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf4 & ".jpg")
                        PictureBox4.Top -= 4
                        PictureBox4.Left = 153 + ((xNeigung4 / 26) * xSchritt)
                    Else
                        Wurf4 = 4
                        PictureBox4.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel4.jpg")
                    End If
                    If Punkte(Reihe) < 5 Then
                        Wurf5 = Zufallszahl(1, 6)
                        PictureBox5.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf5 & ".jpg")
                        PictureBox5.Top -= 2
                        PictureBox5.Left = 191 + ((xNeigung5 / 26) * xSchritt)
                    Else
                        Wurf5 = 5
                        PictureBox5.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel5.jpg")
                    End If
                    If Punkte(Reihe) < 6 Then
                        Wurf6 = Zufallszahl(1, 6)
                        PictureBox6.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf6 & ".jpg")
                        PictureBox6.Top -= 0
                        PictureBox6.Left = 229 + ((xNeigung6 / 26) * xSchritt)
                    Else
                        Wurf6 = 6
                        PictureBox6.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel6.jpg")
                    End If
                Else
                    ' In round two, die N rolls only while Punkte exceeds N, so dice Punkte to 6
                    ' are held. Punkte 7 rolls all six dice; Punkte 5 holds dice 5 and 6.
                    If Punkte(Reihe) > 1 Then
                        Wurf1 = Zufallszahl(1, 6)
                        PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf1 & ".jpg")
                        PictureBox1.Top -= 10
                        PictureBox1.Left = 39 + ((xNeigung1 / 26) * xSchritt)
                    Else
                        Wurf1 = 1
                        PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel1.jpg")
                    End If
                    If Punkte(Reihe) > 2 Then
                        Wurf2 = Zufallszahl(1, 6)
                        PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf2 & ".jpg")
                        PictureBox2.Top -= 8
                        PictureBox2.Left = 77 + ((xNeigung2 / 26) * xSchritt)
                    Else
                        Wurf2 = 2
                        PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel2.jpg")
                    End If
                    If Punkte(Reihe) > 3 Then
                        Wurf3 = Zufallszahl(1, 6)
                        PictureBox3.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf3 & ".jpg")
                        PictureBox3.Top -= 6
                        PictureBox3.Left = 115 + ((xNeigung3 / 26) * xSchritt)
                    Else
                        Wurf3 = 3
                        PictureBox3.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel3.jpg")
                    End If
                    If Punkte(Reihe) > 4 Then
                        Wurf4 = Zufallszahl(1, 6)
                        PictureBox4.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf4 & ".jpg")
                        PictureBox4.Top -= 4
                        PictureBox4.Left = 153 + ((xNeigung4 / 26) * xSchritt)
                    Else
                        Wurf4 = 4
                        PictureBox4.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel4.jpg")
                    End If
                    If Punkte(Reihe) > 5 Then
                        Wurf5 = Zufallszahl(1, 6)
                        PictureBox5.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf5 & ".jpg")
                        PictureBox5.Top -= 2
                        PictureBox5.Left = 191 + ((xNeigung5 / 26) * xSchritt)
                    Else
                        Wurf5 = 5
                        PictureBox5.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel5.jpg")
                    End If
                    If Punkte(Reihe) > 6 Then
                        Wurf6 = Zufallszahl(1, 6)
                        PictureBox6.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf6 & ".jpg")
                        PictureBox6.Top -= 0
                        PictureBox6.Left = 229 + ((xNeigung6 / 26) * xSchritt)
                    Else
                        Wurf6 = 6
                        PictureBox6.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel6.jpg")
                    End If
                End If
                ' Disposed only after every box holds its new image, which also releases the files
                ' Image.FromFile keeps open.
                For Each AltesBild As Drawing.Image In AlteBilder
                    If AltesBild IsNot Nothing Then AltesBild.Dispose()
                Next
            ' The timer is stopped before scoring because WurfAuswertung may start the next roll,
            ' which re-enables it.
            Case 37
                Timer1.Enabled = False
                WurfAuswertung()
        End Select
    End Sub

    ''' <summary>
    ''' Walks through the needed values in order and stops at the first value no die shows. The
    ''' fixed dice always supply the values already reached, so Punkte never falls back.
    ''' </summary>
    Public Sub WurfAuswertung()
        Dim Fertig As Boolean
        If Runde(Reihe) = 1 Then
            ' Example: dice 3, 1, 5, 2, 6, 2 show 1, 2 and 3 but no 4, so Punkte becomes 3. If no
            ' die shows 1, Punkte keeps its old value.
            For i = 1 To 6
                ' Fertig lets only the first matching die count and tells the loop when value i is
                ' absent.
                Fertig = False
                If Wurf1 = i And Fertig = False Then
                    Punkte(Reihe) = i
                    Fertig = True
                End If
                If Wurf2 = i And Fertig = False Then
                    Punkte(Reihe) = i
                    Fertig = True
                End If
                If Wurf3 = i And Fertig = False Then
                    Punkte(Reihe) = i
                    Fertig = True
                End If
                If Wurf4 = i And Fertig = False Then
                    Punkte(Reihe) = i
                    Fertig = True
                End If
                If Wurf5 = i And Fertig = False Then
                    Punkte(Reihe) = i
                    Fertig = True
                End If
                If Wurf6 = i And Fertig = False Then
                    Punkte(Reihe) = i
                    Fertig = True
                End If
                If Fertig = False Then Exit For
            Next i
            ' Setting Punkte to 7 makes the next throw roll all six dice, since die 6 rolls only
            ' while Punkte exceeds 6.
            If Punkte(Reihe) = 6 Then
                Runde(Reihe) = 2
                Punkte(Reihe) = 7
            End If
        Else
            ' Example: from Punkte 7, the dice 6, 2, 5, 6, 1, 3 show 6 and 5 but no 4, leaving
            ' Punkte at 5.
            For i = 6 To 1 Step -1
                Fertig = False
                If Wurf1 = i And Fertig = False Then
                    Punkte(Reihe) = i
                    Fertig = True
                End If
                If Wurf2 = i And Fertig = False Then
                    Punkte(Reihe) = i
                    Fertig = True
                End If
                If Wurf3 = i And Fertig = False Then
                    Punkte(Reihe) = i
                    Fertig = True
                End If
                If Wurf4 = i And Fertig = False Then
                    Punkte(Reihe) = i
                    Fertig = True
                End If
                If Wurf5 = i And Fertig = False Then
                    Punkte(Reihe) = i
                    Fertig = True
                End If
                If Wurf6 = i And Fertig = False Then
                    Punkte(Reihe) = i
                    Fertig = True
                End If
                If Fertig = False Then Exit For
            Next i
            ' Exit Sub skips NächsterSpieler because Auswertung has already closed the form.
            If Punkte(Reihe) = 1 Then
                Auswertung()
                Exit Sub
            End If
        End If
        ' The turn passes after every throw, including the throw that completes round one.
        NächsterSpieler()
    End Sub

    Private Sub SpielAmerika_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Resets all 15 player slots before the first turn starts.
    ''' </summary>
    Private Sub SpielAmerika_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Spielzeit = 0
        Gewinner = 0
        Reihe = 0
        For i = 1 To 15
            Punkte(i) = 0
            Runde(i) = 1
        Next i
        NächsterSpieler()
    End Sub
End Class
