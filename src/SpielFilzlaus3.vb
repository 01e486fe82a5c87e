' Runs a dice round as a form. Each row, from 1 up to Spieler plus Gegner, gets up to ten throws
' to hit a wished value of 1 or 2. Rows up to Spieler pick their wish by button, while later rows
' get it from the clock and throw on their own. Timer1 animates each throw and then calls
' WurfAuswertung, which calls NächsterSpieler again, so play advances through this loop of timer
' ticks. The form refuses to close until Auswertung sets Gewinner.
Imports WürfelMarathon.Allgemein
Public Class SpielFilzlaus3
    Public Gewinner As Integer
    Public Spieler As Integer
    Public Gegner As Integer
    ''' <summary>
    ''' Indexed by row number starting at 1. Index 0 stays unused, so BestSpieler = 0 can mean that
    ''' nobody has hit yet.
    ''' </summary>
    Public SpielerName(15) As String
    Private Reihe As Integer
    Private xNeigung As Integer
    Private xSchritt As Integer
    Private Wurf As Integer
    Public SpielZeit As Integer
    Private Versuch As Integer
    Private BestSpieler As Integer
    ''' <summary>
    ''' Starts at 11, one above the last throw, so any hit in throws 1 to 10 beats it.
    ''' </summary>
    Private BestVersuch As Integer
    Private Wunsch As Integer

    ''' <summary>
    ''' Moves on to the next throw, or after throw 10 to the next row. Because a hit sets Versuch to
    ''' 10, the next call jumps straight to the next row.
    ''' </summary>
    Sub NächsterSpieler()
        Versuch = Versuch + 1
        Wunsch = 0
        If Versuch = 11 Then
            Versuch = 1
            Reihe = Reihe + 1
            If Reihe > Spieler + Gegner Then
                Auswertung()
                Exit Sub
            End If
        End If
        SpielerdatenAnzeigen()
        ' Human rows wait for a button, while the other rows start throwing at once.
        If Reihe <= Spieler Then
            Button2.Enabled = True
            Button1.Enabled = True
            Timer2.Enabled = False
        Else
            Button2.Enabled = False
            Button1.Enabled = False
            Timer2.Enabled = True
            PictureBox1.Left = 134
            PictureBox1.Top = 262
            xNeigung = Zufallszahl(-134, 134)
            xSchritt = 0
            ' An odd millisecond gives wish 1 and an even one gives wish 2.
            If Now.Millisecond Mod 2 = 1 Then
                Wunsch = 1
            Else
                Wunsch = 2
            End If
            SpielerdatenAnzeigen()
            Timer1.Enabled = True
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        xSchritt = xSchritt + 1
        Select Case xSchritt
            ' Steps 1 to 26 raise the die 10 pixels each, from top 262 to 2, drifting linearly so
            ' it ends at left 134 plus xNeigung. Steps 27 to 36 do nothing, which leaves a pause
            ' before the evaluation at step 37.
            Case 1 To 26
                Wurf = Zufallszahl(1, 6)
                Dim altesBild As Drawing.Image = PictureBox1.Image
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf & ".jpg")
                ' The previous image is disposed only after it has been replaced, which releases
                ' its file and memory.
                If altesBild IsNot Nothing Then altesBild.Dispose()
                PictureBox1.Top = PictureBox1.Top - 10
                PictureBox1.Left = CInt(134 + xNeigung / 26 * xSchritt)
            Case 37
                Timer1.Enabled = False
                WurfAuswertung()
        End Select
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        SpielZeit = SpielZeit + 1
    End Sub

    Sub SpielerdatenAnzeigen()
        Label1.Text = SpielerName(Reihe)
        Label2.Text = "Wurf: " & Versuch
        If Wunsch <> 0 Then
            Label3.Text = "Wunschwert: " & Wunsch
        Else
            Label3.Text = ""
        End If
        If BestSpieler <> 0 Then
            Label4.Text = "Bestes Ergebnis: " & SpielerName(BestSpieler)
            Label5.Text = "Wurf: " & BestVersuch
        Else
            Label4.Text = ""
            Label5.Text = ""
        End If
    End Sub

    Sub WurfAuswertung()
        If Wurf = Wunsch Then
            ' Strict less-than keeps the earlier row when two rows hit on the same throw number.
            If Versuch < BestVersuch Then
                BestVersuch = Versuch
                BestSpieler = Reihe
                ' Ends this row's turn early after a new best.
                Versuch = 10
            End If
        End If
        NächsterSpieler()
    End Sub

    ''' <summary>
    ''' Sets wish 1 for the current human row. Button1 does the same with wish 2.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Button2.Enabled = False
        Button1.Enabled = False
        Wunsch = 1
        SpielerdatenAnzeigen()
        PictureBox1.Left = 134
        PictureBox1.Top = 262
        xNeigung = Zufallszahl(-134, 134)
        xSchritt = 0
        Timer1.Enabled = True
        Timer2.Enabled = True
    End Sub

    Sub Auswertung()
        If BestSpieler = 0 Then
            MsgBox("Niemand hat seinen Wunschwert gewürfelt. Das Spiel wird noch einmal gespielt.")
            ' Restarts the round with the same values as the Load handler. SpielZeit is not reset
            ' and keeps counting.
            Reihe = 1
            Gewinner = 0
            Versuch = 0
            BestVersuch = 11
            BestSpieler = 0
            NächsterSpieler()
        Else
            ' Stops the play-time counter before the winner is announced.
            Timer2.Enabled = False
            SpielerdatenAnzeigen()
            Gewinner = BestSpieler
            MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(BestSpieler))
            ' Gewinner is already set at this point, so the Closing handler lets the form close.
            Me.Close()
        End If
    End Sub

    Private Sub SpielFilzlaus3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Reihe = 1
        SpielZeit = 0
        Gewinner = 0
        Versuch = 0
        BestVersuch = 11
        BestSpieler = 0
        NächsterSpieler()
    End Sub

    Private Sub SpielFilzlaus3_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Cancels every close request, including the window's close button, until a winner exists.
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Button2.Enabled = False
        Button1.Enabled = False
        Wunsch = 2
        SpielerdatenAnzeigen()
        PictureBox1.Left = 134
        PictureBox1.Top = 262
        xNeigung = Zufallszahl(-134, 134)
        xSchritt = 0
        Timer1.Enabled = True
        Timer2.Enabled = True
    End Sub
End Class
