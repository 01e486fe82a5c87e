''' <summary>
''' Runs a game of Mäxchen in a form: seats 1 to Spieler are played by people, and the seats above
''' them up to Spieler + Gegner by the computer. A throw lets Timer1 animate the cup and then calls
''' WurfAuswertung, which sets the next announcement and passes the turn. Lifting the cup lets the
''' same timer go on raising it until BecherAufhebung compares Ansagewert with the hidden Wurfwert
''' and hands out chips. NächsterSpieler moves the turn and, for computer seats, starts a throw or
''' lets Entscheidung choose between throwing and lifting. All these steps share Reihe, VorReihe,
''' Ansagewert, Wurfwert and xSchritt, and a seat with five or more chips is eliminated until
''' SpielAuswertung finds a single seat left.
''' </summary>
Public Class SpielMäxchen
    Public Gewinner As Integer
    Public Spieler As Integer
    Public Gegner As Integer
    Public SpielerName(15) As String
    Dim Reihe As Integer
    ''' <summary>
    ''' Animation step counter for Timer1; Würfeln resets it to 0, while Abheben keeps the 37 left
    ''' by the last throw so that the cup is only raised.
    ''' </summary>
    Dim xSchritt As Integer
    Dim Wurf1 As Integer
    Dim Wurf2 As Integer
    Public SpielZeit As Integer
    ''' <summary>
    ''' These arrays are used from index 1 to 15; index 0 stays unused.
    ''' </summary>
    Public Ausgeschieden(15) As Boolean
    Public Punkte(15) As Integer
    Dim Chips(6) As PictureBox
    ''' <summary>
    ''' Announced and thrown values share one encoding: higher die times ten plus the lower one
    ''' (e.g. 5 and 2 give 52), doubles as 100 + 11 × die (3 and 3 give 133), and 1 with 2 as 221,
    ''' so a plain numeric comparison ranks them.
    ''' </summary>
    Dim Ansagewert As Integer
    Dim Wurfwert As Integer
    ''' <summary>
    ''' The seat that made the current announcement; BecherAufhebung charges this seat when a lie is
    ''' found.
    ''' </summary>
    Dim VorReihe As Integer

    Public Sub NächsterSpieler()

        ' The seat leaving its turn is the one whose announcement the next seat may doubt.
        VorReihe = Reihe

        ' Skips eliminated seats and wraps from Spieler + Gegner back to 1; at least one seat must
        ' still be in play or this loop never ends.
        Do
            Reihe += 1
            If Reihe > Spieler + Gegner Then Reihe = 1
        Loop While Ausgeschieden(Reihe)

        SpielerdatenAnzeigen()

        If Reihe <= Spieler Then
            ' Lifting is only offered when there is an announcement to doubt.
            If Ansagewert = 0 Then
                Button1.Enabled = False
            Else
                Button1.Enabled = True
            End If
            Button2.Enabled = True
            Timer2.Enabled = False
        Else
            Button1.Enabled = False
            Button2.Enabled = False

            ' With no announcement a computer seat must open the round, so the throw animation
            ' starts right away.
            If Ansagewert = 0 Then
                xSchritt = 0
                Timer1.Enabled = True
                Timer2.Enabled = True
            Else
                Entscheidung()
            End If
        End If
    End Sub

    Public Sub SpielerdatenAnzeigen()
        Label1.Text = SpielerName(Reihe)

        If Ansagewert <> 0 Then
            Label2.Text = "Angesagt: " + Ansagetext(Ansagewert)
        Else
            Label2.Text = ""
        End If

        ' Points can reach 6 (4 plus a 2-chip penalty), which the six chip images still cover.
        For n = 1 To Punkte(Reihe)
            Chips(n).Visible = True
        Next
        For n = Punkte(Reihe) + 1 To 6
            Chips(n).Visible = False
        Next
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        xSchritt += 1

        ' Steps 1–26 shake the cup, 27–35 lower it, 36 settles it, 37 rolls the dice and stops the
        ' timer, and 38–54 are reached only through Abheben, which restarts the timer at 38.
        Select Case xSchritt
            Case 1 To 26
                PictureBox3.Left = PictureBox3.Left + Zufallszahl(-9, 9)
                PictureBox3.Top = PictureBox3.Top + Zufallszahl(-9, 9)
                If PictureBox3.Top < 0 Then PictureBox3.Top = 0
            Case 27 To 35
                PictureBox3.Top = PictureBox3.Top + 19
                If PictureBox3.Top > 194 Then PictureBox3.Top = 194
            Case 36
                PictureBox3.Top = 194
            Case 37
                ' The dice pictures are set beside the cup so that they appear beneath it once it
                ' is lifted.
                Wurf1 = Zufallszahl(1, 6)
                Wurf2 = Zufallszahl(1, 6)
                If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf1 & ".jpg")
                PictureBox1.Left = PictureBox3.Left
                PictureBox1.Visible = True
                If PictureBox2.Image IsNot Nothing Then PictureBox2.Image.Dispose()
                PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf2 & ".jpg")
                PictureBox2.Left = PictureBox3.Left + 32
                PictureBox2.Visible = True
                Timer1.Enabled = False
                WurfAuswertung()
            ' Sixteen steps of 19 pixels raise the cup to reveal the dice before the announcement
            ' is checked.
            Case 38 To 53
                PictureBox3.Top = PictureBox3.Top - 19
            Case 54
                Timer1.Enabled = False
                BecherAufhebung()
        End Select
    End Sub

    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer2.Tick
        ' Counts ticks only while a throw or a lift is running; it is paused on human turns and at
        ' each reveal.
        SpielZeit += 1
    End Sub

    Public Sub WurfAuswertung()
        Dim Wurfergebnis As Integer
        Dim AnsageID As Integer
        Dim NeueAnsageID As Integer

        ' The Mäxchen pair is checked first so that it outranks every double.
        If Wurf1 = 1 And Wurf2 = 2 Or Wurf1 = 2 And Wurf2 = 1 Then
            Wurfergebnis = 221
        ElseIf Wurf1 = Wurf2 Then
            Wurfergebnis = 100 + Wurf1 * 10 + Wurf2
        Else
            If Wurf1 > Wurf2 Then
                Wurfergebnis = Wurf1 * 10 + Wurf2
            Else
                Wurfergebnis = Wurf2 * 10 + Wurf1
            End If
        End If

        If Reihe <= Spieler Then
            MäxchenDialog.Angesagt = False
            MäxchenDialog.ListBox1.Items.Clear()

            MäxchenDialog.PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\material\würfel" & Wurf1 & ".jpg")
            MäxchenDialog.PictureBox3.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\material\würfel" & Wurf2 & ".jpg")
            MäxchenDialog.PictureBox2.Left = Zufallszahl(267, 349)
            MäxchenDialog.PictureBox2.Top = Zufallszahl(137, 221)

            MäxchenDialog.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            MäxchenDialog.PictureBox3.SizeMode = PictureBoxSizeMode.StretchImage

            Dim Überschneidung As Boolean
            Dim Überschneidungx As Boolean
            Dim Überschneidungy As Boolean
            ' Draws new positions for the second die until its 32-pixel square no longer overlaps
            ' the first on both axes.
            Do
                Überschneidung = False
                Überschneidungx = False
                Überschneidungy = False
                MäxchenDialog.PictureBox3.Left = Zufallszahl(267, 349)
                MäxchenDialog.PictureBox3.Top = Zufallszahl(137, 221)
                If MäxchenDialog.PictureBox3.Left + 32 > MäxchenDialog.PictureBox2.Left And MäxchenDialog.PictureBox3.Left < MäxchenDialog.PictureBox2.Left + 32 Then Überschneidungx = True
                If MäxchenDialog.PictureBox3.Top + 32 > MäxchenDialog.PictureBox2.Top And MäxchenDialog.PictureBox3.Top < MäxchenDialog.PictureBox2.Top + 32 Then Überschneidungy = True
                If Überschneidungx = True And Überschneidungy = True Then Überschneidung = True
            Loop While Überschneidung = True

            ' An announcement of 0 maps to ID 0, so the list then offers all 21 values.
            AnsageID = WürfelwertZuID(Ansagewert)
            For n = AnsageID + 1 To 21
                MäxchenDialog.ListBox1.Items.Add(Ansagetext(IDZuWürfelwert(n)))
            Next n

            MäxchenDialog.ShowDialog()

            If MäxchenDialog.Angesagt = True Then
                ' The list holds IDs AnsageID+1 to 21, so this equals AnsageID + 1 +
                ' SelectedIndex; e.g. after 52 (ID 7) the list has 14 entries, and index 2 gives
                ' 22 − 14 + 2 = 10, which is 61.
                NeueAnsageID = 22 - MäxchenDialog.ListBox1.Items.Count + MäxchenDialog.ListBox1.SelectedIndex
                Ansagewert = IDZuWürfelwert(NeueAnsageID)
                Wurfwert = Wurfergebnis
            Else
                ' Closing the dialog without announcing gives the next value above the current
                ' one.
                NeueAnsageID = AnsageID + 1
                Ansagewert = IDZuWürfelwert(NeueAnsageID)
                Wurfwert = Wurfergebnis
            End If
        Else
            ' A computer seat announces its real throw when that beats the current announcement,
            ' and otherwise picks a higher ID by chance, which is then a bluff.
            If Wurfergebnis > Ansagewert Then
                Ansagewert = Wurfergebnis
                Wurfwert = Wurfergebnis
            Else
                AnsageID = WürfelwertZuID(Ansagewert)
                NeueAnsageID = Zufallszahl(AnsageID + 1, 21)
                Ansagewert = IDZuWürfelwert(NeueAnsageID)
                Wurfwert = Wurfergebnis
            End If
        End If

        NächsterSpieler()
    End Sub

    Public Sub SpielAuswertung()
        Dim GewinnerID As Integer
        ' This local shadows the Gewinner field, which is why the field is set through Me below.
        Dim Gewinner As Integer

        Timer2.Enabled = False
        SpielerdatenAnzeigen()

        For n = 1 To Spieler + Gegner
            If Ausgeschieden(n) = False Then
                GewinnerID = GewinnerID + 1
                Gewinner = n
            End If
        Next

        If GewinnerID = 1 Then
            ' A non-zero Gewinner lets the Closing handler allow Close.
            Me.Gewinner = Gewinner
            MsgBox("Der Gewinner dieses Spiels ist: " + SpielerName(Gewinner))
            Me.Close()
        Else
            PictureBox1.Visible = False
            PictureBox2.Visible = False
            ' NächsterSpieler steps forward once, so stepping back first keeps the turn on the
            ' same seat unless that seat was just eliminated.
            Reihe = Reihe - 1
            NächsterSpieler()
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        Würfeln()
    End Sub

    Public Function WürfelwertZuID(ByVal Würfelwert As Integer) As Integer
        Select Case Würfelwert
            Case 31
                Return 1
            Case 32
                Return 2
            Case 41
                Return 3
            Case 42
                Return 4
            Case 43
                Return 5
            Case 51
                Return 6
            Case 52
                Return 7
            Case 53
                Return 8
            Case 54
                Return 9
            Case 61
                Return 10
            Case 62
                Return 11
            Case 63
                Return 12
            Case 64
                Return 13
            Case 65
                Return 14
            Case 111
                Return 15
            Case 122
                Return 16
            Case 133
                Return 17
            Case 144
                Return 18
            Case 155
                Return 19
            Case 166
                Return 20
            Case 221
                Return 21
        End Select
        ' Any value outside the 21 announcements, including 0, maps to 0.
        Return 0
    End Function

    Public Function IDZuWürfelwert(ByVal IDWert As Integer) As Integer
        Select Case IDWert
            Case 1
                Return 31
            Case 2
                Return 32
            Case 3
                Return 41
            Case 4
                Return 42
            Case 5
                Return 43
            Case 6
                Return 51
            Case 7
                Return 52
            Case 8
                Return 53
            Case 9
                Return 54
            Case 10
                Return 61
            Case 11
                Return 62
            Case 12
                Return 63
            Case 13
                Return 64
            Case 14
                Return 65
            Case 15
                Return 111
            Case 16
                Return 122
            Case 17
                Return 133
            Case 18
                Return 144
            Case 19
                Return 155
            Case 20
                Return 166
            Case 21
                Return 221
            Case Else
                Return 0
        End Select
    End Function

    Private Sub SpielMäxchen_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Reihe = 0
        SpielZeit = 0 'Spielzeit auf null setzen
        Gewinner = 0
        Wurfwert = 0
        Ansagewert = 0

        For n = 1 To 15 'alle Punkte dieses Spiels auf null setzen
            Punkte(n) = 0
        Next

        PictureBox1.Visible = False 'Bild unsichtbar
        PictureBox2.Visible = False 'Bild unsichtbar

        For n = 1 To 6 'erstelle alle Objekte dieses Spiels
            Chips(n) = New PictureBox
            Chips(n).SizeMode = PictureBoxSizeMode.StretchImage
            Chips(n).Width = 16
            Chips(n).Height = 16
            Chips(n).Image = Image.FromFile(My.Application.Info.DirectoryPath & "\material\chip.ico")
            Chips(n).Top = 91
            ' Chips sit side by side at x = 6, 22, 38, 54, 70 and 86.
            Chips(n).Left = 6 + (n - 1) * 16
            GroupBox2.Controls.Add(Chips(n))
        Next

        NächsterSpieler() 'nächster Spieler
    End Sub

    Private Sub SpielMäxchen_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' The form can only close after SpielAuswertung has found a winner.
        If Me.Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub

    Public Function Ansagetext(ByVal Ansage As Integer) As String
        Select Case Ansage
            Case 1 To 99
                Return CStr(Ansage)
            Case 100 To 199
                ' Doubles are stored as 100 + 11 × die, so the last digit is the die value; 133
                ' becomes "3-er Pasch".
                Return Ansage Mod 10 & "-er Pasch"
            Case 221
                Return "Mäxchen"
        End Select
        Return ""
    End Function

    Public Sub Würfeln()
        Button1.Enabled = False
        Button2.Enabled = False
        PictureBox1.Visible = False
        PictureBox2.Visible = False

        ' When Mäxchen stands announced and the seat throws instead of lifting, it takes one chip
        ' and opens a new round.
        If Ansagewert = 221 Then
            Punkte(Reihe) += 1
            Ansagewert = 0
            If Punkte(Reihe) >= 5 Then
                SpielerdatenAnzeigen()
                MsgBox(SpielerName(Reihe) & " hat " & Punkte(Reihe) & " Chips gesammelt und muss ausscheiden.")
                Ausgeschieden(Reihe) = True
                SpielAuswertung()
                Exit Sub
            End If
        End If

        PictureBox3.BringToFront()
        ' Centres the cup horizontally in GroupBox1 and puts it back at its starting height before
        ' the animation.
        PictureBox3.Left = CInt(GroupBox1.Width / 2 - PictureBox3.Width / 2)
        PictureBox3.Top = 19
        xSchritt = 0
        Timer1.Enabled = True
        Timer2.Enabled = True
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Abheben()
    End Sub

    Public Sub BecherAufhebung()
        Timer2.Enabled = False

        ' A lie is shown when the announcement ranks above the real throw; an announced Mäxchen
        ' costs the liar two chips.
        If Ansagewert > Wurfwert Then
            MsgBox(SpielerName(VorReihe) + " hat gelogen.")
            If Ansagewert = 221 Then
                Punkte(VorReihe) += 2
                Ansagewert = 0
            Else
                Punkte(VorReihe) += 1
                Ansagewert = 0
            End If

            If Punkte(VorReihe) >= 5 Then
                SpielerdatenAnzeigen()
                MsgBox(SpielerName(VorReihe) & " hat " & Punkte(VorReihe) & " Chips gesammelt und muss ausscheiden.")
                Ausgeschieden(VorReihe) = True
                SpielAuswertung()
                Exit Sub
            End If
        Else
            MsgBox(SpielerName(VorReihe) + " hat nicht gelogen.")
            ' A correct announcement costs the lifting seat, and two chips if the hidden throw was
            ' really Mäxchen.
            If Wurf1 = 1 And Wurf2 = 2 Or Wurf1 = 2 And Wurf2 = 1 Then
                Punkte(Reihe) += 2
                Ansagewert = 0
            Else
                Punkte(Reihe) += 1
                Ansagewert = 0
            End If

            If Punkte(Reihe) >= 5 Then
                SpielerdatenAnzeigen()
                MsgBox(SpielerName(Reihe) & " hat " & Punkte(Reihe) & " Chips gesammelt und muss ausscheiden.")
                Ausgeschieden(Reihe) = True
                SpielAuswertung()
                Exit Sub
            End If
        End If

        ' Ansagewert is 0 again here, so the lifting seat opens the next round with a throw.
        SpielerdatenAnzeigen()
        Würfeln()
    End Sub

    Public Sub Entscheidung()
        Dim ZufallsID As Integer
        Dim IDZahl As Integer

        ' IDZahl falls as the announcement rises, so the computer lifts more often the less likely
        ' the claim is; e.g. after 61 it lifts only when the draw is above 69.
        ZufallsID = Zufallszahl(0, 100)
        Select Case Ansagewert
            Case 31
                IDZahl = 100
            Case 32
                IDZahl = 99
            Case 41
                IDZahl = 97
            Case 42
                IDZahl = 95
            Case 43
                IDZahl = 92
            Case 51
                IDZahl = 88
            Case 52
                IDZahl = 85
            Case 53
                IDZahl = 80
            Case 54
                IDZahl = 75
            Case 61
                IDZahl = 69
            Case 62
                IDZahl = 63
            Case 63
                IDZahl = 56
            Case 64
                IDZahl = 48
            Case 65
                IDZahl = 40
            Case 111
                IDZahl = 35
            Case 122
                IDZahl = 31
            Case 133
                IDZahl = 26
            Case 144
                IDZahl = 21
            Case 155
                IDZahl = 16
            Case 166
                IDZahl = 11
            Case 221
                IDZahl = 11
        End Select

        If ZufallsID > IDZahl Then
            Abheben()
        Else
            Würfeln()
        End If
    End Sub

    Public Sub Abheben()
        Button1.Enabled = False
        Button2.Enabled = False
        ' xSchritt still holds 37 from the throw, so the next tick runs the raising steps and step
        ' 54 calls BecherAufhebung.
        Timer1.Enabled = True
        Timer2.Enabled = True
    End Sub
End Class
