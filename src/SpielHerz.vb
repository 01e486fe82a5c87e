Public Class SpielHerz
    ''' <summary>
    ''' Gewinner 0 means no winner yet; otherwise it holds the winner's player index. The player
    ''' numbers are 1 to Spieler + Gegner, and this total may not exceed 15.
    ''' </summary>
    Public Gewinner, Spieler, Gegner As Integer     '========== Gewinner: War ein Spieler bis zum Ende erfolgreich?
    '========== Spieler:   Wieviele menschliche Spieler nehmen am Spiel teil?
    '========== Gegner:    Wieviele Computer Gegner nehmen am Spiel teil?
    Public SpielerName(15) As String                '========= Für die Anzeige der Spielernamen
    Private Reihe, xNeigung, xSchritt, Wurf As Integer  '========== Reihe: Wessen Reihe ist es derzeit?
    '========== xNeigung: Loch-Abweichung nach rechts bzw. links
    '========== xSchrtt: Welche Koordinaten nimmt die Laufende Kugel nach dem vorigen Schritt ein 
    '========== Wurf: Was kam heraus?
    Public SpielZeit As Integer                     '========== SpielZeit: Wie lange wurde gespielt?(Sekunden)
    ''' <summary>
    ''' Each array is indexed by player number 1 to 15. Index 0 is never used.
    ''' </summary>
    Private Zahl1(15) As Boolean                    '========== Zahl1-6: Welche Zahlen hat ein Spieler schon geworfen?
    Private Zahl2(15) As Boolean
    Private Zahl3(15) As Boolean
    Private Zahl4(15) As Boolean
    Private Zahl5(15) As Boolean
    Private Zahl6(15) As Boolean

    Private Sub SpielHerz_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Reihe starts at 0 so the first NächsterSpieler call selects player 1. Spieler, Gegner
        ' and SpielerName must be set before the form loads.
        Reihe = 0
        SpielZeit = 0
        Gewinner = 0
        For zähl = 1 To 15
            Zahl1(zähl) = False
            Zahl2(zähl) = False
            Zahl3(zähl) = False
            Zahl4(zähl) = False
            Zahl5(zähl) = False
            Zahl6(zähl) = False
        Next zähl
        NächsterSpieler()
    End Sub
    Public Sub NächsterSpieler()
        Reihe += 1
        ' Players 1 to Spieler are human, the rest are computer players.
        If Reihe > Spieler + Gegner Then
            Reihe = 1
        End If
        SpielerDatenAnzeigen()
        If Reihe <= Spieler Then
            Button2.Enabled = True
            ' Play time stops while a human is asked to roll and restarts when the button is
            ' clicked.
            Timer2.Enabled = False
        Else
            ' Computer players roll on their own, with the same start as Button2_Click.
            Button2.Enabled = False
            Timer2.Enabled = True
            PictureBox1.Left = 134              '========== Wo ist der Pfad?
            PictureBox1.Top = 262
            xNeigung = Zufallszahl(-134, 134)
            xSchritt = 0
            Timer1.Enabled = True
            '=========== Wenn ein Spielerwechsel stattfindet, wird wieder ganz oben begonnen
        End If
    End Sub                   '========Von welchem Spieler muss Sprache/Würfel übernommen werden?
    Public Sub SpielerDatenAnzeigen()
        Label1.Text = SpielerName(Reihe)
        Label2.Visible = Zahl1(Reihe)
        Label3.Visible = Zahl2(Reihe)
        Label4.Visible = Zahl3(Reihe)
        Label5.Visible = Zahl4(Reihe)
        Label6.Visible = Zahl5(Reihe)
        Label7.Visible = Zahl6(Reihe)

    End Sub                   '========== Wer muss welche Zahlen schon gewonnen haben?

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The button stays disabled until the next human turn, so a roll cannot start twice.
        Button2.Enabled = False
        PictureBox1.Left = 134
        PictureBox1.Top = 262
        xNeigung = Zufallszahl(-134, 134)
        xSchritt = 0
        Timer1.Enabled = True
        Timer2.Enabled = True
    End Sub


    ''' <summary>
    ''' Steps 1 to 26 move the die up 10 pixels each, from Top 262 to Top 2, and show a fresh face
    ''' each time. Steps 27 to 36 are a pause. Step 37 ends the roll. The value of Wurf left by step
    ''' 26 is the result.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        xSchritt += 1                           '========== Die Kugel bekommt Fahrt
        Select Case xSchritt
            Case 1 To 26
                Wurf = Zufallszahl(1, 6)
                Dim altesBild As Drawing.Image = PictureBox1.Image
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf & ".jpg")
                If altesBild IsNot Nothing Then altesBild.Dispose()
                PictureBox1.Top = PictureBox1.Top - 10
                ' Left moves in even parts toward 134 + xNeigung. With xNeigung = 100, step 13
                ' gives 134 + 100 / 26 * 13 = 184.
                PictureBox1.Left = 134 + xNeigung / 26 * xSchritt

            Case 37
                ' The timer stops before the evaluation, so no later tick can evaluate the same
                ' roll a second time.
                Timer1.Enabled = False          '========== Die Kugel rollt aus
                WurfAuswertung()                '========== Der Wurf muss ausgewertet werden
        End Select
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        SpielZeit += 1
    End Sub

    Public Sub WurfAuswertung()
        Dim Erfolg As Boolean
        Erfolg = False
        ' The number goes to the first player from Reihe upward who still lacks it. The search
        ' then wraps to players 1 to Reihe - 1. Example: with 3 players, Reihe = 2, Wurf = 4 and
        ' player 2 already holding 4, player 3 gets it. If every player holds it, nobody gets
        ' anything.
        For zähl As Integer = Reihe To Spieler + Gegner
            Select Case Wurf
                Case 1                              '========== Zahl gehört dem Spieler?
                    If Zahl1(zähl) = False Then
                        Zahl1(zähl) = True
                        Erfolg = True
                        Exit For
                    End If
                Case 2
                    If Zahl2(zähl) = False Then
                        Zahl2(zähl) = True
                        Erfolg = True
                        Exit For
                    End If
                Case 3
                    If Zahl3(zähl) = False Then
                        Zahl3(zähl) = True
                        Erfolg = True
                        Exit For
                    End If
                Case 4
                    If Zahl4(zähl) = False Then
                        Zahl4(zähl) = True
                        Erfolg = True
                        Exit For
                    End If
                Case 5
                    If Zahl5(zähl) = False Then
                        Zahl5(zähl) = True
                        Erfolg = True
                        Exit For
                    End If
                Case 6
                    If Zahl6(zähl) = False Then
                        Zahl6(zähl) = True
                        Erfolg = True
                        Exit For
                    End If
            End Select
        Next zähl
        '========== Wurde die Zahl vom eigenen Spieler gewonnen, so scheide 
        '========== alle anderen aus dieser Gruppe mit sofortiger Wirkung aus

        If Erfolg = False Then
            For zähl As Integer = 1 To Reihe - 1
                Select Case Wurf
                    Case 1                              '========== Zahl gehört einem als vorher gereihten Gegner
                        If Zahl1(zähl) = False Then
                            Zahl1(zähl) = True
                            Erfolg = True
                            Exit For
                        End If
                    Case 2
                        If Zahl2(zähl) = False Then
                            Zahl2(zähl) = True
                            Erfolg = True
                            Exit For
                        End If
                    Case 3
                        If Zahl3(zähl) = False Then
                            Zahl3(zähl) = True
                            Erfolg = True
                            Exit For
                        End If
                    Case 4
                        If Zahl4(zähl) = False Then
                            Zahl4(zähl) = True
                            Erfolg = True
                            Exit For
                        End If
                    Case 5
                        If Zahl5(zähl) = False Then
                            Zahl5(zähl) = True
                            Erfolg = True
                            Exit For
                        End If
                    Case 6
                        If Zahl6(zähl) = False Then
                            Zahl6(zähl) = True
                            Erfolg = True
                            Exit For
                        End If
                End Select
            Next zähl
        End If

        '========== Wurde die Zahl vom einem Gegner gewonnen, so scheiden ihm 
        '========== alle anderen aus dieser Gruppe mit sofortiger Wirkung auch aus.

        For zähl = 1 To Spieler + Gegner
            If Zahl1(zähl) = True And Zahl2(zähl) = True And Zahl3(zähl) = True And Zahl3(zähl) = True And Zahl4(zähl) = True And Zahl5(zähl) = True And Zahl6(zähl) = True Then
                ' Gewinner must be set before Close, or SpielHerz_Closing cancels the close. Reihe
                ' is set to the winner so the pad shows the winner's numbers.
                Gewinner = zähl
                Reihe = zähl
                SpielerDatenAnzeigen()
                MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
                Me.Close()
                ' This leaves without calling NächsterSpieler, so no new turn starts after the
                ' win.
                Exit Sub
            End If
        Next zähl
        NächsterSpieler()
    End Sub
    Private Sub SpielHerz_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The window cannot be closed while Gewinner is still 0.
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub

End Class
