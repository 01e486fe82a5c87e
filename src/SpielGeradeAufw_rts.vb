''' <summary>
''' A dice game form in which each player, in turn, throws three animated dice over three rounds. In
''' round one only twos score, in round two only fours, and in round three only sixes. The rounds
''' are tracked by Wurf. Control cycles from NächsterSpieler to Würfeln, then through the Timer1
''' ticks, to WurfAuswertung and back to NächsterSpieler. Players 1 to Spieler are human; players
''' above that up to Spieler+Gegner are computer players that roll automatically. After the third
''' round Auswertung sets Gewinner, which is the only way the Closing handler lets the form close.
''' </summary>
Public Class SpielGeradeAufwärts
    Dim Reihe As Integer 'Gibt an, welcher Spieler gerade an der Reihe ist.
    Public Spielzeit As Integer 'In Sekunden
    Public Gewinner As Integer 'bei Gewinner = 0 ist noch kein Sieger ermittelt
    Public Spieler As Integer
    Public Gegner As Integer
    Public Spielername(15) As String
    Dim xNeigung1, xNeigung2, xNeigung3, xSchritt As Integer ' Hilfsvariablen um die Würfelanimation zu steuern
    Dim Wurf1, Wurf2, Wurf3 As Integer 'Ergebnisse der jeweiligen Würfel
    ''' <summary>
    ''' Indexed by player number 1 to 15; index 0 is never used.
    ''' </summary>
    Dim Summe(15) As Integer 'Punktzahl der Zweier, resp. Vierer, resp. Sechser
    Dim Wurf As Integer '1 für Zweierwurf, 2 für Vierer, 3 für Sechser, 4 für Auswertung

    Private Sub SpielGeradeAufwärts_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For Z = 1 To 15
            Summe(Z) = 0
        Next
        Reihe = 0
        Spielzeit = 0
        Gewinner = 0
        Wurf = 1 'erster Wurf als Zweier
        NächsterSpieler()
    End Sub

    Sub NächsterSpieler()
        Reihe = Reihe + 1
        ' Passing the last player wraps to player 1 and starts the next round, e.g. with Spieler=2
        ' and Gegner=1 the order is 1,2,3, then Reihe=1 with Wurf+1.
        If Reihe > Spieler + Gegner Then
            Reihe = 1
            Wurf = Wurf + 1
        End If
        ' Wurf=4 means all three rounds are done; Label2 keeps its old text because
        ' SpielerdatenAnzeigen has no case 4.
        If Wurf = 4 Then
            SpielerdatenAnzeigen()
            Auswertung()
        Else
            SpielerdatenAnzeigen()
            If Reihe <= Spieler Then 'menschlicher Spieler
                Button2.Enabled = True
                Timer2.Enabled = False
            Else 'Computerspieler
                Button2.Enabled = False
                ' Spielzeit advances only during rolls and computer turns, not while a human has
                ' yet to click.
                Timer2.Enabled = True
                ' Würfeln only starts Timer1 and returns, so computer turns chain through timer
                ' ticks rather than nested calls.
                Würfeln()
            End If
        End If
    End Sub

    Sub SpielerdatenAnzeigen()
        Label1.Text = Spielername(Reihe)
        Select Case Wurf
            Case 1
                Label2.Text = "Es zählen nur Zweier"
            Case 2
                Label2.Text = "Es zählen nur Vierer"
            Case 3
                Label2.Text = "Es zählen nur Sechser"
        End Select
        Label3.Text = "Punkte: " & Summe(Reihe)
    End Sub

    Sub Auswertung()
        ' Starting at -1 means player 1 is taken even with zero points, and the strict > makes
        ' ties go to the lowest number, e.g. scores 4,6,6 give player 2.
        Dim àlt As Integer = -1
        Dim punktsieger As Integer
        For Z = 1 To Spieler + Gegner
            If Summe(Z) > àlt Then
                àlt = Summe(Z)
                punktsieger = Z
            End If
        Next
        ' Gewinner must be nonzero before Me.Close, or the Closing handler cancels the close.
        Gewinner = punktsieger
        MsgBox("Der Gewinner dieses Spiels ist: " + Spielername(Gewinner))
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Würfeln()
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Spielzeit = Spielzeit + 1
    End Sub

    Sub Würfeln()
        ' Disabling the button prevents a second throw while the animation runs.
        Button2.Enabled = False
        Timer2.Enabled = True
        PictureBox1.Visible = True
        PictureBox2.Visible = True
        PictureBox3.Visible = True
        ' Positions are reset because each throw moves the dice upward from here.
        PictureBox1.Left = 96
        PictureBox1.Top = 262
        PictureBox2.Left = 134
        PictureBox2.Top = 262
        PictureBox3.Left = 172
        PictureBox3.Top = 262
        ' Offsets keep each die's final left between 0 and 268, e.g. 96-96=0 and 96+172=268.
        xNeigung1 = Allgemein.Zufallszahl(-96, 172)
        xNeigung2 = Allgemein.Zufallszahl(-134, 134)
        xNeigung3 = Allgemein.Zufallszahl(-172, 96)
        xSchritt = 0
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Steps 1 to 26 animate, steps 27 to 36 leave the final faces visible, and step 37 stops
        ' and scores. The last faces drawn are the scored values.
        xSchritt = xSchritt + 1
        Select Case xSchritt
            Case 1 To 26
                Wurf1 = Allgemein.Zufallszahl(1, 6)
                ' Releases the previous image before loading the next face.
                If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf1 & ".jpg")
                ' Over 26 steps die 1 rises 260 pixels (262 to 2), die 2 rises 208 and die 3 rises
                ' 156.
                PictureBox1.Top = PictureBox1.Top - 10
                ' Moves linearly, reaching 96+xNeigung1 at step 26.
                PictureBox1.Left = 96 + xNeigung1 / 26 * xSchritt
                Wurf2 = Allgemein.Zufallszahl(1, 6)
                If PictureBox2.Image IsNot Nothing Then PictureBox2.Image.Dispose()
                PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf2 & ".jpg")
                PictureBox2.Top = PictureBox2.Top - 8
                PictureBox2.Left = 134 + xNeigung2 / 26 * xSchritt
                Wurf3 = Allgemein.Zufallszahl(1, 6)
                If PictureBox3.Image IsNot Nothing Then PictureBox3.Image.Dispose()
                PictureBox3.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf3 & ".jpg")
                PictureBox3.Top = PictureBox3.Top - 6
                PictureBox3.Left = 172 + xNeigung3 / 26 * xSchritt
            Case 37
                Timer1.Enabled = False
                WurfAuswertung()
        End Select
    End Sub

    Sub WurfAuswertung()
        Select Case Wurf
            Case 1
                ' Each matching die adds its face value, e.g. throws 2,5,2 in round one add 4.
                If Wurf1 = 2 Then Summe(Reihe) = Summe(Reihe) + 2
                If Wurf2 = 2 Then Summe(Reihe) = Summe(Reihe) + 2
                If Wurf3 = 2 Then Summe(Reihe) = Summe(Reihe) + 2
            Case 2
                If Wurf1 = 4 Then Summe(Reihe) = Summe(Reihe) + 4
                If Wurf2 = 4 Then Summe(Reihe) = Summe(Reihe) + 4
                If Wurf3 = 4 Then Summe(Reihe) = Summe(Reihe) + 4
            Case 3
                If Wurf1 = 6 Then Summe(Reihe) = Summe(Reihe) + 6
                If Wurf2 = 6 Then Summe(Reihe) = Summe(Reihe) + 6
                If Wurf3 = 6 Then Summe(Reihe) = Summe(Reihe) + 6
        End Select
        NächsterSpieler()
    End Sub

    Private Sub SpielGeradeAufwärts_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Closing is refused until Auswertung has set a winner.
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub


End Class
