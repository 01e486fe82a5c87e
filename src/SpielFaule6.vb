' Runs a turn-based dice game in which every player adds to one shared running total, Summe.
' NächsterSpieler picks the next index Reihe that is not eliminated. Indexes up to Spieler wait
' for Button2, and later indexes roll at once. Würfeln starts the Timer1 animation, whose final
' tick calls WurfAuswertung to score the three dice, eliminate whoever reaches 88 and either name
' the last one left or pass the turn on. The form refuses to close until Gewinner is set.
Option Explicit On
Option Strict On
Option Infer Off

Public Class SpielFaule6
#Region "Variablen"
    ''' <summary>
    ''' Current player index, 1 to Spieler + Gegner; it is 0 only before the first turn.
    ''' </summary>
    Private Reihe As Integer

    Public Spielzeit As Integer
    Public Gewinner As Integer
    Public Spieler As Integer
    Public Gegner As Integer
    Public Spielername(15) As String

    Private xNeigung1 As Integer
    Private xNeigung2 As Integer
    Private xNeigung3 As Integer
    Private xSchritt As Integer

    Private Wurf1 As Integer
    Private Wurf2 As Integer
    Private Wurf3 As Integer
    Private Summe As Integer

    Private Ausgeschieden(15) As Boolean
#End Region
#Region "Subs"
    ''' <summary>
    ''' Wraps past the last index back to 1 and skips eliminated players, so it needs at least one
    ''' player still in. With Spieler=2, Gegner=1 and Reihe=3, Reihe becomes 4, which is over 3, so
    ''' it becomes 1.
    ''' </summary>
    Sub NächsterSpieler()
        Do
            Reihe = Reihe + 1
            If Reihe > Spieler + Gegner Then
                Reihe = 1
            End If
        Loop While Ausgeschieden(Reihe)

        SpielerDatenAnzeigen()

        ' Indexes up to Spieler wait for a click, and the rest roll automatically.
        If Reihe <= Spieler Then
            Button2.Enabled = True
            Timer2.Enabled = False
        Else
            Button2.Enabled = False
            Timer2.Enabled = True
            Würfeln()
        End If

    End Sub
    Sub SpielerDatenAnzeigen()
        Label1.Text = Spielername(Reihe)
        Label2.Text = "Summe: " + CStr(Summe)
    End Sub
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Spielzeit = Spielzeit + 1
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

        ' Each slant is bounded so the die's final Left, start plus slant, stays within the same
        ' band for all three dice.
        xNeigung1 = CInt(Zufallszahl(-96, 172))
        xNeigung2 = CInt(Zufallszahl(-134, 134))
        xNeigung3 = CInt(Zufallszahl(-172, 96))
        xSchritt = 0

        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Ticks 1 to 26 animate, 27 to 36 pause, and 37 scores the roll.
        xSchritt = xSchritt + 1

        Select Case xSchritt
            Case 1 To 26
                Wurf1 = CInt(Zufallszahl(1, 6))
                If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf1 & ".jpg")
                PictureBox1.Top = PictureBox1.Top - 10
                ' Slant is spread evenly over 26 steps. With xNeigung1=52 at step 13, Left = 96 +
                ' 26 = 122.
                PictureBox1.Left = CInt(96 + xNeigung1 / 26 * xSchritt)

                Wurf2 = CInt(Zufallszahl(1, 6))
                If PictureBox2.Image IsNot Nothing Then PictureBox2.Image.Dispose()
                PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf2 & ".jpg")
                PictureBox2.Top = PictureBox2.Top - 8
                PictureBox2.Left = CInt(134 + xNeigung2 / 26 * xSchritt)

                Wurf3 = CInt(Zufallszahl(1, 6))
                If PictureBox3.Image IsNot Nothing Then PictureBox3.Image.Dispose()
                PictureBox3.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf3 & ".jpg")
                PictureBox3.Top = PictureBox3.Top - 6
                PictureBox3.Left = CInt(172 + xNeigung3 / 26 * xSchritt)

            ' Timer1 must stop before scoring, because scoring may start the next automatic roll.
            Case 37
                Timer1.Enabled = False
                WurfAuswertung()
        End Select

    End Sub

    Sub WurfAuswertung()
        ' A six subtracts 6 instead of adding. Rolls 6, 3, 4 change Summe by -6 + 3 + 4 = +1.
        If Wurf1 = 6 Then
            Summe = Summe - 6
        Else
            Summe = Summe + Wurf1
        End If
        If Wurf2 = 6 Then
            Summe = Summe - 6
        Else
            Summe = Summe + Wurf2
        End If
        If Wurf3 = 6 Then
            Summe = Summe - 6
        Else
            Summe = Summe + Wurf3
        End If

        If Summe >= 88 Then
            SpielerDatenAnzeigen()
            MsgBox(Spielername(Reihe) & " hat die Zahl 88 erreicht oder überschritten und muss daher ausscheiden.")
            Ausgeschieden(Reihe) = True
            ' The total restarts at 0 for the next player after an elimination.
            Summe = 0
        End If

        Dim Verbleibend As Integer = 0
        Dim LetzterSpieler As Integer
        Dim i As Integer
        For i = 1 To Spieler + Gegner
            If Not Ausgeschieden(i) Then
                Verbleibend = Verbleibend + 1
                LetzterSpieler = i
            End If
        Next

        ' A nonzero Gewinner is what lets Close get past the Closing check.
        If Verbleibend = 1 Then
            Gewinner = LetzterSpieler
            MsgBox("Der Gewinner dieses Spiels ist: " & Spielername(Gewinner))
            Close()
        Else
            NächsterSpieler()
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Würfeln()
    End Sub
#End Region
    Private Sub SpielFaule6_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Integer
        ' Index 0 is never used, because player indexes start at 1.
        For i = 1 To 15
            Ausgeschieden(i) = False
        Next
        ' Starting at 0 makes the first NächsterSpieler call pick index 1.
        Reihe = 0
        Spielzeit = 0
        Gewinner = 0
        Summe = 0
        NächsterSpieler()
    End Sub
    Private Sub SpielFaule6_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Gewinner stays 0 until someone wins, so every close before that is cancelled.
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub
End Class
