''' <summary>
''' Runs a dice game in which every seat tries to reach 15 from three thrown dice. The order is
''' Würfeln, then the Timer1 animation, then WurfAuswertung, and then NächsterSpieler hands each
''' human seat in turn a formula builder: die, operator, die, operator, die. While the humans build,
''' each Timer3 tick tries random formulas for the computer seats and keeps any that land closer to
''' 15. After the last human seat, Auswertung pays chips from a shared pot to the closest seat and
''' starts the next round, until the pot is empty and the highest chip count wins.
''' </summary>
Public Class SpielKillroy
    ''' <summary>
    ''' Number of human seats; they occupy indices 1 to Spieler in the per-seat arrays.
    ''' </summary>
    Public Spieler As Integer
    ''' <summary>
    ''' Number of computer seats; they follow the humans at indices Spieler+1 to Spieler+Gegner,
    ''' which is where Timer3 writes.
    ''' </summary>
    Public Gegner As Integer
    ''' <summary>
    ''' Per-seat arrays here and below are used from index 1; index 0 is never filled by the loops.
    ''' </summary>
    Public SpielerName(15) As String
    Public Ausgeschieden(15) As Boolean
    ''' <summary>
    ''' Incremented once per Timer2 tick, which runs from each throw until the round is scored.
    ''' </summary>
    Public SpielZeit As Integer
    ''' <summary>
    ''' Stays 0 until a game winner is chosen; the Closing handler refuses to close while it is 0.
    ''' </summary>
    Public Gewinner As Integer
    ''' <summary>
    ''' The 53 chip images that show the current seat's score as a grid of 10 per row; index 0 is
    ''' unused.
    ''' </summary>
    Dim Chips(53) As PictureBox
    ''' <summary>
    ''' Total sideways drift of each die over its 26 animation steps.
    ''' </summary>
    Dim xNeigung1 As Integer
    Dim xNeigung2 As Integer
    Dim xNeigung3 As Integer
    Dim xSchritt As Integer
    ''' <summary>
    ''' Die values; each animation step redraws them, so the value from step 26 is the one that
    ''' counts.
    ''' </summary>
    Dim Wurf1 As Integer
    Dim Wurf2 As Integer
    Dim Wurf3 As Integer
    Dim Punkte(15) As Integer
    Dim Bestspieler As Integer
    Dim BestPunkte As Integer
    ''' <summary>
    ''' Gate for all die and operator clicks; it is true only while a human seat is building its
    ''' formula.
    ''' </summary>
    Dim Freigabe As Boolean
    ''' <summary>
    ''' Count of symbols entered so far; even means a die is expected next, odd means an operator.
    ''' </summary>
    Dim Stelle As Integer
    ''' <summary>
    ''' Per-seat formula text of five characters, for example "3+4×2".
    ''' </summary>
    Dim Rechnung(15) As String
    ''' <summary>
    ''' Seat whose turn it is; 0 before the first seat of a round.
    ''' </summary>
    Dim Reihe As Integer
    ''' <summary>
    ''' Per-seat result; a value of 0 counts as 15 away from the target, so an untouched seat never
    ''' scores.
    ''' </summary>
    Dim Lösung(15) As Single
    ''' <summary>
    ''' Chips left to hand out; the game ends once awards take it to 0 or below.
    ''' </summary>
    Dim Pott As Integer

    Private Sub SpielKillroy_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        SpielZeit = 0
        Gewinner = 0
        Bestspieler = 0
        BestPunkte = 0
        Reihe = 0
        Freigabe = False
        ' With awards of 2 to 10 per round, at least five rounds are needed to drain 44.
        Pott = 44

        Label1.Text = ""

        For i = 1 To 15
            Punkte(i) = 0
            Lösung(i) = 0
        Next

        ' Places chip i in row Int((i-1)/10) and column (i-1) Mod 10; for example, i=23 gives Top
        ' 49+2*26=101 and Left 5+2*26=57.
        For i = 1 To 53
            Chips(i) = New PictureBox
            Chips(i).SizeMode = PictureBoxSizeMode.StretchImage
            Chips(i).Width = 26
            Chips(i).Height = 26
            Chips(i).BackColor = Color.White
            Chips(i).Image = Image.FromFile(My.Application.Info.DirectoryPath & "\material\chip.ico")
            Chips(i).Top = 49 + Int((i - 1) / 10) * 26
            Chips(i).Left = 5 + ((i - 1) Mod 10) * 26
            Chips(i).Visible = False
            GroupBox2.Controls.Add(Chips(i))
        Next

        ' Starts the first round immediately, so the form opens with dice already rolling.
        NächsteRunde()

    End Sub
    ''' <summary>
    ''' Clears every seat's formula and result and resets the operator and slot images before
    ''' throwing the dice.
    ''' </summary>
    Sub NächsteRunde()

        For i = 1 To 15
            Rechnung(i) = ""
            Lösung(i) = 0
        Next
        Stelle = 0
        Reihe = 0
        PictureBox4.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\elemente\plus.png")
        PictureBox5.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\elemente\minus.png")
        PictureBox6.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\elemente\mal.png")
        PictureBox7.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\elemente\geteilt.png")
        PictureBox10.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\elemente\quadrat.png")
        PictureBox11.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\elemente\quadrat.png")
        PictureBox9.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\elemente\quadrat.png")
        PictureBox18.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\elemente\quadrat.png")
        PictureBox17.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\elemente\kreis.png")
        PictureBox16.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\elemente\quadrat.png")
        PictureBox15.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\elemente\kreis.png")
        PictureBox14.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\elemente\quadrat.png")
        PictureBox13.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\elemente\gleich.png")
        Label2.Text = "?"

        ' Würfeln only starts the animation; the rest of the round continues from Timer1.
        Würfeln()

    End Sub
    ''' <summary>
    ''' Puts the three dice at their start positions, picks a random drift for each and starts the
    ''' throw animation and the game clock.
    ''' </summary>
    Sub Würfeln()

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

        ' Each range is offset by the die's start Left, so after 26 steps every die ends with Left
        ' between 0 and 268.
        xNeigung1 = Allgemein.Zufallszahl(-96, 172)
        xNeigung2 = Allgemein.Zufallszahl(-134, 134)
        xNeigung3 = Allgemein.Zufallszahl(-172, 96)
        xSchritt = 0

        Timer1.Enabled = True

    End Sub
    ''' <summary>
    ''' Shows the current seat's name and makes exactly Punkte(Reihe) chips visible, hiding the
    ''' rest.
    ''' </summary>
    Sub SpielerDatenAnzeigen()

        Label1.Text = SpielerName(Reihe)
        For i = 1 To Punkte(Reihe)
            Chips(i).Visible = True
        Next
        For i = Punkte(Reihe) + 1 To 53
            Chips(i).Visible = False
        Next

    End Sub
    ''' <summary>
    ''' Drives the throw: steps 1 to 26 move and reroll the dice, steps 27 to 36 leave them still,
    ''' and step 37 ends the throw.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        xSchritt = xSchritt + 1

        Select Case xSchritt
            Case 1 To 26
                Wurf1 = Allgemein.Zufallszahl(1, 6)
                Dim xAlt As Drawing.Image = PictureBox1.Image
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf1 & ".jpg")
                ' Disposes the previous frame's image after replacing it, so repeated rerolls do
                ' not keep every loaded file image alive.
                If xAlt IsNot Nothing Then xAlt.Dispose()
                PictureBox1.Top = PictureBox1.Top - 10
                ' Drift is spread linearly; for example, xNeigung1=130 at step 13 gives Left
                ' 96+130/26*13=161. Tops rise by 10, 8 and 6 per step, ending at 2, 54 and 106.
                PictureBox1.Left = 96 + xNeigung1 / 26 * xSchritt
                Wurf2 = Allgemein.Zufallszahl(1, 6)
                xAlt = PictureBox2.Image
                PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf2 & ".jpg")
                If xAlt IsNot Nothing Then xAlt.Dispose()
                PictureBox2.Top = PictureBox2.Top - 8
                PictureBox2.Left = 134 + xNeigung2 / 26 * xSchritt
                Wurf3 = Allgemein.Zufallszahl(1, 6)
                xAlt = PictureBox3.Image
                PictureBox3.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf3 & ".jpg")
                If xAlt IsNot Nothing Then xAlt.Dispose()
                PictureBox3.Top = PictureBox3.Top - 6
                PictureBox3.Left = 172 + xNeigung3 / 26 * xSchritt
            ' Stopping the timer first ensures WurfAuswertung runs only once per throw.
            Case 37
                Timer1.Enabled = False
                WurfAuswertung()
        End Select

    End Sub
    ''' <summary>
    ''' Copies the final dice into the three clickable slots and starts the computer search before
    ''' handing the turn to the first seat.
    ''' </summary>
    Sub WurfAuswertung()

        ' Timer3 keeps ticking until Auswertung, so the computer seats get more attempts the
        ' longer the humans take.
        Timer3.Enabled = True

        PictureBox10.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf1 & ".jpg")
        PictureBox11.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf2 & ".jpg")
        PictureBox9.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf3 & ".jpg")
        PictureBox10.Enabled = True
        PictureBox11.Enabled = True
        PictureBox9.Enabled = True

        ' Reihe is 0 here, so this moves the turn to seat 1.
        NächsterSpieler()

    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick

        SpielZeit = SpielZeit + 1

    End Sub

    ''' <summary>
    ''' Appends the first die to the current formula when a die is expected; the other two die
    ''' handlers follow the same pattern.
    ''' </summary>
    Private Sub PictureBox10_Click(sender As Object, e As EventArgs) Handles PictureBox10.Click

        If Freigabe = False Then Exit Sub
        ' An odd Stelle means an operator is due, so the click is ignored.
        If Stelle Mod 2 = 1 Then Exit Sub
        Stelle = Stelle + 1
        Rechnung(Reihe) = Rechnung(Reihe) & Wurf1
        PictureBox10.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\elemente\quadrat.png")
        ' Disabling the slot means each die can go into the formula only once.
        PictureBox10.Enabled = False
        RechnungAnzeigen()

    End Sub

    Private Sub PictureBox11_Click(sender As Object, e As EventArgs) Handles PictureBox11.Click

        If Freigabe = False Then Exit Sub
        If Stelle Mod 2 = 1 Then Exit Sub
        Stelle = Stelle + 1
        Rechnung(Reihe) = Rechnung(Reihe) & Wurf2
        PictureBox11.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\elemente\quadrat.png")
        PictureBox11.Enabled = False
        RechnungAnzeigen()

    End Sub

    Private Sub PictureBox9_Click(sender As Object, e As EventArgs) Handles PictureBox9.Click

        If Freigabe = False Then Exit Sub
        If Stelle Mod 2 = 1 Then Exit Sub
        Stelle = Stelle + 1
        Rechnung(Reihe) = Rechnung(Reihe) & Wurf3
        PictureBox9.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\elemente\quadrat.png")
        PictureBox9.Enabled = False
        RechnungAnzeigen()

    End Sub
    ''' <summary>
    ''' Redraws the formula slots from the current seat's text and, once all five symbols are
    ''' present, scores it and passes the turn on.
    ''' </summary>
    Sub RechnungAnzeigen()

        ' Stays "Kreis" unless the operator character matches, which keeps the empty-slot image.
        Dim xGrafik As String = "Kreis"
        If Len(Rechnung(Reihe)) >= 1 Then PictureBox18.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Mid(Rechnung(Reihe), 1, 1) & ".jpg")
        If Len(Rechnung(Reihe)) >= 2 Then
            If Mid(Rechnung(Reihe), 2, 1) = "+" Then xGrafik = "Plus"
            If Mid(Rechnung(Reihe), 2, 1) = "-" Then xGrafik = "Minus"
            If Mid(Rechnung(Reihe), 2, 1) = "×" Then xGrafik = "Mal"
            If Mid(Rechnung(Reihe), 2, 1) = "÷" Then xGrafik = "Geteilt"
            PictureBox17.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\elemente\" & xGrafik & ".png")
        End If
        If Len(Rechnung(Reihe)) >= 3 Then PictureBox16.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Mid(Rechnung(Reihe), 3, 1) & ".jpg")
        If Len(Rechnung(Reihe)) >= 4 Then
            If Mid(Rechnung(Reihe), 4, 1) = "+" Then xGrafik = "Plus"
            If Mid(Rechnung(Reihe), 4, 1) = "-" Then xGrafik = "Minus"
            If Mid(Rechnung(Reihe), 4, 1) = "×" Then xGrafik = "Mal"
            If Mid(Rechnung(Reihe), 4, 1) = "÷" Then xGrafik = "Geteilt"
            PictureBox15.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\elemente\" & xGrafik & ".png")
        End If
        ' Five characters means the formula is complete; Stelle parity guarantees the order die,
        ' operator, die, operator, die.
        If Len(Rechnung(Reihe)) >= 5 Then
            PictureBox14.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Mid(Rechnung(Reihe), 5, 1) & ".jpg")

            ' Closed before scoring so that no further clicks reach this seat's formula.
            Freigabe = False

            ' Evaluation is strictly left to right with no precedence: "3+4×2" gives (3+4)×2=14,
            ' and Single keeps fractions, so "5÷2+6" gives 8.5.
            Dim xErgebnis As Single = Val(Mid(Rechnung(Reihe), 1, 1))
            Dim xZahl As Integer = Val(Mid(Rechnung(Reihe), 3, 1))
            If Mid(Rechnung(Reihe), 2, 1) = "+" Then xErgebnis = xErgebnis + xZahl
            If Mid(Rechnung(Reihe), 2, 1) = "-" Then xErgebnis = xErgebnis - xZahl
            If Mid(Rechnung(Reihe), 2, 1) = "×" Then xErgebnis = xErgebnis * xZahl
            If Mid(Rechnung(Reihe), 2, 1) = "÷" Then xErgebnis = xErgebnis / xZahl
            xZahl = Val(Mid(Rechnung(Reihe), 5, 1))
            If Mid(Rechnung(Reihe), 4, 1) = "+" Then xErgebnis = xErgebnis + xZahl
            If Mid(Rechnung(Reihe), 4, 1) = "-" Then xErgebnis = xErgebnis - xZahl
            If Mid(Rechnung(Reihe), 4, 1) = "×" Then xErgebnis = xErgebnis * xZahl
            If Mid(Rechnung(Reihe), 4, 1) = "÷" Then xErgebnis = xErgebnis / xZahl
            Label2.Text = xErgebnis
            Lösung(Reihe) = xErgebnis

            ' When the last human seat finishes, this leads into Auswertung.
            NächsterSpieler()

        End If

    End Sub

    ''' <summary>
    ''' Appends "+" when an operator is expected; the minus, times and divide handlers differ only
    ''' in the character.
    ''' </summary>
    Private Sub PictureBox4_Click(sender As Object, e As EventArgs) Handles PictureBox4.Click

        If Freigabe = False Then Exit Sub
        ' An even Stelle means a die is due, so operator clicks are ignored.
        If Stelle Mod 2 = 0 Then Exit Sub
        Stelle = Stelle + 1
        Rechnung(Reihe) = Rechnung(Reihe) & "+"
        RechnungAnzeigen()

    End Sub

    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click

        If Freigabe = False Then Exit Sub
        If Stelle Mod 2 = 0 Then Exit Sub
        Stelle = Stelle + 1
        Rechnung(Reihe) = Rechnung(Reihe) & "-"
        RechnungAnzeigen()

    End Sub

    Private Sub PictureBox6_Click(sender As Object, e As EventArgs) Handles PictureBox6.Click

        If Freigabe = False Then Exit Sub
        If Stelle Mod 2 = 0 Then Exit Sub
        Stelle = Stelle + 1
        Rechnung(Reihe) = Rechnung(Reihe) & "×"
        RechnungAnzeigen()

    End Sub

    Private Sub PictureBox7_Click(sender As Object, e As EventArgs) Handles PictureBox7.Click

        If Freigabe = False Then Exit Sub
        If Stelle Mod 2 = 0 Then Exit Sub
        Stelle = Stelle + 1
        Rechnung(Reihe) = Rechnung(Reihe) & "÷"
        RechnungAnzeigen()

    End Sub
    ''' <summary>
    ''' On each tick, every computer seat builds one random formula from the current dice and keeps
    ''' it only if it lands closer to 15 than its stored one.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick

        Dim xStelle As Integer
        Dim xOpZahl As Integer
        Dim AA As String
        Dim xWurfReihenfolge As String
        Dim xZahlen As String
        Dim xNeuRechnung As String
        Dim xErgebnis As Single
        Dim xMalEt As Integer
        Dim xTreffer As Single
        Dim xDifferenz As Single

        For i = 1 To Gegner

            AA = ""
            xWurfReihenfolge = ""
            xZahlen = ""
            ' One of 16 draws that selects a pair of operators.
            xStelle = Allgemein.Zufallszahl(1, 16)
            xOpZahl = Allgemein.Zufallszahl(1, 6)

            ' Splits the draw into two operator codes from 1 to 4; for example, xStelle=7 gives
            ' Int(6/4)+1=2 and (6 Mod 4)+1=3, so the codes are "23", which means minus then times.
            AA = Int((xStelle - 1) / 4) + 1
            AA = AA & ((xStelle - 1) Mod 4) + 1

            ' The six strings cover every order of the three dice, so each formula uses each die
            ' exactly once, like a human one.
            If xOpZahl = 1 Then xWurfReihenfolge = "123"
            If xOpZahl = 2 Then xWurfReihenfolge = "132"
            If xOpZahl = 3 Then xWurfReihenfolge = "213"
            If xOpZahl = 4 Then xWurfReihenfolge = "231"
            If xOpZahl = 5 Then xWurfReihenfolge = "312"
            If xOpZahl = 6 Then xWurfReihenfolge = "321"
            If Mid(xWurfReihenfolge, 1, 1) = "1" Then xZahlen = Wurf1
            If Mid(xWurfReihenfolge, 1, 1) = "2" Then xZahlen = Wurf2
            If Mid(xWurfReihenfolge, 1, 1) = "3" Then xZahlen = Wurf3
            If Mid(xWurfReihenfolge, 2, 1) = "1" Then xZahlen = xZahlen & Wurf1
            If Mid(xWurfReihenfolge, 2, 1) = "2" Then xZahlen = xZahlen & Wurf2
            If Mid(xWurfReihenfolge, 2, 1) = "3" Then xZahlen = xZahlen & Wurf3
            If Mid(xWurfReihenfolge, 3, 1) = "1" Then xZahlen = xZahlen & Wurf1
            If Mid(xWurfReihenfolge, 3, 1) = "2" Then xZahlen = xZahlen & Wurf2
            If Mid(xWurfReihenfolge, 3, 1) = "3" Then xZahlen = xZahlen & Wurf3

            ' Combines the dice and operators in the same five-character layout that human
            ' formulas use, so Auswertung can display either kind.
            xNeuRechnung = Mid(xZahlen, 1, 1) & mathop(Mid(AA, 1, 1)) & Mid(xZahlen, 2, 1) & mathop(Mid(AA, 2, 1)) & Mid(xZahlen, 3, 1)

            xErgebnis = Val(Mid(xNeuRechnung, 1, 1))
            xMalEt = Val(Mid(xNeuRechnung, 3, 1))
            If Mid(xNeuRechnung, 2, 1) = "+" Then xErgebnis = xErgebnis + xMalEt
            If Mid(xNeuRechnung, 2, 1) = "-" Then xErgebnis = xErgebnis - xMalEt
            If Mid(xNeuRechnung, 2, 1) = "×" Then xErgebnis = xErgebnis * xMalEt
            If Mid(xNeuRechnung, 2, 1) = "÷" Then xErgebnis = xErgebnis / xMalEt
            xMalEt = Val(Mid(xNeuRechnung, 5, 1))
            If Mid(xNeuRechnung, 4, 1) = "+" Then xErgebnis = xErgebnis + xMalEt
            If Mid(xNeuRechnung, 4, 1) = "-" Then xErgebnis = xErgebnis - xMalEt
            If Mid(xNeuRechnung, 4, 1) = "×" Then xErgebnis = xErgebnis * xMalEt
            If Mid(xNeuRechnung, 4, 1) = "÷" Then xErgebnis = xErgebnis / xMalEt

            ' Uses the seat's stored result; it starts at 0 each round, so the first candidate
            ' within 15 of the target is accepted.
            xTreffer = 15 - Lösung(i + Spieler)
            xDifferenz = 15 - xErgebnis
            If xTreffer < 0 Then xTreffer = xTreffer * -1
            If xDifferenz < 0 Then xDifferenz = xDifferenz * -1

            ' Only a strictly closer result replaces the stored one, so ties keep the earlier
            ' formula.
            If xDifferenz < xTreffer Then
                Lösung(i + Spieler) = xErgebnis
                Rechnung(i + Spieler) = xNeuRechnung
            End If

        Next

    End Sub
    ''' <summary>
    ''' Maps operator codes 1 to 4 to the formula characters that both evaluators compare against.
    ''' </summary>
    Function mathop(OpZahl As Integer) As Char

        ' Any code outside 1 to 4 gives "?", which neither evaluator reacts to.
        Dim bb As Char = "?"
        If OpZahl = 1 Then bb = "+"
        If OpZahl = 2 Then bb = "-"
        If OpZahl = 3 Then bb = "×"
        If OpZahl = 4 Then bb = "÷"
        Return bb

    End Function
    ''' <summary>
    ''' Advances the turn and either scores the round or prepares a fresh, enabled builder for the
    ''' next human seat.
    ''' </summary>
    Sub NächsterSpieler()

        Reihe = Reihe + 1
        ' Computer seats come after Spieler, so they never get an interactive turn.
        If Reihe > Spieler Then
            Auswertung()
        Else

            PictureBox10.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf1 & ".jpg")
            PictureBox11.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf2 & ".jpg")
            PictureBox9.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf3 & ".jpg")

            PictureBox18.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\elemente\quadrat.png")
            PictureBox17.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\elemente\kreis.png")
            PictureBox16.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\elemente\quadrat.png")
            PictureBox15.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\elemente\kreis.png")
            PictureBox14.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\elemente\quadrat.png")
            PictureBox13.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\elemente\gleich.png")
            Label2.Text = "?"
            Stelle = 0
            ' Reopens input only after the slots, result label and Stelle have been reset for the
            ' new seat.
            Freigabe = True

            PictureBox10.Enabled = True
            PictureBox11.Enabled = True
            PictureBox9.Enabled = True

            SpielerDatenAnzeigen()
        End If

    End Sub
    ''' <summary>
    ''' Stops the clock and the computer search, picks the seat closest to 15, pays it from the pot,
    ''' and either ends the game or starts another round.
    ''' </summary>
    Sub Auswertung()

        Timer3.Enabled = False
        Timer2.Enabled = False
        Freigabe = False

        Dim xDifferenz As Single
        ' Starting at 15 means a seat must be strictly less than 15 away, so its result must lie
        ' between 0 and 30, to win; on a tie the lowest seat index wins.
        Dim xTreffer As Single = 15

        Dim xBestSpieler As Integer
        For i = 1 To Spieler + Gegner
            xDifferenz = 15 - Lösung(i)
            If xDifferenz < 0 Then xDifferenz = xDifferenz * -1
            ' Ties keep the lowest seat index.
            If xDifferenz < xTreffer Then
                xTreffer = xDifferenz
                xBestSpieler = i
            End If
        Next
        MsgBox("Gewinner dieser Runde: " & SpielerName(xBestSpieler) & vbCrLf & Rechnung(xBestSpieler) & " = " & Lösung(xBestSpieler))

        ' Only whole results from 11 to 19 earn chips, scaled by distance (15 gives 10, 14 or 16
        ' give 8, and so on); a fraction such as 14.5 or a distance of 5 or more earns nothing.
        Select Case Lösung(xBestSpieler)
            Case 15
                Pott = Pott - 10
                Punkte(xBestSpieler) = Punkte(xBestSpieler) + 10
            Case 14, 16
                Pott = Pott - 8
                Punkte(xBestSpieler) = Punkte(xBestSpieler) + 8
            Case 13, 17
                Pott = Pott - 6
                Punkte(xBestSpieler) = Punkte(xBestSpieler) + 6
            Case 12, 18
                Pott = Pott - 4
                Punkte(xBestSpieler) = Punkte(xBestSpieler) + 4
            Case 11, 19
                Pott = Pott - 2
                Punkte(xBestSpieler) = Punkte(xBestSpieler) + 2
        End Select

        ' The game winner is the seat with the most chips; on a tie the lowest index wins, because
        ' the comparison is strict.
        If Pott <= 0 Then
            xBestSpieler = 0
            xTreffer = 0
            For i = 1 To Spieler + Gegner
                If Punkte(i) > xTreffer Then
                    xTreffer = Punkte(i)
                    xBestSpieler = i
                End If
            Next
            Gewinner = xBestSpieler
            MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
            ' Gewinner is set before this call, so the Closing handler lets the form close.
            Me.Close()
        Else
            ' Shows the round winner's name and chips briefly before NächsteRunde resets Reihe to
            ' 0.
            Reihe = xBestSpieler
            SpielerDatenAnzeigen()
            NächsteRunde()
        End If

    End Sub

    ''' <summary>
    ''' Cancels every close attempt, including the window's own close button, until Auswertung has
    ''' set a game winner.
    ''' </summary>
    Private Sub SpielKillroy_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If

    End Sub

End Class
