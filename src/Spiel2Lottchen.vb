''' <summary>
''' Runs a dice game in which players take turns throwing three dice and adding them to one running
''' total shared by all turns. NächsterSpieler picks the next player who is still in; human players
''' throw with Button2, while opponents throw at once. Würfeln starts a Timer1 animation whose last
''' tick calls WurfAuswertung. A total of 66 or more knocks out the current player and resets the
''' total. The form closes only once a single player is left and becomes Gewinner.
''' </summary>
Public Class Spiel2Lottchen

    'Interne Variablen
    Private Reihe As Integer
    ''' <summary>
    ''' Counts Timer2 ticks, which run only while Timer2 is enabled.
    ''' </summary>
    Public Spielzeit As Integer
    ''' <summary>
    ''' Stays 0 until one player is left; FormClosing cancels any close while it is 0.
    ''' </summary>
    Public Gewinner As Integer
    Public Spieler As Integer
    Public Gegner As Integer
    ''' <summary>
    ''' Indexed by Reihe from 1, so slot 0 is never used; positions up to Spieler are humans, later
    ''' ones are opponents.
    ''' </summary>
    Public Spielername(15) As String
    Private xNeigung1 As Integer, xNeigung2 As Integer, xNeigung3 As Integer, xSchritt As Integer
    ''' <summary>
    ''' Summe is not reset between turns, only when a player is knocked out.
    ''' </summary>
    Private Wurf1 As Integer, Wurf2 As Integer, Wurf3 As Integer, Summe As Integer
    Private Ausgeschieden(15) As Boolean

    Private Sub Spiel2Lottchen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For i As Integer = 1 To 15
            Ausgeschieden(i) = False
        Next

        Reihe = 0
        Spielzeit = 0
        Gewinner = 0
        Summe = 0

        NächsterSpieler()
    End Sub

    Sub NächsterSpieler()

        ' Moves Reihe forward and wraps past Spieler + Gegner back to 1, skipping knocked-out
        ' players.
        Do
            Reihe += 1
            If Reihe > (Spieler + Gegner) Then Reihe = 1
        Loop While Ausgeschieden(Reihe)

        SpielerDatenAnzeigen()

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
        Label2.Text = "Summe: " & Summe
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Spielzeit += 1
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

        ' These ranges keep every die's final Left between 0 and 268, e.g. 96 - 96 = 0 and 172 +
        ' 96 = 268.
        xNeigung1 = Zufallszahl(-96, 172)
        xNeigung2 = Zufallszahl(-134, 134)
        xNeigung3 = Zufallszahl(-172, 96)

        xSchritt = 0

        Timer1.Enabled = True

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        xSchritt += 1

        ' Ticks 1 to 26 move the dice and show random faces, ticks 27 to 36 change nothing and act
        ' as a pause, and tick 37 scores the throw.
        Select Case xSchritt
            Case 1 To 26
                Wurf1 = Zufallszahl(1, 6)
                If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf1 & ".jpg")
                PictureBox1.Top = PictureBox1.Top - 10
                ' The drift is spread evenly over 26 steps: with xNeigung1 = 52, Left grows by 2
                ' each tick and reaches 148.
                PictureBox1.Left = 96 + (xNeigung1 / 26) * xSchritt
                Wurf2 = Zufallszahl(1, 6)
                If PictureBox2.Image IsNot Nothing Then PictureBox2.Image.Dispose()
                PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf2 & ".jpg")
                PictureBox2.Top = PictureBox2.Top - 8
                PictureBox2.Left = 134 + (xNeigung2 / 26) * xSchritt
                Wurf3 = Zufallszahl(1, 6)
                If PictureBox3.Image IsNot Nothing Then PictureBox3.Image.Dispose()
                PictureBox3.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf3 & ".jpg")
                PictureBox3.Top = PictureBox3.Top - 6
                PictureBox3.Left = 172 + (xNeigung3 / 26) * xSchritt
            Case 37
                Timer1.Enabled = False
                WurfAuswertung()
        End Select

    End Sub

    Sub WurfAuswertung()

        ' The faces from the last animated tick count, e.g. a total of 60 plus 3 + 2 + 4 gives 69,
        ' which knocks the player out.
        Summe += Wurf1 + Wurf2 + Wurf3

        If Summe >= 66 Then
            SpielerDatenAnzeigen()

            MsgBox(Spielername(Reihe) & " hat die Zahl 66 erreicht oder überschritten und muss daher ausscheiden.")

            Ausgeschieden(Reihe) = True

            Summe = 0
        End If

        Dim AnzahlSpieler As Integer = 0
        Dim TempAvatar As Integer

        For i As Integer = 1 To (Spieler + Gegner)
            If Ausgeschieden(i) = False Then
                AnzahlSpieler += 1
                TempAvatar = i
            End If
        Next

        If AnzahlSpieler = 1 Then
            Gewinner = TempAvatar
            MsgBox("Der Gewinner dieses Spiels ist: " & Spielername(Gewinner))
            ' Gewinner is already set here, so FormClosing lets the close go through.
            Me.Close()
        Else
            NächsterSpieler()
        End If

    End Sub

    Private Sub Spiel2Lottchen_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Würfeln()
    End Sub

End Class
