' Runs a dice-and-matchstick elimination game for up to 15 numbered seats. Seats 1 to Spieler roll
' with Button2, and the remaining Gegner seats roll automatically. Each turn is a fixed chain:
' NächsterSpieler picks the seat and shows its sticks, Würfeln starts the Timer1 dice animation,
' the last tick calls WurfAuswertung to move sticks, and SpielerPrüfung eliminates, resets or
' declares a winner before calling NächsterSpieler again. The seat-indexed arrays are shared by
' every step and use indices 1 to 15 only. Spieler, Gegner and SpielerName must be set before the
' form loads.
Imports System.ComponentModel

Public Class SpielStreichhölzer
    Public SpielZeit As Integer
    Public Gewinner As Integer
    Public Spieler, Gegner As Integer


    Private Reihe As Integer
    ''' <summary>
    ''' Sticks per seat start at 10. Receiving sticks can push a count past 20, and several dice in
    ''' one throw can push it below 0.
    ''' </summary>
    Private Punkte(15) As Integer
    Private Ausgeschieden(15) As Boolean
    Private Hölzer(20) As PictureBox
    Public SpielerName(15) As String
    Private xNeigung1, xNeigung2, xNeigung3, xSchritt, Wurf1, Wurf2, Wurf3 As Integer
    ''' <summary>
    ''' Filled lazily by Würfelbild. Index 0 is never used.
    ''' </summary>
    Private Würfelbilder(6) As Drawing.Image

    Private Sub SpielStreichhölzer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim x As Integer

        ' Reihe starts at 0 so that the first NächsterSpieler call lands on seat 1.
        Reihe = 0
        SpielZeit = 0
        Gewinner = 0
        For x = 1 To 15
            Punkte(x) = 10
            Ausgeschieden(x) = False
        Next
        For x = 1 To 20
            Hölzer(x) = New PictureBox
            Hölzer(x).SizeMode = PictureBoxSizeMode.StretchImage
            Hölzer(x).Width = 6
            Hölzer(x).Height = 52
            Hölzer(x).Image = Image.FromFile(My.Application.Info.DirectoryPath & "\material\streichholz.png")
            Hölzer(x).Top = 55
            ' Sticks sit 12 pixels apart, so stick 20 starts at Left 234.
            Hölzer(x).Left = 6 + ((x - 1) * 12)
            GroupBox2.Controls.Add(Hölzer(x))
        Next
        NächsterSpieler()
    End Sub
    Public Sub NächsterSpieler()
        ' Steps cyclically past eliminated seats and seats without sticks, wrapping from Spieler +
        ' Gegner back to 1.
        Do
            Reihe += 1
            If Reihe > Spieler + Gegner Then Reihe = 1
        Loop Until Ausgeschieden(Reihe) = False And Punkte(Reihe) > 0
        SpielerdatenAnzeigen()
        ' Human seats wait for the button. Computer seats roll at once, so consecutive computer
        ' turns chain through Timer1 without input.
        If Reihe <= Spieler Then
            Button2.Enabled = True
            Timer2.Enabled = False
        Else
            Button2.Enabled = False
            Timer2.Enabled = True
            Würfeln()
        End If
    End Sub
    Public Sub SpielerdatenAnzeigen()
        Dim x As Integer

        Label1.Text = SpielerName(Reihe)
        ' Shows at most 20 sticks. Max keeps a negative count from starting the hide loop below
        ' index 1. With Punkte 25, all 20 sticks show and the hide loop runs from 26 to 20, which
        ' is empty.
        For x = 1 To Math.Min(Punkte(Reihe), 20)
            Hölzer(x).Visible = True
        Next
        For x = Math.Max(Punkte(Reihe), 0) + 1 To 20
            Hölzer(x).Visible = False
        Next
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Würfeln()
    End Sub
    Public Sub Würfeln()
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
        ' Each die ends at Left = base + offset. Every range maps to 0 through 268, so xNeigung1 =
        ' -96 puts the first die at Left 0.
        xNeigung1 = Zufallszahl(-96, 172)
        xNeigung2 = Zufallszahl(-134, 134)
        xNeigung3 = Zufallszahl(-172, 96)
        xSchritt = 0
        Timer1.Enabled = True
    End Sub
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        SpielZeit += 1
    End Sub
    Private Function Würfelbild(Augen As Integer) As Drawing.Image
        ' Each face image is read from disk once and then reused.
        If Würfelbilder(Augen) Is Nothing Then
            Würfelbilder(Augen) =
                Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Augen & ".jpg")
        End If
        Return Würfelbilder(Augen)
    End Function
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        xSchritt += 1
        ' Steps 1 to 26 animate and 27 to 36 pause; step 37 stops and evaluates. The faces drawn
        ' at step 26 are the results. Tops rise by 10, 8 and 6 per step, so the first die ends at
        ' 262 - 260 = 2.
        Select Case xSchritt
            Case 1 To 26
                Wurf1 = Zufallszahl(1, 6)
                PictureBox1.Image = Würfelbild(Wurf1)
                PictureBox1.Top = PictureBox1.Top - 10
                ' The division yields a Double, which is converted on assignment to the Integer
                ' Left.
                PictureBox1.Left = 96 + (xNeigung1 / 26 * xSchritt)
                Wurf2 = Zufallszahl(1, 6)
                PictureBox2.Image = Würfelbild(Wurf2)
                PictureBox2.Top = PictureBox2.Top - 8
                PictureBox2.Left = 134 + (xNeigung2 / 26 * xSchritt)
                Wurf3 = Zufallszahl(1, 6)
                PictureBox3.Image = Würfelbild(Wurf3)
                PictureBox3.Top = PictureBox3.Top - 6
                PictureBox3.Left = 172 + (xNeigung3 / 26 * xSchritt)
            Case 37
                Timer1.Enabled = False
                WurfAuswertung()
        End Select
    End Sub
    ''' <summary>
    ''' Applies the three dice in order. A 1 gives a stick to the next non-eliminated seat upward, a
    ''' 2 gives one to the previous seat, a 6 removes one, and 3 to 5 change nothing. A recipient
    ''' with zero sticks regains a turn.
    ''' </summary>
    Public Sub WurfAuswertung()
        Dim x As Integer

        Select Case Wurf1
            Case 1
                x = Reihe
                ' With four seats, Reihe 4 and seat 1 eliminated, x wraps to 1, is skipped, and
                ' stops at 2.
                Do
                    x += 1
                    If x > Spieler + Gegner Then x = 1
                Loop While Ausgeschieden(x) = True
                Punkte(x) += 1
                Punkte(Reihe) -= 1
            Case 2
                x = Reihe
                Do
                    x -= 1
                    ' From Reihe 1 the search wraps to the last seat, Spieler + Gegner.
                    If x = 0 Then x = Spieler + Gegner
                Loop While Ausgeschieden(x) = True
                Punkte(x) += 1
                Punkte(Reihe) -= 1
            Case 6
                Punkte(Reihe) -= 1
        End Select

        Select Case Wurf2
            Case 1
                x = Reihe
                Do
                    x += 1
                    If x > Spieler + Gegner Then x = 1
                Loop While Ausgeschieden(x) = True
                Punkte(x) += 1
                Punkte(Reihe) -= 1
            Case 2
                x = Reihe
                Do
                    x -= 1
                    If x = 0 Then x = Spieler + Gegner
                Loop While Ausgeschieden(x) = True
                Punkte(x) += 1
                Punkte(Reihe) -= 1
            Case 6
                Punkte(Reihe) -= 1
        End Select

        Select Case Wurf3
            Case 1
                x = Reihe
                Do
                    x += 1
                    If x > Spieler + Gegner Then x = 1
                Loop While Ausgeschieden(x) = True
                Punkte(x) += 1
                Punkte(Reihe) -= 1
            Case 2
                x = Reihe
                Do
                    x -= 1
                    If x = 0 Then x = Spieler + Gegner
                Loop While Ausgeschieden(x) = True
                Punkte(x) += 1
                Punkte(Reihe) -= 1
            Case 6
                Punkte(Reihe) -= 1
        End Select
        SpielerdatenAnzeigen()
        SpielerPrüfung()
    End Sub
    Public Sub SpielerPrüfung()
        Dim x As Integer
        Dim xAnzahl As Integer = 0
        Dim xZähler As Integer
        Dim xVorhanden As Boolean = False

        ' Counts the seats still holding sticks. If exactly one remains, it is the loser of this
        ' round.
        For x = 1 To Spieler + Gegner
            If Punkte(x) > 0 And Ausgeschieden(x) = False Then
                xAnzahl += 1
                xZähler = x
            End If
        Next
        If xAnzahl = 1 Then
            MsgBox(SpielerName(xZähler) & " ist übriggeblieben und scheidet diese Runde aus.")
            Ausgeschieden(xZähler) = True
            xVorhanden = True
        End If
        ' The second count covers all non-eliminated seats, whatever their sticks.
        xAnzahl = 0
        For x = 1 To Spieler + Gegner
            If Ausgeschieden(x) = False Then
                xAnzahl += 1
                xZähler = x
            End If
        Next
        If xAnzahl = 1 Then
            Button2.Enabled = False
            Timer2.Enabled = False
            ' Gewinner is set before Me.Close so that the Closing handler lets the form close.
            Gewinner = xZähler
            MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(xZähler))
            Me.Close()
        Else
            ' After an elimination, every remaining seat restarts at 10 sticks.
            If xVorhanden = True Then
                For x = 1 To Spieler + Gegner
                    If Ausgeschieden(x) = False Then
                        Punkte(x) = 10
                    End If
                Next
            End If
            NächsterSpieler()
        End If
    End Sub

    Private Sub SpielStreichhölzer_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        ' Cancels any close attempt, including the window's close button, until a winner exists.
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub
End Class
