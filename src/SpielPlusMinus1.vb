' Regel (Plus-Minus, "Plus Minus Eins"): Wie bei Plus-Minus mit zwei Würfeln, aber mit einem Würfel
' und immer nur einem Chip: Jeder beginnt mit 3 Chips, reihum würfelt jeder einmal. Ist der Wurf
' höher als der des Vorgängers, bekommt der Werfer von ihm einen Chip (plus eins), ist er niedriger,
' gibt er ihm einen ab (minus eins); gleiche Würfe und der erste Wurf ändern nichts. Wer keine Chips
' mehr hat, scheidet aus; wer als Letzter übrig bleibt, gewinnt. Nach 30 Würfen je Spieler gewinnt,
' wer die meisten Chips hat (bei Gleichstand der vordere Platz).
Public Class SpielPlusMinus1
    Public Gewinner As Integer
    Public Spieler As Integer, Gegner As Integer
    Public SpielerName(15) As String
    Public SpielZeit As Integer
    Dim Reihe As Integer, Würfe As Integer
    Dim xNeigung As Integer, xSchritt As Integer, Wurf As Integer
    Dim Chips(15) As Integer, Raus(15) As Boolean
    Dim Vorspieler As Integer, Vorwurf As Integer                                       'Wer zuletzt gewürfelt hat und was; 0 = noch keiner

    Private Sub SpielPlusMinus1_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim i As Integer
        ' Reihe 0, damit der erste Aufruf von NächsterSpieler bei Platz 1 landet.
        Reihe = 0
        Würfe = 0
        Vorspieler = 0
        Vorwurf = 0
        SpielZeit = 0
        Gewinner = 0
        For i = 1 To 15
            Chips(i) = 3
            Raus(i) = False
        Next
        NächsterSpieler()
    End Sub

    Sub NächsterSpieler()
        If Würfe >= 30 * (Spieler + Gegner) Then
            Auswertung(0)
            Exit Sub
        End If
        ' Ausgeschiedene werden übersprungen; mindestens zwei sind hier noch im Spiel.
        Do
            Reihe = Reihe + 1
            If Reihe > Spieler + Gegner Then Reihe = 1
        Loop While Raus(Reihe)
        SpielerdatenAnzeigen()
        If Reihe <= Spieler Then
            Button4.Enabled = True
            Timer2.Enabled = False
        Else
            Würfeln()
        End If
    End Sub

    Sub SpielerdatenAnzeigen()
        Dim i As Integer, Liste As String = ""
        Label1.Text = SpielerName(Reihe)
        If Vorwurf = 0 Then Label2.Text = "Wurf davor: -" Else Label2.Text = "Wurf davor: " & Vorwurf
        Label3.Text = "Chips: " & Chips(Reihe)
        For i = 1 To Spieler + Gegner
            If Raus(i) Then
                Liste = Liste & SpielerName(i) & ": ausgeschieden" & vbCrLf
            Else
                Liste = Liste & SpielerName(i) & ": " & Chips(i) & vbCrLf
            End If
        Next
        Label4.Text = Liste
    End Sub

    Sub Würfeln()
        Button4.Enabled = False
        Timer2.Enabled = True
        PictureBox1.Left = 134
        PictureBox1.Top = 262
        xNeigung = Zufallszahl(-134, 134)
        xSchritt = 0
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        xSchritt = xSchritt + 1
        ' Schritte 1 bis 26 lassen den Würfel steigen, 27 bis 36 ruht er, bei 37 zählt der Wurf.
        Select Case xSchritt
            Case 1 To 26
                Wurf = Zufallszahl(1, 6)
                If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf & ".jpg")
                PictureBox1.Top = PictureBox1.Top - 10
                PictureBox1.Left = 134 + xNeigung / 26 * xSchritt
            Case 37
                Timer1.Enabled = False
                WurfAuswertung()
        End Select
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        SpielZeit = SpielZeit + 1
    End Sub

    Sub WurfAuswertung()
        Dim i As Integer, Übrig As Integer, Letzter As Integer
        Würfe = Würfe + 1
        If Vorwurf > 0 And Wurf > Vorwurf Then
            Chips(Reihe) = Chips(Reihe) + 1
            Chips(Vorspieler) = Chips(Vorspieler) - 1
        ElseIf Vorwurf > 0 And Wurf < Vorwurf Then
            Chips(Reihe) = Chips(Reihe) - 1
            Chips(Vorspieler) = Chips(Vorspieler) + 1
        End If
        Vorspieler = Reihe
        Vorwurf = Wurf
        SpielerdatenAnzeigen()

        ' Nur Werfer oder Vorgänger können eben auf null gefallen sein.
        For i = 1 To Spieler + Gegner
            If Chips(i) = 0 And Not Raus(i) Then
                Raus(i) = True
                ' Ist der Werfer selbst raus, vergleicht der Nächste mit niemandem.
                If i = Reihe Then Vorwurf = 0
                SpielerdatenAnzeigen()
                Timer2.Enabled = False
                MsgBox(SpielerName(i) & " hat keine Chips mehr und muss ausscheiden.")
            End If
        Next

        Übrig = 0
        For i = 1 To Spieler + Gegner
            If Not Raus(i) Then
                Übrig = Übrig + 1
                Letzter = i
            End If
        Next
        If Übrig = 1 Then
            Auswertung(Letzter)
        Else
            NächsterSpieler()
        End If
    End Sub

    'Sieger 0: nach dem letzten Wurf gewinnt, wer die meisten Chips hat.
    Sub Auswertung(Sieger As Integer)
        Dim i As Integer
        Timer1.Enabled = False
        Timer2.Enabled = False
        If Sieger = 0 Then
            Sieger = 1
            For i = 2 To Spieler + Gegner
                If Chips(i) > Chips(Sieger) Then Sieger = i
            Next
        End If
        ' Gewinner vor Close setzen, sonst bricht der Closing-Handler ab.
        Gewinner = Sieger
        MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
        Me.Close()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Würfeln()
    End Sub

    Private Sub SpielPlusMinus1_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub
End Class
