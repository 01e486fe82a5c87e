' Runs a two-dice chip game in which human seats and automatically playing seats take turns.
' NächsterSpieler moves Reihe to the next seat that is not eliminated. A human seat waits for
' Button2; any other seat starts its roll at once. Timer1 then animates both dice and calls
' WurfAuswertung, which updates the shared board (Belegt, BauchChips) and the current seat's Chips
' and then starts the next turn. The first seat to reach zero chips wins, and the form refuses to
' close before that.
Imports System.ComponentModel

Public Class SpielPeter

    Public Gewinner As Integer ' Nummer des Spielers, der das Spiel gewonnen hat
    ''' <summary>
    ''' Seats 1 to Spieler are played with Button2. Seats Spieler+1 to Spieler+Gegner roll on their
    ''' own. Arrays indexed by seat are used from 1 to 15.
    ''' </summary>
    Public Spieler As Integer
    Public Gegner As Integer
    Public SpielerName(15) As String

    ''' <summary>
    ''' This is the current seat, counted from 1. It is 0 before the first turn so that
    ''' NächsterSpieler lands on seat 1.
    ''' </summary>
    Private Reihe As Integer

    Private xNeigung1 As Integer
    Private xNeigung2 As Integer
    Private xSchritt As Integer

    Private Wurf1 As Integer
    Private Wurf2 As Integer
    Public SpielZeit As Integer

    ''' <summary>
    ''' Indexed by dice sum from 2 to 12. True means a chip lies on that number. Index 1 and index
    ''' 10 are never set to True.
    ''' </summary>
    Private Belegt(12) As Boolean
    Private Chips(15) As Integer

    Private Vorrat(40) As PictureBox
    Private Bauch(40) As PictureBox

    Public Ausgeschieden(15) As Boolean

    Private ZahlChip(12) As PictureBox

    ''' <summary>
    ''' Chips paid on a sum of 10. The count only ever grows.
    ''' </summary>
    Private BauchChips As Integer

    Sub NächsterSpieler()

        ' Wraps around past the last seat while skipping eliminated seats. With Spieler=2,
        ' Gegner=1 and Reihe=3, Reihe becomes 4, then 1.
        Do
            Reihe += 1
            If Reihe > Spieler + Gegner Then Reihe = 1
        Loop While Ausgeschieden(Reihe)

        SpielerDatenAnzeigen()

        If Reihe <= Spieler Then
            Button2.Enabled = True
            ' SpielZeit is counted from each roll until the next human turn begins.
            Timer2.Enabled = False
        Else
            Button2.Enabled = False

            PictureBox1.Left = 115
            PictureBox1.Top = 262

            PictureBox2.Left = 153
            PictureBox2.Top = 262

            ' This is the total sideways drift over the 26 animation steps. Die 1 ends at Left 115
            ' + xNeigung1.
            xNeigung1 = Zufallszahl(-115, 153)
            xNeigung2 = Zufallszahl(-153, 115)

            xSchritt = 0
            Timer1.Enabled = True
            Timer2.Enabled = True
        End If 

    End Sub

    Sub SpielerDatenAnzeigen()
        Dim i As Integer

        Label1.Text = SpielerName(Reihe)

        ' At most the 40 preallocated boxes can be shown. With 7 chips, boxes 1 to 7 are shown and
        ' 8 to 40 are hidden.
        For i = 1 To Math.Min(Chips(Reihe), 40)
            Vorrat(i).Visible = True
        Next

        For i = Chips(Reihe) + 1 To 40
            Vorrat(i).Visible = False
        Next

        ' Mirrors Belegt, so ZahlChip 1 and 10 always stay hidden.
        For i = 1 To 12
            ZahlChip(i).Visible = Belegt(i)
        Next

        For i = 1 To Math.Min(BauchChips, 40)
            Bauch(i).Visible = True
        Next

        For i = BauchChips + 1 To 40
            Bauch(i).Visible = False
        Next 

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Button2.Enabled = False
        PictureBox1.Left = 115
        PictureBox1.Top = 262

        PictureBox2.Left = 153
        PictureBox2.Top = 262
        xNeigung1 = Zufallszahl(-115, 153)
        xNeigung2 = Zufallszahl(-153, 115)
        xSchritt = 0
        Timer1.Enabled = True
        Timer2.Enabled = True

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        xSchritt += 1

        Select Case xSchritt

            ' On ticks 1 to 26 the code picks new random faces and moves the dice. Ticks 27 to 36
            ' are a pause that keeps the last faces. Tick 37 scores those faces.
            Case 1 To 26
                Dim alt1 As Drawing.Image = PictureBox1.Image
                Dim alt2 As Drawing.Image = PictureBox2.Image
                Wurf1 = Zufallszahl(1, 6)
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf1 & ".jpg")
                Wurf2 = Zufallszahl(1, 6)
                PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf2 & ".jpg")
                ' The old images are disposed only after they have been replaced, so a PictureBox
                ' never holds a disposed image.
                If alt1 IsNot Nothing Then alt1.Dispose()
                If alt2 IsNot Nothing Then alt2.Dispose()

                ' Die 1 rises 10 px per tick and die 2 rises 8 px. After 26 ticks their Top values
                ' are 2 and 54.
                PictureBox1.Top = PictureBox1.Top - 10
                ' The division produces a Double, which is rounded on assignment. With
                ' xNeigung1=52 at step 13, Left becomes 115+26=141.
                PictureBox1.Left = 115 + xNeigung1 / 26 * xSchritt
                PictureBox2.Top = PictureBox2.Top - 8
                PictureBox2.Left = 153 + xNeigung2 / 26 * xSchritt

            Case 37
                Timer1.Enabled = False
                WurfAuswertung()
        End Select

    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        SpielZeit = SpielZeit + 1
    End Sub

    Sub WurfAuswertung()

        Dim Summe As Integer = Wurf1 + Wurf2

        ' A sum of 10 always costs a chip, which goes to BauchChips. Any other sum toggles its
        ' spot. If the spot is occupied, the player takes the chip (+1); if it is free, the player
        ' places one (−1). Rolling 4+3 on a free 7 turns Chips from 7 into 6.
        If Summe <> 10 Then
            If Belegt(Summe) = True Then
                Belegt(Summe) = False

                Chips(Reihe) = Chips(Reihe) + 1
            Else
                Belegt(Summe) = True

                Chips(Reihe) = Chips(Reihe) - 1
            End If

        Else

            BauchChips = BauchChips + 1

            Chips(Reihe) = Chips(Reihe) - 1
        End If

        If Chips(Reihe) = 0 Then
            ' Redraws first so the empty stock is shown before the message. Gewinner is set before
            ' Close so that the Closing handler lets the form close.
            SpielerDatenAnzeigen()
            Gewinner = Reihe

            MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
            Me.Close()
        Else
            NächsterSpieler()
        End If

    End Sub

    Private Sub SpielPeter_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim i As Integer

        Reihe = 0
        SpielZeit = 0

        Gewinner = 0

        BauchChips = 0

        For i = 1 To 12

            Belegt(i) = False

            ZahlChip(i) = New PictureBox

            ZahlChip(i).Image = Image.FromFile(My.Application.Info.DirectoryPath & "\material\Chip.ico")
            ZahlChip(i).SizeMode = PictureBoxSizeMode.StretchImage

            ZahlChip(i).Width = 16
            ZahlChip(i).Height = 16

            ' Centers the 16 px chip (offset of −8) on the number's spot, which is measured
            ' relative to PictureBox3.
            ZahlChip(i).Left = PeterZahlLinks(i) - 8 + PictureBox3.Left
            ZahlChip(i).Top = PeterZahlOben(i) - 8 + PictureBox3.Top

            ZahlChip(i).Visible = False

            GroupBox2.Controls.Add(ZahlChip(i))

            ZahlChip(i).BringToFront()

        Next 

        ' All 15 seats start with 7 chips, whatever the number of players.
        For i = 1 To 15
            Chips(i) = 7
        Next

        For i = 1 To 40
            Bauch(i) = New PictureBox
            Bauch(i).Image = Image.FromFile(My.Application.Info.DirectoryPath & "\material\Chip.ico")
            Bauch(i).SizeMode = PictureBoxSizeMode.StretchImage

            Bauch(i).Width = 16
            Bauch(i).Height = 16

            ' Positions are randomized once at load and stay fixed during the game.
            Bauch(i).Left = Zufallszahl(55, 105) + PictureBox3.Left
            Bauch(i).Top = Zufallszahl(75, 150) + PictureBox3.Top

            GroupBox2.Controls.Add(Bauch(i))
            Bauch(i).BringToFront()

            Vorrat(i) = New PictureBox
            Vorrat(i).Image = Image.FromFile(My.Application.Info.DirectoryPath & "\material\Chip.ico")
            Vorrat(i).SizeMode = PictureBoxSizeMode.StretchImage

            Vorrat(i).Width = 16
            Vorrat(i).Height = 16

            ' Stock chips form one row 16 px apart starting at x=6.
            Vorrat(i).Left = 6 + 16 * (i - 1)
            Vorrat(i).Top = 49
            Vorrat(i).BringToFront()

            GroupBox2.Controls.Add(Vorrat(i))
        Next

        NächsterSpieler()

    End Sub

    Private Sub SpielPeter_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing

        ' Gewinner is 0 until someone wins, so every attempt to close before then is cancelled.
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' Returns the x offset of a number's spot on the board picture. Numbers without an entry, such
    ''' as 1 and 10, return 0.
    ''' </summary>
    Function PeterZahlLinks(ZahlNr As Integer) As Integer

        PeterZahlLinks = 0

        If ZahlNr = 2 Then PeterZahlLinks = 88
        If ZahlNr = 3 Then PeterZahlLinks = 88
        If ZahlNr = 4 Then PeterZahlLinks = 59
        If ZahlNr = 5 Then PeterZahlLinks = 118
        If ZahlNr = 6 Then PeterZahlLinks = 23
        If ZahlNr = 7 Then PeterZahlLinks = 150
        If ZahlNr = 8 Then PeterZahlLinks = 52
        If ZahlNr = 9 Then PeterZahlLinks = 124
        If ZahlNr = 11 Then PeterZahlLinks = 22
        If ZahlNr = 12 Then PeterZahlLinks = 154

    End Function

    ''' <summary>
    ''' Returns the matching y offset, with 0 for numbers that have no entry.
    ''' </summary>
    Function PeterZahlOben(ZahlNr As Integer) As Integer

        PeterZahlOben = 0

        If ZahlNr = 2 Then PeterZahlOben = 90
        If ZahlNr = 3 Then PeterZahlOben = 55
        If ZahlNr = 4 Then PeterZahlOben = 59
        If ZahlNr = 5 Then PeterZahlOben = 59
        If ZahlNr = 6 Then PeterZahlOben = 40
        If ZahlNr = 7 Then PeterZahlOben = 40
        If ZahlNr = 8 Then PeterZahlOben = 166
        If ZahlNr = 9 Then PeterZahlOben = 166
        If ZahlNr = 11 Then PeterZahlOben = 184
        If ZahlNr = 12 Then PeterZahlOben = 184

    End Function 

End Class
