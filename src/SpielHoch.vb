''' <summary>
''' A dice game in which players take turns, first the human players, who roll with a button, then
''' the computer opponents, who roll automatically. Each roll animates three dice and scores the two
''' higher dice divided by the lowest. Load resets the state and calls NächsterSpieler, and Würfeln
''' starts Timer1. Timer1 animates for 26 ticks, scores at tick 27 and moves to the next player at
''' tick 37. After the last player, Auswertung picks the highest score and closes the form.
''' </summary>
Public Class SpielHoch
    Dim Reihe As Integer
    Public Spielzeit As Integer
    Public Gewinner As Integer
    Public Spieler As Integer
    Public Gegner As Integer
    Public Spielername(15) As String
    Dim xNeigung1 As Integer
    Dim xNeigung2 As Integer
    Dim xNeigung3 As Integer
    Dim xSchritt As Integer
    Dim Wurf1 As Integer
    Dim Wurf2 As Integer
    Dim Wurf3 As Integer
    ''' <summary>
    ''' Scores are indexed by Reihe starting at 1, so index 0 is never used.
    ''' </summary>
    Dim Summe(15) As Single

    Sub NächsterSpieler()
        Reihe = Reihe + 1
        ' Rows 1 to Spieler are human players, and the rows after them are the Gegner opponents.
        If Reihe > Spieler + Gegner Then
            Auswertung()
        Else
            SpielerdatenAnzeigen()
            Label2.Text = ""
            If Reihe <= Spieler Then
                Button2.Enabled = True
                Timer2.Enabled = False
            Else
                Button2.Enabled = False
                Timer2.Enabled = True
                Würfeln()
            End If
        End If
    End Sub


    Sub Auswertung()
        Dim Win As Single = 0
        Dim WinR As Integer
        For RR = 1 To Spieler + Gegner
            ' The comparison is strict, so on a tie the lower row keeps the win.
            If Summe(RR) > Win Then
                Win = Summe(RR)
                WinR = RR
            End If
        Next RR
        Gewinner = WinR
        MsgBox("Der Gewinner dieses Spiels ist: " & Spielername(Gewinner))
        Me.Close()
    End Sub

    Sub SpielerdatenAnzeigen()
        Label1.Text = Spielername(Reihe)
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Würfeln()
    End Sub

    Sub Würfeln()
        Button2.Enabled = False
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
        ' Each range keeps the final Left between 0 and 268: the first die ends between 96-96 and
        ' 96+172, and the other two dice work out the same way.
        xNeigung1 = Zufallszahl(-96, 172)
        xNeigung2 = Zufallszahl(-134, 134)
        xNeigung3 = Zufallszahl(-172, 96)
        xSchritt = 0
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        xSchritt = xSchritt + 1
        Select Case xSchritt
            Case 1 To 26
                Wurf1 = Zufallszahl(1, 6)
                ' The replaced image is disposed only after the new one is set, which releases the
                ' file loaded on the previous tick.
                Dim Alt1 As Drawing.Image = PictureBox1.Image
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf1 & ".jpg")
                If Alt1 IsNot Nothing Then Alt1.Dispose()
                PictureBox1.Top = PictureBox1.Top - 10
                ' The drift is spread evenly over the 26 steps: with xNeigung1=52, step 13 gives
                ' 96+26=122.
                PictureBox1.Left = 96 + xNeigung1 / 26 * xSchritt

                Wurf2 = Zufallszahl(1, 6)
                Dim Alt2 As Drawing.Image = PictureBox2.Image
                PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf2 & ".jpg")
                If Alt2 IsNot Nothing Then Alt2.Dispose()
                PictureBox2.Top = PictureBox2.Top - 8
                PictureBox2.Left = 134 + xNeigung2 / 26 * xSchritt

                Wurf3 = Zufallszahl(1, 6)
                Dim Alt3 As Drawing.Image = PictureBox3.Image
                PictureBox3.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf3 & ".jpg")
                If Alt3 IsNot Nothing Then Alt3.Dispose()
                PictureBox3.Top = PictureBox3.Top - 6
                PictureBox3.Left = 172 + xNeigung3 / 26 * xSchritt
            ' Ticks 28 to 36 do nothing, which leaves the score visible for a pause before the
            ' next turn.
            Case 27
                WurfAuswertung()
            Case 37
                Timer1.Enabled = False
                NächsterSpieler()
        End Select

    End Sub

    Sub WurfAuswertung()
        ' For dice 2, 5 and 6 the score is (5+6)/2=5.5. When two dice tie for lowest, more than
        ' one line matches, but they produce the same value.
        If Wurf1 <= Wurf2 And Wurf1 <= Wurf3 Then Summe(Reihe) = (Wurf2 + Wurf3) / Wurf1
        If Wurf2 <= Wurf1 And Wurf2 <= Wurf3 Then Summe(Reihe) = (Wurf1 + Wurf3) / Wurf2
        If Wurf3 <= Wurf1 And Wurf3 <= Wurf2 Then Summe(Reihe) = (Wurf1 + Wurf2) / Wurf3
        Label2.Text = Summe(Reihe)
    End Sub
    Private Sub SpielHoch_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Gewinner stays 0 until Auswertung sets it, so closing is refused before then.
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub

    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer2.Tick
        ' Timer2 runs during rolls and opponent turns and stops while a human turn waits for the
        ' click.
        Spielzeit = Spielzeit + 1
    End Sub

    Private Sub SpielHoch_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        For r = 1 To 15
            Summe(r) = 0
        Next r
        Reihe = 0
        Spielzeit = 0
        Gewinner = 0
        NächsterSpieler()
    End Sub
End Class
