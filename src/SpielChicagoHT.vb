' Runs a dice game for up to fifteen seats: human players come first and computer opponents after
' them, and each seat throws three dice up to a round's throw limit. NächsterSpieler moves Reihe
' to the next seat that is not eliminated. Human seats then wait for the throw or stop button, and
' computer seats throw at once. Würfeln resets the dice and starts Timer1, whose ticks animate the
' throw and then call WurfAuswertung, which scores the dice and either continues the turn or hands
' control back to NächsterSpieler. When Reihe passes the last seat, Rundenwertung gives the
' round's loser a chip and starts a new round, until one seat remains.
Imports System.ComponentModel
Public Class SpielChicagoHT
    ''' <summary>
    ''' Seats 1 to Spieler are human and Spieler+1 to Spieler+Gegner are computer. Gewinner stays 0
    ''' until only one seat is left, and the closing handler refuses to close while it is 0.
    ''' </summary>
    Public Gewinner As Integer, Spieler As Integer, Gegner As Integer                                                                       '1. Initialisieren
    ''' <summary>
    ''' Seat arrays are indexed from 1 by seat number; index 0 is never used as a seat.
    ''' </summary>
    Public SpielerName(15) As String
    ''' <summary>
    ''' Each xNeigung is the total sideways drift of one die over a throw, and xSchritt counts
    ''' Timer1 ticks within the throw.
    ''' </summary>
    Private Reihe As Integer, xNeigung1 As Integer, xNeigung2 As Integer, xNeigung3 As Integer, xSchritt As Integer, Wurf1 As Integer,
        Wurf2 As Integer, Wurf3 As Integer                                                                                                  '2. Würfeln
    Public SpielZeit As Integer
    ''' <summary>
    ''' BestPunkte starts at 0 for high mode and is set to Integer.MaxValue when low mode is chosen,
    ''' so the first finished turn always replaces it.
    ''' </summary>
    Private BestSpieler As Integer, BestPunkte As Integer, Punkte(15) As Integer                                                            '3. Punktestand
    ''' <summary>
    ''' Versuch is the current throw number of the seat on turn. Chips holds the 40 chip images, and
    ''' SpielerChips counts the chips held by each seat.
    ''' </summary>
    Private Versuch As Integer, Chips(40) As PictureBox, SpielerChips(15) As Integer                                                        '5. Schreibblock
    Public Ausgeschieden(15) As Boolean
    ''' <summary>
    ''' BestVersuche is the throw limit for the rest of the round: it starts at 3 and is lowered
    ''' when a human stops early. AktivWürfel(1..3) is True while a die is still thrown and False
    ''' once it is set aside and scored.
    ''' </summary>
    Private BestVersuche As Integer, AktivWürfel(3) As Boolean                                                                              '6. Ende des Versuchs
    ''' <summary>
    ''' True means high totals win the round, False means low totals win.
    ''' </summary>
    Private Wertung As Boolean                                                                                                              '7. Wertung 
    ''' <summary>
    ''' Stays True until the round's first throw has been evaluated and the mode has been fixed.
    ''' </summary>
    Private ErsterSpieler As Boolean                                                                                                        '8. Rundensielerwertung

#Region "Steuerung des Spielablaufs"
    Sub NächsterSpieler()                                                                                                                   '[Festlegung des neuen Start- u. Zielfeldes, Nachrücken]

        PictureBox1.Visible = False
        PictureBox2.Visible = False
        PictureBox3.Visible = False
        Do 'Reihenfolgenerhöhung und Bewegungsfeldersetzung
            Reihe += 1
            ' Passing the last seat ends the round; Rundenwertung resets Reihe to 0 and starts the
            ' next round itself.
            If Reihe > Spieler + Gegner Then Rundenwertung() : Exit Sub
        Loop Until Not Ausgeschieden(Reihe)
        SpielerdatenAnzeigen()

        If Reihe <= Spieler Then                                                                                                            'Aktionsblöcke
            ' Stopping is offered only after at least one throw, so a fresh turn at Versuch 0
            ' cannot stop before throwing.
            If Versuch <> 0 Then Button1.Enabled = True Else Button1.Enabled = False
            Button2.Enabled = True
            ' Timer2 stops while waiting for a human click, and Würfeln restarts it, so SpielZeit
            ' grows only while throws and computer turns run.
            Timer2.Enabled = False
        Else
            ' Computer seats skip the buttons and throw immediately.
            Würfeln()
        End If
    End Sub
    Sub SpielerdatenAnzeigen()
        Label1.Text = SpielerName(Reihe) : Label5.Text = "Wurf: " & Versuch : Label7.Text = "Summe: " & Punkte(Reihe)
        If BestSpieler <> 0 Then
            Label2.Text = "Bestes Ergebnis: " & SpielerName(BestSpieler) : Label3.Text = "Punkte: " & BestPunkte & "; Würfe: " & BestVersuche
        Else
            Label2.Text = "" : Label3.Text = ""
        End If
        ' The mode label stays hidden until the round's first throw has chosen high or low.
        If ErsterSpieler Then
            Label4.Visible = False
        Else
            Label4.Visible = True
            If Wertung Then Label4.Text = "hoch" Else Label4.Text = "tief"
        End If

        ' Shows as many chip images as the seat holds and hides the rest of the 40.
        For i = 1 To SpielerChips(Reihe) : Chips(i).Visible = True : Next
        For i = SpielerChips(Reihe) + 1 To 40 : Chips(i).Visible = False : Next
        ' A set-aside die shows its face from the dark grey image set, while dice still in play
        ' keep the Material images set by Timer1.
        If AktivWürfel(1) = False Then BildSetzen(PictureBox1, My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf1 & ".jpg")
        If AktivWürfel(2) = False Then BildSetzen(PictureBox2, My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf2 & ".jpg")
        If AktivWürfel(3) = False Then BildSetzen(PictureBox3, My.Application.Info.DirectoryPath & "\markierungen\dunkelgrau\Würfel" & Wurf3 & ".jpg")
    End Sub
#End Region
#Region "Aktionen auf dem Spielbrett"
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click                                                       'Würfelbutton
        Würfeln()
    End Sub
    ''' <summary>
    ''' On ticks 1 to 26, each active die gets a new random face, rises by 10, 8 or 6 pixels, and
    ''' drifts sideways by its share of xNeigung. For example, xNeigung1 = 52 adds 2 per tick and
    ''' ends die 1 at Left 148. The / operator is floating-point division, so the offset is rounded
    ''' when it is assigned to Left.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        xSchritt += 1
        Select Case xSchritt
            Case 1 To 26
                If AktivWürfel(1) Then
                    Wurf1 = Allgemein.Zufallszahl(1, 6)
                    BildSetzen(PictureBox1, My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf1 & ".jpg")
                    ' Over 26 ticks, die 1 rises 260 pixels from its start Top of 262 to 2.
                    PictureBox1.Top -= 10
                    PictureBox1.Left = 96 + (xNeigung1 / 26) * xSchritt
                End If
                If AktivWürfel(2) Then
                    Wurf2 = Allgemein.Zufallszahl(1, 6)
                    BildSetzen(PictureBox2, My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf2 & ".jpg")
                    PictureBox2.Top -= 8
                    PictureBox2.Left = 134 + (xNeigung2 / 26) * xSchritt
                End If
                If AktivWürfel(3) Then
                    Wurf3 = Allgemein.Zufallszahl(1, 6)
                    BildSetzen(PictureBox3, My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf3 & ".jpg")
                    PictureBox3.Top -= 6
                    PictureBox3.Left = 172 + (xNeigung3 / 26) * xSchritt
                End If
            ' Ticks 27 to 36 match no case, so the dice rest for ten ticks before the throw is
            ' evaluated.
            Case 37
                Timer1.Enabled = False                                                                                                      'Auswertung
                WurfAuswertung()
        End Select
    End Sub
    Sub WurfAuswertung()
        ' Only the round's first throw of the first seat decides the mode.
        If ErsterSpieler And Versuch = 1 Then
            ErsterSpieler = False
            If Reihe <= Spieler Then
                ' Cancel selects low mode and OK selects high; any other result leaves Wertung
                ' unchanged.
                ChicagoDialog.ShowDialog()
                If ChicagoDialog.DialogResult = DialogResult.Cancel Then Wertung = False : BestPunkte = Integer.MaxValue
                If ChicagoDialog.DialogResult = DialogResult.OK Then Wertung = True
            Else
                ' A computer picks low mode when the sum is 4 to 7. For example, 1+2+3 = 6 gives
                ' low, and 2+3+4 = 9 gives high.
                If (Wurf1 + Wurf2 + Wurf3) > 3 And (Wurf1 + Wurf2 + Wurf3) < 8 Then Wertung = False : BestPunkte = Integer.MaxValue Else Wertung = True
            End If

        End If

        ' Computer seats are scored automatically after every throw. Human seats are scored here
        ' only on the round's last allowed throw; otherwise they click dice themselves.
        If Reihe > Spieler Or Versuch = BestVersuche Then

            If AktivWürfel(1) Then
                ' In high mode, 1s and 6s are set aside at once for 100 and 60, and other faces
                ' stay in play until the last allowed throw, when they count their face value. For
                ' example, 1, 4, 6 on throw 1 of 3 scores 160, and only die 2 is thrown again.
                If Wertung Then
                    Select Case Wurf1
                        Case 1
                            AktivWürfel(1) = False : Punkte(Reihe) += 100
                        Case 6
                            AktivWürfel(1) = False : Punkte(Reihe) += 60
                        Case Else
                            If Versuch = BestVersuche Then AktivWürfel(1) = False : Punkte(Reihe) += Wurf1
                    End Select
                Else
                    AktivWürfel(1) = False : Punkte(Reihe) += Wurf1
                End If
            End If
            If AktivWürfel(2) Then
                If Wertung Then
                    Select Case Wurf2
                        Case 1
                            AktivWürfel(2) = False : Punkte(Reihe) += 100
                        Case 6
                            AktivWürfel(2) = False : Punkte(Reihe) += 60
                        Case Else
                            If Versuch = BestVersuche Then AktivWürfel(2) = False : Punkte(Reihe) += Wurf2
                    End Select
                Else
                    AktivWürfel(2) = False : Punkte(Reihe) += Wurf2
                End If
            End If
            If AktivWürfel(3) Then
                If Wertung Then
                    Select Case Wurf3
                        Case 1
                            AktivWürfel(3) = False : Punkte(Reihe) += 100
                        Case 6
                            AktivWürfel(3) = False : Punkte(Reihe) += 60
                        Case Else
                            If Versuch = BestVersuche Then AktivWürfel(3) = False : Punkte(Reihe) += Wurf3
                    End Select
                Else
                    AktivWürfel(3) = False : Punkte(Reihe) += Wurf3
                End If
            End If

            Dim WürfelAnzahl As Integer = 0
            For i = 1 To 3
                If AktivWürfel(i) Then WürfelAnzahl += 1
            Next
            ' Counts dice still in play after scoring. A turn ends on the last allowed throw or
            ' when no die remains in play.
            If Versuch = BestVersuche Or WürfelAnzahl = 0 Then
                ' High mode keeps the largest total and low mode the smallest; a tie keeps the
                ' earlier seat.
                If Wertung Then
                    If Punkte(Reihe) > BestPunkte Then
                        BestSpieler = Reihe : BestPunkte = Punkte(Reihe)
                    End If
                Else
                    If Punkte(Reihe) < BestPunkte Then
                        BestSpieler = Reihe : BestPunkte = Punkte(Reihe)
                    End If
                End If
                ' The dice and throw counter must be reset before NächsterSpieler, which may start
                ' the next seat's throw straight away.
                For i = 1 To 3 : AktivWürfel(i) = True : Next : Versuch = 0 : NächsterSpieler()
            Else
                ' A computer turn continues by rethrowing only the dice still in play.
                SpielerdatenAnzeigen() : Würfeln()
            End If
        Else
            ' A human below the throw limit gets both buttons back and may click dice to set them
            ' aside before throwing again.
            Button1.Enabled = True : Button2.Enabled = True
        End If
    End Sub
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick                                                           'Zeitmessung
        SpielZeit += 1
    End Sub
    Sub Würfeln()                                                                                                                           'Vorbereitung zum Würfeln
        Button1.Enabled = False : Button2.Enabled = False : Timer2.Enabled = True
        PictureBox1.Visible = True : PictureBox2.Visible = True : PictureBox3.Visible = True
        ' Versuch is raised before the display, so the label shows the throw that is about to run.
        Versuch += 1
        SpielerdatenAnzeigen()
        ' Only dice still in play return to the start position; set-aside dice stay where they
        ' landed.
        If AktivWürfel(1) Then PictureBox1.Left = 96 : PictureBox1.Top = 262
        If AktivWürfel(2) Then PictureBox2.Left = 134 : PictureBox2.Top = 262
        If AktivWürfel(3) Then PictureBox3.Left = 172 : PictureBox3.Top = 262

        ' Each range is its die's start Left mirrored into 0 to 268. For example, die 3 starts at
        ' 172, and -172 to 96 ends it between 0 and 268.
        xNeigung1 = Allgemein.Zufallszahl(-96, 172)
        xNeigung2 = Allgemein.Zufallszahl(-134, 134)
        xNeigung3 = Allgemein.Zufallszahl(-172, 96)
        xSchritt = 0                                                                                                                        'Bewegungsphase
        Timer1.Enabled = True
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Aufhören()
    End Sub
    ''' <summary>
    ''' The loser is chosen among seats still in play: the lowest total in high mode, or the highest
    ''' in low mode. The strict comparisons mean a tie picks the earlier seat.
    ''' </summary>
    Sub Rundenwertung() 'Rundenauswertung
        Dim LetzteSpieler As Integer = Integer.MaxValue, Verlierer As Integer, Aktive As Integer, Aktiver As Integer, BestSpielerP As Integer = 0

        ' Reihe arrives one past the last seat, past the arrays with 15 seats; the last seat is shown.
        Reihe = Spieler + Gegner : SpielerdatenAnzeigen()
        Button1.Enabled = False : Button2.Enabled = False : Timer2.Enabled = False
        For i = 1 To Spieler + Gegner
            If Not Ausgeschieden(i) Then
                If Wertung Then
                    If Punkte(i) < LetzteSpieler Then LetzteSpieler = Punkte(i) : Verlierer = i
                Else
                    If Punkte(i) > BestSpielerP Then BestSpielerP = Punkte(i) : Verlierer = i
                End If
            End If
        Next
        MsgBox(SpielerName(Verlierer) & " muss einen Chip nehmen.")
        SpielerChips(Verlierer) += 1
        ' The third chip eliminates the seat, and the remaining seats are then counted.
        If SpielerChips(Verlierer) = 3 Then
            MsgBox(SpielerName(Verlierer) & " muss ausscheiden.") : Ausgeschieden(Verlierer) = True
            Aktive = 0
            For i = 1 To Spieler + Gegner
                If Not Ausgeschieden(i) Then Aktive += 1 : Aktiver = i
            Next
            ' Gewinner is set before Close, so the closing handler lets the form close.
            If Aktive = 1 Then Gewinner = Aktiver : MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner)) : Me.Close() : Exit Sub
        End If

        ' Resets round state for a fresh round: the throw limit goes back to 3, and BestPunkte to
        ' the high-mode start.
        Reihe = 0 : BestPunkte = 0 : BestSpieler = 0 : Versuch = 0 : BestVersuche = 3
        For i = 1 To 15 : Punkte(i) = 0 : Next
        For i = 1 To 3 : AktivWürfel(i) = True : Next
        ' The next round's first throw chooses the mode again.
        ErsterSpieler = True
        NächsterSpieler()
    End Sub
#End Region
#Region "Spielstart und Aufhören"

    Private Sub SpielChicago_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Reihe = 0 : SpielZeit = 0 : Gewinner = 0 : BestPunkte = 0
        BestSpieler = 0 : Versuch = 0 : BestVersuche = 3

        For i = 1 To 15 : SpielerChips(i) = 0 : Punkte(i) = 0 : Next                                                                        'SchreibblockInit

        For i = 1 To 40 : Chips(i) = New PictureBox
            ' Chips are 26-pixel squares laid out in the group box.
            Chips(i).SizeMode = PictureBoxSizeMode.StretchImage : Chips(i).Width = 26 : Chips(i).Height = 26 : Chips(i).BackColor = Color.White
            Chips(i).Image = Image.FromFile(My.Application.Info.DirectoryPath & "\material\chip.ico")
            ' Chips are placed ten per row. For example, chip 11 goes to row 1, column 0, at Top
            ' 257 and Left 5.
            Chips(i).Top = 231 + (Int((i - 1) / 10) * 26) : Chips(i).Left = 5 + ((i - 1) Mod 10) * 26
            GroupBox2.Controls.Add(Chips(i))
        Next
        For i = 1 To 3 : AktivWürfel(i) = True : Next

        ErsterSpieler = True

        ' Starts the first turn of the first round.
        NächsterSpieler()                                                                                                                   'Hauptprozedur
    End Sub
    Sub Aufhören()
        ' Setting the limit to the current throw caps later seats at this many throws and makes
        ' Versuch = BestVersuche true below, so every die still in play is scored. For example,
        ' stopping after throw 2 leaves later seats two throws.
        BestVersuche = Versuch 'Aufhörbutton
        If AktivWürfel(1) Then
            If Wertung Then
                Select Case Wurf1
                    Case 1
                        AktivWürfel(1) = False : Punkte(Reihe) += 100
                    Case 6
                        AktivWürfel(1) = False : Punkte(Reihe) += 60
                    Case Else
                        If Versuch = BestVersuche Then AktivWürfel(1) = False : Punkte(Reihe) += Wurf1
                End Select
            Else
                AktivWürfel(1) = False : Punkte(Reihe) += Wurf1
            End If
        End If
        If AktivWürfel(2) Then
            If Wertung Then
                Select Case Wurf2
                    Case 1
                        AktivWürfel(2) = False : Punkte(Reihe) += 100
                    Case 6
                        AktivWürfel(2) = False : Punkte(Reihe) += 60
                    Case Else
                        If Versuch = BestVersuche Then AktivWürfel(2) = False : Punkte(Reihe) += Wurf2
                End Select
            Else
                AktivWürfel(1) = False : Punkte(Reihe) += Wurf2
            End If
        End If
        If AktivWürfel(3) Then
            If Wertung Then
                Select Case Wurf3
                    Case 1
                        AktivWürfel(3) = False : Punkte(Reihe) += 100
                    Case 6
                        AktivWürfel(3) = False : Punkte(Reihe) += 60
                    Case Else
                        If Versuch = BestVersuche Then AktivWürfel(3) = False : Punkte(Reihe) += Wurf3
                End Select
            Else
                AktivWürfel(1) = False : Punkte(Reihe) += Wurf3
            End If
        End If
        ' Applies the same best-result comparison as WurfAuswertung before passing the turn on.
        If Wertung Then
            If Punkte(Reihe) > BestPunkte Then
                BestSpieler = Reihe : BestPunkte = Punkte(Reihe)
            End If
        Else
            If Punkte(Reihe) < BestPunkte Then
                BestSpieler = Reihe : BestPunkte = Punkte(Reihe)
            End If
        End If
        ' Resets the dice and counter before handing the turn to the next seat.
        For i = 1 To 3 : AktivWürfel(i) = True : Next : Versuch = 0 : NächsterSpieler()
    End Sub
#End Region
    ''' <summary>
    ''' Ignored while the dice are moving, on computer turns, or for a die already set aside. In
    ''' high mode 1 and 6 count 100 and 60; in low mode every die counts its face value.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        If Timer1.Enabled Or Reihe > Spieler Or AktivWürfel(1) = False Then Exit Sub
        AktivWürfel(1) = False
        Select Case Wurf1
            Case 1
                Punkte(Reihe) += If(Wertung, 100, 1)
            Case 6
                Punkte(Reihe) += If(Wertung, 60, 6)
            Case Else
                Punkte(Reihe) += Wurf1
        End Select
        ' Redisplays the sum and shows the clicked die with its dark grey set-aside image.
        SpielerdatenAnzeigen()
    End Sub
    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        If Timer1.Enabled Or Reihe > Spieler Or AktivWürfel(2) = False Then Exit Sub
        AktivWürfel(2) = False
        Select Case Wurf2
            Case 1
                Punkte(Reihe) += If(Wertung, 100, 1)
            Case 6
                Punkte(Reihe) += If(Wertung, 60, 6)
            Case Else
                Punkte(Reihe) += Wurf2
        End Select
        ' Redisplays the sum and the set-aside image for die 2.
        SpielerdatenAnzeigen()
    End Sub
    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        If Timer1.Enabled Or Reihe > Spieler Or AktivWürfel(3) = False Then Exit Sub
        AktivWürfel(3) = False
        Select Case Wurf3
            Case 1
                Punkte(Reihe) += If(Wertung, 100, 1)
            Case 6
                Punkte(Reihe) += If(Wertung, 60, 6)
            Case Else
                Punkte(Reihe) += Wurf3
        End Select
        ' Redisplays the sum and the set-aside image for die 3.
        SpielerdatenAnzeigen()
    End Sub
    Private Sub SpielChicagoHT_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Closing is cancelled until Rundenwertung has set a winner.
        If Gewinner = 0 Then MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.") : e.Cancel = True
    End Sub
End Class
