''' <summary>
''' Runs a dice-and-chip game in which human players and computer opponents take turns in a fixed
''' cycle that skips anyone marked out. A human starts a throw with Button2, while NächsterSpieler
''' starts a computer throw by itself. Timer1 animates both dice for 26 ticks, then on tick 37 stops
''' and calls WurfAuswertung. WurfAuswertung moves one chip between the current player, the numbered
''' fields and the central pile, eliminates a player who reaches zero, and then either closes the
''' form with a winner or passes the turn on. Timer2 counts SpielZeit; it is switched off when a
''' human's turn begins and on again at each throw.
''' </summary>
Public Class SpielHansel
    Public Gewinner As Integer
    Public Spieler As Integer
    Public Gegner As Integer
    Public SpielerName(15) As String
    ''' <summary>
    ''' 1-based index of the current player; 1 to Spieler are humans and the rest are computer
    ''' opponents, so Spieler + Gegner must stay within 15.
    ''' </summary>
    Private Reihe As Integer

    ''' <summary>
    ''' Total horizontal drift of each die over the 26 animation steps; the bounds put each die's
    ''' final Left between 0 and 268.
    ''' </summary>
    Private xNeigung1 As Integer
    Private xNeigung2 As Integer
    Private xSchritt As Integer
    Private Wurf1 As Integer
    Private Wurf2 As Integer
    Public SpielZeit As Integer
    ''' <summary>
    ''' Indexed by dice sum 2 to 12; index 7 is never set because a seven goes to the pile.
    ''' </summary>
    Private Belegt(12) As Boolean
    ''' <summary>
    ''' Chips each player holds, starting at 4.
    ''' </summary>
    Private Chips(15) As Integer

    Private Vorrat(40) As PictureBox
    Private Bauch(40) As PictureBox
    Public Ausgeschieden(15) As Boolean

    Private ZahlChip(12) As PictureBox
    ''' <summary>
    ''' Chips in the central pile, one added per seven thrown.
    ''' </summary>
    Private BauchChips As Integer

    Sub NächsterSpieler()
        ' At least two players remain whenever this runs, because WurfAuswertung closes the form
        ' once only one is left.
        Do
            Reihe = Reihe + 1
            If Reihe > Spieler + Gegner Then Reihe = 1
        Loop Until Ausgeschieden(Reihe) = False

        SpielerDatenAnzeigen()

        If Reihe <= Spieler Then
            Button2.Enabled = True
            Timer2.Enabled = False
        Else
            Button2.Enabled = False

            PictureBox1.Left = 115 : PictureBox1.Top = 262
            PictureBox2.Left = 153 : PictureBox2.Top = 262

            xNeigung1 = Zufallszahl(-115, 153)
            xNeigung2 = Zufallszahl(-153, 115)
            xSchritt = 0

            Timer1.Enabled = True
            Timer2.Enabled = True
        End If
    End Sub

    Sub SpielerDatenAnzeigen()
        Label1.Text = SpielerName(Reihe)
        Dim a As Integer
        ' Only 40 images exist, so the count is capped; if Chips exceeds 40, the hiding loop below
        ' runs zero times.
        For a = 1 To Math.Min(Chips(Reihe), 40)
            Vorrat(a).Visible = True
        Next

        For a = Chips(Reihe) + 1 To 40
            Vorrat(a).Visible = False
        Next

        For a = 1 To 12
            ZahlChip(a).Visible = Belegt(a)
        Next

        For a = 1 To Math.Min(BauchChips, 40)
            Bauch(a).Visible = True
        Next
        For a = BauchChips + 1 To 40
            Bauch(a).Visible = False
        Next
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Disabled so the human cannot start a second throw while one is still animating.
        Button2.Enabled = False

        PictureBox1.Left = 115 : PictureBox1.Top = 262
        PictureBox2.Left = 153 : PictureBox2.Top = 262

        xNeigung1 = Zufallszahl(-115, 153)
        xNeigung2 = Zufallszahl(-153, 115)
        xSchritt = 0

        Timer1.Enabled = True
        Timer2.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        xSchritt += 1

        ' Ticks 27 to 36 do nothing, leaving the final faces visible briefly before the result is
        ' scored.
        Select Case xSchritt
            Case 1 To 26
                Wurf1 = Zufallszahl(1, 6)
                Dim AltBild1 As Drawing.Image = PictureBox1.Image
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf1 & ".jpg")
                ' The replaced image is disposed so each tick does not leave a loaded file image
                ' behind.
                If AltBild1 IsNot Nothing Then AltBild1.Dispose()
                Wurf2 = Zufallszahl(1, 6)
                Dim AltBild2 As Drawing.Image = PictureBox2.Image
                PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf2 & ".jpg")
                If AltBild2 IsNot Nothing Then AltBild2.Dispose()

                PictureBox1.Top = PictureBox1.Top - 10
                ' Example: with xNeigung1 = 52, step 13 gives 115 + 2 * 13 = 141 and step 26 gives
                ' 167; Top falls from 262 to 2 over the 26 steps.
                PictureBox1.Left = CInt(115 + xNeigung1 / 26 * xSchritt)
                PictureBox2.Top = PictureBox2.Top - 8
                PictureBox2.Left = CInt(153 + xNeigung2 / 26 * xSchritt)

            Case 37
                Timer1.Enabled = False
                WurfAuswertung()
        End Select
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        SpielZeit += 1
    End Sub

    Sub WurfAuswertung()
        Dim Wurfsumme As Integer = Wurf1 + Wurf2

        ' A seven moves a chip to the pile. Any other sum toggles its field: a free field costs
        ' the player a chip, and an occupied field gives that chip back. For example, an 8 on a
        ' free field drops the player from 4 to 3 chips, and the next 8 thrown returns one.
        If Wurfsumme = 7 Then
            BauchChips += 1
            Chips(Reihe) -= 1
        Else
            If Belegt(Wurfsumme) = True Then
                Belegt(Wurfsumme) = False
                Chips(Reihe) += 1
            Else
                Belegt(Wurfsumme) = True
                Chips(Reihe) -= 1
            End If
        End If

        ' Elimination happens only at exactly zero; the display is refreshed first so the message
        ' appears over the emptied row.
        If Chips(Reihe) = 0 Then
            SpielerDatenAnzeigen()
            MsgBox(SpielerName(Reihe) & " hat keine Chips mehr und scheidet aus.")
            Ausgeschieden(Reihe) = True
        End If

        Dim NochNichtAusgeschiedene As Integer = 0
        Dim NochNichtAusgeschiedener As Integer

        For a As Integer = 1 To Spieler + Gegner
            If Ausgeschieden(a) = False Then
                NochNichtAusgeschiedene += 1
                NochNichtAusgeschiedener = a
            End If
        Next

        If NochNichtAusgeschiedene = 1 Then
            ' Gewinner is set before Close so that the Closing handler lets the form shut.
            Gewinner = NochNichtAusgeschiedener
            SpielerDatenAnzeigen()
            MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
            Me.Close()
            Exit Sub
        End If


        NächsterSpieler()
    End Sub

    Private Sub SpielHansel_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Gewinner stays 0 until a winner is found, so any earlier close attempt is cancelled.
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub

    Private Sub SpielHansel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starting at 0 means the first NächsterSpieler call advances to player 1.
        Reihe = 0
        SpielZeit = 0
        Gewinner = 0
        BauchChips = 0

        For Punkt As Integer = 1 To 12
            Belegt(Punkt) = False

            ZahlChip(Punkt) = New PictureBox
            ZahlChip(Punkt).Image = Image.FromFile(My.Application.Info.DirectoryPath & "\material\Chip.ico")
            ZahlChip(Punkt).SizeMode = PictureBoxSizeMode.StretchImage
            ZahlChip(Punkt).Width = 16
            ZahlChip(Punkt).Height = 16
            ' Subtracting 8 centres the 16-pixel chip on the field's point within PictureBox3.
            ZahlChip(Punkt).Left = HanselZahlLinks(Punkt) - 8 + PictureBox3.Left
            ZahlChip(Punkt).Top = HanselZahlOben(Punkt) - 8 + PictureBox3.Top
            ZahlChip(Punkt).Visible = False
            GroupBox2.Controls.Add(ZahlChip(Punkt))
            ZahlChip(Punkt).BringToFront()
        Next

        For a As Integer = 1 To 15
            Chips(a) = 4
        Next

        For a As Integer = 1 To 40
            Bauch(a) = New PictureBox
            Bauch(a).Image = Image.FromFile(My.Application.Info.DirectoryPath & "\material\Chip.ico")
            Bauch(a).SizeMode = PictureBoxSizeMode.StretchImage
            Bauch(a).Width = 16
            Bauch(a).Height = 16
            ' Pile chips are scattered randomly within a fixed region of PictureBox3.
            Bauch(a).Left = Zufallszahl(47, 104) + PictureBox3.Left
            Bauch(a).Top = Zufallszahl(48, 104) + PictureBox3.Top
            GroupBox2.Controls.Add(Bauch(a))
            Bauch(a).BringToFront()

            Vorrat(a) = New PictureBox
            Vorrat(a).Image = Image.FromFile(My.Application.Info.DirectoryPath & "\material\Chip.ico")
            Vorrat(a).SizeMode = PictureBoxSizeMode.StretchImage
            Vorrat(a).Width = 16
            Vorrat(a).Height = 16
            ' The chips sit in a row at a 16-pixel pitch, so chip 40 has a Left of 630.
            Vorrat(a).Left = 6 + 16 * (a - 1)
            Vorrat(a).Top = 49
            GroupBox2.Controls.Add(Vorrat(a))
        Next

        NächsterSpieler()
    End Sub

    ''' <summary>
    ''' Returns the x offset of a field inside PictureBox3; 7 and any unlisted number give 0.
    ''' </summary>
    Function HanselZahlLinks(ByVal ZahlNr As Integer) As Integer
        Dim Ausgabe As Integer = 0

        If ZahlNr = 2 Then Ausgabe = 84
        If ZahlNr = 3 Then Ausgabe = 112
        If ZahlNr = 4 Then Ausgabe = 153
        If ZahlNr = 5 Then Ausgabe = 130
        If ZahlNr = 6 Then Ausgabe = 150
        If ZahlNr = 8 Then Ausgabe = 84
        If ZahlNr = 9 Then Ausgabe = 15
        If ZahlNr = 10 Then Ausgabe = 34
        If ZahlNr = 11 Then Ausgabe = 12
        If ZahlNr = 12 Then Ausgabe = 54

        Return Ausgabe
    End Function
    Function HanselZahlOben(ByVal ZahlNr As Integer) As Integer
        Dim Ausgabe As Integer = 0

        If ZahlNr = 2 Then Ausgabe = 28
        If ZahlNr = 3 Then Ausgabe = 33
        If ZahlNr = 4 Then Ausgabe = 15
        If ZahlNr = 5 Then Ausgabe = 82
        If ZahlNr = 6 Then Ausgabe = 133
        If ZahlNr = 8 Then Ausgabe = 133
        If ZahlNr = 9 Then Ausgabe = 132
        If ZahlNr = 10 Then Ausgabe = 82
        If ZahlNr = 11 Then Ausgabe = 15
        If ZahlNr = 12 Then Ausgabe = 33

        Return Ausgabe
    End Function
End Class
