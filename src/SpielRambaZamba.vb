' Runs a dice game in which human players and then computer opponents each build a three-digit
' house number, one digit per turn over three rounds. NächsterSpieler advances the turn, and a
' throw starts either from Button2 (humans) or automatically (computer). Timer1 animates the die
' and then calls WurfAuswertung. For humans, clicking one of the enabled digit labels stores the
' throw. For the computer, a fixed rule picks the slot. After the third round SpielAuswertung
' picks the highest number, and the form refuses to close until then.
Imports System.ComponentModel

Public Class SpielRambaZamba
    Public Gewinner As Integer
    Public Spieler As Integer
    Public Gegner As Integer
    ''' <summary>
    ''' Indices 1 to Spieler+Gegner are used, with human players first; index 0 stays unused.
    ''' </summary>
    Public SpielerName(15) As String
    Dim Reihe As Integer
    Dim xNeigung As Integer
    Dim xSchritt As Integer
    Dim Wurf As Integer
    Public SpielZeit As Integer
    ''' <summary>
    ''' Each entry is three characters, where "_" marks a digit slot not yet filled; the load
    ''' handler resets indices 1 to 15.
    ''' </summary>
    Dim Hausnummer(15) As String
    ''' <summary>
    ''' Counts completed rounds starting at 1, so three full cycles through all participants fill
    ''' all three digits.
    ''' </summary>
    Dim Durchgang As Integer

    ''' <summary>
    ''' Moves Reihe to the next participant, wrapping to 1 and counting a round at the end of each
    ''' cycle.
    ''' </summary>
    Public Sub NächsterSpieler()
        Reihe = Reihe + 1
        If Reihe > (Spieler + Gegner) Then
            Reihe = 1
            Durchgang = Durchgang + 1
            ' Reaching 4 means each participant has placed three digits, so evaluation replaces
            ' the next turn.
            If Durchgang = 4 Then
                SpielAuswertung()
                Exit Sub
            End If
        End If
        SpielerDatenAnzeigen()
        ' Humans wait for Button2, while computer opponents throw at once with the same setup as
        ' Button2_Click.
        If Reihe <= Spieler Then
            Button2.Enabled = True
            Timer2.Enabled = False
        Else
            Button2.Enabled = False
            Timer2.Enabled = True
            PictureBox1.Left = 134
            PictureBox1.Top = 262
            ' The total horizontal drift of the die, applied in even steps by Timer1.
            xNeigung = Allgemein.Zufallszahl(-134, 134)
            xSchritt = 0
            Timer1.Enabled = True
        End If
    End Sub

    Public Sub SpielerDatenAnzeigen()
        Label1.Text = SpielerName(Reihe)
        Label2.Text = Mid(Hausnummer(Reihe), 1, 1)
        Label3.Text = Mid(Hausnummer(Reihe), 2, 1)
        Label4.Text = Mid(Hausnummer(Reihe), 3, 1)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Button2.Enabled = False
        PictureBox1.Left = 134
        PictureBox1.Top = 262
        xNeigung = Allgemein.Zufallszahl(-134, 134)
        xSchritt = 0
        Timer1.Enabled = True
        Timer2.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Steps 1 to 26 each show a random face, lift the die 10 px and shift it by xNeigung/26.
        ' For example, with xNeigung = -130, step 13 puts Left at 134 - 65 = 69. The last face
        ' shown is the throw.
        xSchritt = xSchritt + 1
        Select Case xSchritt
            Case 1 To 26
                Wurf = Allgemein.Zufallszahl(1, 6)
                If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf & ".jpg")
                PictureBox1.Top = PictureBox1.Top - 10
                PictureBox1.Left = 134 + (xNeigung / 26 * xSchritt)
            ' Steps 27 to 36 do nothing, giving a pause before the result is evaluated.
            Case 37
                Timer1.Enabled = False
                WurfAuswertung()
        End Select
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        SpielZeit = SpielZeit + 1
    End Sub

    Public Sub WurfAuswertung()
        ' Humans get only the labels of empty slots enabled, so a click cannot overwrite a placed
        ' digit.
        If Reihe <= Spieler Then
            If Mid(Hausnummer(Reihe), 1, 1) = "_" Then Label2.Enabled = True
            If Mid(Hausnummer(Reihe), 2, 1) = "_" Then Label3.Enabled = True
            If Mid(Hausnummer(Reihe), 3, 1) = "_" Then Label4.Enabled = True
            Label6.Visible = True
        Else
            Dim Stelle As Integer
            ' Low throws go to the last digit, 3 to 5 to the middle and 6 to the first, falling
            ' back to another empty slot. For example, a 4 with the middle filled goes to the last
            ' slot.
            Select Case Wurf
                Case 1, 2
                    Stelle = 3
                    If Mid(Hausnummer(Reihe), 3, 1) <> "_" Then
                        Stelle = 2
                        If Mid(Hausnummer(Reihe), 2, 1) <> "_" Then Stelle = 1
                    End If
                Case 3, 4, 5
                    Stelle = 2
                    If Mid(Hausnummer(Reihe), 2, 1) <> "_" Then
                        Stelle = 3
                        If Mid(Hausnummer(Reihe), 3, 1) <> "_" Then Stelle = 1
                    End If
                Case 6
                    Stelle = 1
                    If Mid(Hausnummer(Reihe), 1, 1) <> "_" Then
                        Stelle = 2
                        If Mid(Hausnummer(Reihe), 2, 1) <> "_" Then Stelle = 3
                    End If
            End Select
            ' Mid assignment replaces one character in place with the throw's digit.
            Mid(Hausnummer(Reihe), Stelle, 1) = Wurf
            NächsterSpieler()
        End If
    End Sub

    ''' <summary>
    ''' Disabling all three labels again ensures only one digit is placed per throw.
    ''' </summary>
    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click
        Mid(Hausnummer(Reihe), 1, 1) = Wurf
        Label2.Enabled = False
        Label3.Enabled = False
        Label4.Enabled = False
        Label6.Visible = False
        NächsterSpieler()
    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click
        Mid(Hausnummer(Reihe), 2, 1) = Wurf
        Label2.Enabled = False
        Label3.Enabled = False
        Label4.Enabled = False
        Label6.Visible = False
        NächsterSpieler()
    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click
        Mid(Hausnummer(Reihe), 3, 1) = Wurf
        Label2.Enabled = False
        Label3.Enabled = False
        Label4.Enabled = False
        Label6.Visible = False
        NächsterSpieler()
    End Sub

    Public Sub SpielAuswertung()
        Dim MaxPunkte As Integer
        Dim wertung As Integer
        Dim Sieger As Integer
        Sieger = 0
        MaxPunkte = 0
        Dim Index As Integer
        For Index = 1 To Spieler + Gegner
            wertung = Val(Hausnummer(Index))
            ' The strict comparison keeps the lower index when totals tie. Filled numbers are at
            ' least 111, so a winner is always found.
            If wertung > MaxPunkte Then
                MaxPunkte = wertung
                Sieger = Index
            End If
        Next
        Gewinner = Sieger
        Reihe = Sieger
        SpielerDatenAnzeigen()
        MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
        Close()
    End Sub

    Private Sub SpielRambaZamba_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Gewinner stays 0 until SpielAuswertung runs, so this comparison with Nothing blocks
        ' closing mid-game.
        If Gewinner = Nothing Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub

    Private Sub SpielRambaZamba_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Starting at 0 lets the following NächsterSpieler call advance to participant 1.
        Reihe = Nothing
        SpielZeit = 0
        Gewinner = 0
        Durchgang = 1
        Dim Index As Integer
        For Index = 1 To 15
            Hausnummer(Index) = "___"
        Next
        Label2.Text = "_"
        Label3.Text = "_"
        Label4.Text = "_"
        Label2.Enabled = False
        Label3.Enabled = False
        Label4.Enabled = False
        Label6.Visible = False
        NächsterSpieler()
    End Sub
End Class
