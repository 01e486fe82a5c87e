Public Class SpielGeradeAbwärts
    Dim Reihe As Integer                ' Ist für die Kennzeichnung des spielenden Spielers relevant. Ist quasi der Zähler.
    Public Spielzeit As Integer         ' Für die Statistik dient die Spielzeit.
    Public Gewinner As Integer          ' Den Gewinner gibt es erst wenn es einen Gewinner gibt.
    Public Spieler As Integer           ' Hier fällt auch die KI unter "Spieler" und es geht nur um die Anzahl der Spieler.
    Public Gegner As Integer
    ''' <summary>
    ''' Index 0 is unused, so Spieler + Gegner must not exceed 15.
    ''' </summary>
    Public Spielername(15) As String   ' Spielernamen.

    Dim xNeigung1 As Integer            ' Dient als Neigung in der Animation.
    Dim xNeigung2 As Integer
    Dim xNeigung3 As Integer

    Dim xSchritt As Integer             ' Hilft die Animation zu synchronisieren.

    Dim Wurf1 As Integer                ' Die Würfe werden an drei verschiedenen Variablen übergeben.
    Dim Wurf2 As Integer
    Dim Wurf3 As Integer

    Dim Summe(15) As Integer            ' Hier wird die Summe festgehalten.
    Dim Wurf As Integer                 ' Dient als Verlaufsspeicherung.

    Public Sub NächsterSpieler()
        Reihe = Reihe + 1
        ' Wurf advances only after the last player, so Wurf = 4 means all three rounds are
        ' finished.
        If Reihe > (Spieler + Gegner) Then
            Reihe = 1
            Wurf = Wurf + 1
        End If

        If Wurf = 4 Then
            SpielerdatenAnzeigen()
            Auswertung()
        Else
            SpielerdatenAnzeigen()
            ' Indices 1 to Spieler are humans and higher indices are computer opponents. Timer2
            ' counts seconds only while no human is waiting to throw.
            If Reihe <= Spieler Then
                Button2.Enabled = True
                Timer2.Enabled = False
            Else
                Button2.Enabled = False
                Timer2.Enabled = True
                ' The computer turn ends through Timer1 in WurfAuswertung and NächsterSpieler,
                ' which chains further opponents.
                Würfeln()                       ' Ruft die Methode "Würfeln" auf, wenn die KI an der Reihe ist.
            End If
        End If
    End Sub

    Public Sub SpielerdatenAnzeigen()
        Label1.Text = Spielername(Reihe)    ' Spielername wird im Datenfeld eingetragen.
        Select Case Wurf
            Case 1
                Label2.Text = "Es zählen nur Sechser"
            Case 2
                Label2.Text = "Es zählen nur Vierer"
            Case 3
                Label2.Text = "Es zählen nur Zweier"
        End Select
        Label3.Text = "Punkte: " & Summe(Reihe) ' Die Punkte in die Liste eintragen.
    End Sub

    Public Sub Auswertung()
        ' Es wird ausgewertet, wer als Gewinner des Spiels übrig bleibt.
        Dim Höchstens As Integer = -1
        Dim Siegt As Integer
        For i = 1 To (Spieler + Gegner)
            ' Strict comparison gives ties to the lowest index. Starting from -1 means player 1 is
            ' picked even when everyone has 0 points.
            If Summe(i) > Höchstens Then
                Höchstens = Summe(i)
                Siegt = i
            End If
        Next
        Gewinner = Siegt
        MsgBox("Der Gewinner dieses Spiels ist: " & Spielername(Gewinner))
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Der Button ist fürs Würflegerät bestimmt.
        Würfeln()
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' Bildet die Spielzeit bei einem aktiven Spiel und wenn möglicherweise die KI spielt.
        Spielzeit = Spielzeit + 1
    End Sub

    Public Sub Würfeln()
        ' Diese Methode setzt das Würfeln von 3 Würfeln in Gang. Die Ergebnisse werden danach in der Wurfauswertung gewertet.
        Button2.Enabled = False
        Timer2.Enabled = True
        ' Vorbereitungen für die Animation.
        PictureBox1.Visible = True
        PictureBox2.Visible = True
        PictureBox3.Visible = True
        PictureBox1.Left = 96
        PictureBox1.Top = 262
        PictureBox2.Left = 134
        PictureBox2.Top = 262
        PictureBox3.Left = 172
        PictureBox3.Top = 262
        ' Das zufällige Generieren von Neigungsgefällten für die Würfelflug.
        xNeigung1 = Zufallszahl(-96, 172)
        xNeigung2 = Zufallszahl(-134, 134)
        xNeigung3 = Zufallszahl(-172, 96)
        ' Auffrischung der Timer.
        xSchritt = 0
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Generiert eine Würfelanimation, die auch die Würfel für die nächste Auswertung liefert.
        xSchritt = xSchritt + 1
        ' Steps 1 to 26 fly and reroll the dice. Steps 27 to 36 only hold the last faces. Step 37
        ' scores those faces from step 26.
        Select Case xSchritt
            Case 1 To 26
                Wurf1 = Zufallszahl(1, 6)
                Dim Alt As Drawing.Image = PictureBox1.Image
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf1 & ".jpg")
                If Alt IsNot Nothing Then Alt.Dispose()
                ' After 26 steps the Top values reach 2, 54 and 106.
                PictureBox1.Top = PictureBox1.Top - 10
                ' The integer division result is rounded back to Integer. Example: with xNeigung1
                ' = 100 at step 13, Left = 96 + 50 = 146.
                PictureBox1.Left = 96 + (xNeigung1 / 26 * xSchritt)
                Wurf2 = Zufallszahl(1, 6)
                Alt = PictureBox2.Image
                PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf2 & ".jpg")
                If Alt IsNot Nothing Then Alt.Dispose()
                PictureBox2.Top = PictureBox2.Top - 8
                PictureBox2.Left = 134 + (xNeigung2 / 26 * xSchritt)
                Wurf3 = Zufallszahl(1, 6)
                Alt = PictureBox3.Image
                PictureBox3.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf3 & ".jpg")
                If Alt IsNot Nothing Then Alt.Dispose()
                PictureBox3.Top = PictureBox3.Top - 6
                PictureBox3.Left = 172 + (xNeigung3 / 26 * xSchritt)
            Case 37
                Timer1.Enabled = False
                WurfAuswertung()
        End Select
    End Sub

    Public Sub WurfAuswertung()
        ' Hier findet die Spielauswertung statt.
        Select Case Wurf
            Case 1 ' Es zählen nur Sechser.
                If Wurf1 = 6 Then Summe(Reihe) = Summe(Reihe) + 6
                If Wurf2 = 6 Then Summe(Reihe) = Summe(Reihe) + 6
                If Wurf3 = 6 Then Summe(Reihe) = Summe(Reihe) + 6
            Case 2 ' Es zählen nur Vierer. 
                If Wurf1 = 4 Then Summe(Reihe) = Summe(Reihe) + 4
                If Wurf2 = 4 Then Summe(Reihe) = Summe(Reihe) + 4
                If Wurf3 = 4 Then Summe(Reihe) = Summe(Reihe) + 4
            Case 3 ' Es zählen nur Zweier.
                If Wurf1 = 2 Then Summe(Reihe) = Summe(Reihe) + 2
                If Wurf2 = 2 Then Summe(Reihe) = Summe(Reihe) + 2
                If Wurf3 = 2 Then Summe(Reihe) = Summe(Reihe) + 2
        End Select
        NächsterSpieler()       ' Nur als Hilfsmittel für den Spielablauf.
    End Sub

    Private Sub SpielGeradeAbwärts_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' For an Integer, Nothing compares as 0, so closing is refused until Auswertung stores a
        ' player index of 1 or more.
        If Gewinner = Nothing Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub

    Private Sub SpielGeradeAbwärts_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For i = 1 To 15
            Summe(i) = 0
        Next
        ' Reihe 0 and Wurf 1 make the first NächsterSpieler call start round 1 with player 1.
        Reihe = 0
        Spielzeit = 0
        Gewinner = 0
        Wurf = 1
        NächsterSpieler()
    End Sub
End Class
