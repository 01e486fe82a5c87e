' Kreuze löschen spielt das Gegenstück zu Punkte löschen: Jeder Spieler beginnt mit drei Kreuzen
' auf dem Schreibblock. Reihum würfelt jeder einmal pro Runde mit zwei Würfeln; wer in der Runde
' allein die höchste Augensumme wirft, löscht eines seiner Kreuze (werfen mehrere gleich hoch, löscht
' keiner). Wer zuerst alle Kreuze gelöscht hat, gewinnt.
Public Class SpielKreuzeLöschen
    '****** Festlegen der Initialisierungsdaten:
    Public Gewinner As Integer
    Public Spieler As Integer, Gegner As Integer
    Public SpielerName(15) As String
    Public SpielZeit As Integer
    '****** Allgemein benötigte Deklarationen:
    Dim Reihe As Integer                    'Zeiger für die Spielerreihe
    Dim xNeigung1, xNeigung2 As Integer     'Neigung der Würfel
    Dim xSchritt As Integer
    Dim Wurf1, Wurf2 As Integer             'Augenzahlen
    '****** Benötigte Deklarationen für dieses Spiel:
    Const AnfangsKreuze As Integer = 3
    Dim Kreuze(15) As Integer               'Verbliebene Kreuze
    Dim Wurf(15) As Integer                 'Augensumme in dieser Runde, 0 = noch nicht gewürfelt
    Dim Runde As Integer

    '****** Vorbereiten für Spielstart:
    Private Sub SpielKreuzeLöschen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Reihe = 0
        SpielZeit = 0
        Gewinner = 0
        Runde = 1
        For i = 1 To 15
            Kreuze(i) = AnfangsKreuze
            Wurf(i) = 0
        Next
        NächsterSpieler()
    End Sub

    '****** Umschalten auf nächsten Spieler:
    Sub NächsterSpieler()
        Reihe = Reihe + 1
        If Reihe > Spieler + Gegner Then
            ' Die Runde ist um: der allein höchste Wurf löscht ein Kreuz.
            Dim Best As Integer = RundenBester()
            If Best > 0 Then
                Kreuze(Best) = Kreuze(Best) - 1
                If Kreuze(Best) = 0 Then
                    Reihe = Best
                    Auswertung()
                    Exit Sub
                End If
            End If
            For i = 1 To 15
                Wurf(i) = 0
            Next
            Reihe = 1
            Runde = Runde + 1
        End If
        SpielerdatenAnzeigen()
        If Reihe <= Spieler Then
            Button2.Enabled = True
            Timer2.Enabled = False
        Else
            Würfeln()
        End If
    End Sub

    '****** Anzeigen der Spielerdaten:
    Sub SpielerdatenAnzeigen()
        Label1.Text = SpielerName(Reihe)
        Label2.Text = "Runde: " & Runde
        Label3.Text = "Kreuze: " & KreuzText(Reihe)
        ' Die Liste aller Spieler (Kreuze und Wurf dieser Runde) steht in zwei Spalten zu höchstens
        ' acht Zeilen.
        Label4.Text = ""
        Label5.Text = ""
        For i = 1 To Spieler + Gegner
            Dim Zeile As String = SpielerName(i) & ": " & KreuzText(i)
            If Wurf(i) > 0 Then Zeile = Zeile & "  (" & Wurf(i) & ")"
            If i <= 8 Then
                Label4.Text = Label4.Text & Zeile & vbNewLine
            Else
                Label5.Text = Label5.Text & Zeile & vbNewLine
            End If
        Next
    End Sub

    '****** Die verbliebenen Kreuze eines Spielers als Text:
    Function KreuzText(i As Integer) As String
        KreuzText = ""
        For k = 1 To Kreuze(i)
            KreuzText = KreuzText & "X "
        Next
    End Function

    '****** Würfel auf die Startposition setzen und die Animation starten:
    Sub Würfeln()
        Button2.Enabled = False
        PictureBox1.Left = 115
        PictureBox1.Top = 262
        PictureBox2.Left = 153
        PictureBox2.Top = 262
        xNeigung1 = Zufallszahl(-115, 153)
        xNeigung2 = Zufallszahl(-153, 115)
        xSchritt = 0
        Timer1.Enabled = True
        Timer2.Enabled = True
    End Sub

    '****** Ablauf der Würfel-Animation:
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        xSchritt = xSchritt + 1
        Select Case xSchritt
            Case 1 To 26
                Wurf1 = Zufallszahl(1, 6)
                If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf1 & ".jpg")
                Wurf2 = Zufallszahl(1, 6)
                If PictureBox2.Image IsNot Nothing Then PictureBox2.Image.Dispose()
                PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf2 & ".jpg")
                PictureBox1.Top = PictureBox1.Top - 10
                PictureBox1.Left = 115 + xNeigung1 / 26 * xSchritt
                PictureBox2.Top = PictureBox2.Top - 8
                PictureBox2.Left = 153 + xNeigung2 / 26 * xSchritt
            Case 37
                Timer1.Enabled = False
                WurfAuswertung()
        End Select
    End Sub

    '****** Zählt die Spielzeit hoch:
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        SpielZeit = SpielZeit + 1
    End Sub
    '****** Augensumme für die Runde merken:
    Sub WurfAuswertung()
        Wurf(Reihe) = Wurf1 + Wurf2
        NächsterSpieler()
    End Sub

    '****** Nach Betätigen des "Würfeln"-Buttons:
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Würfeln()
    End Sub

    '****** Liefert den Spieler mit dem allein höchsten Wurf der Runde, bei Gleichstand 0:
    Function RundenBester() As Integer
        Dim Best As Integer = 1
        For i = 2 To Spieler + Gegner
            If Wurf(i) > Wurf(Best) Then Best = i
        Next
        For i = 1 To Spieler + Gegner
            If i <> Best AndAlso Wurf(i) = Wurf(Best) Then Return 0
        Next
        Return Best
    End Function

    '****** Spielende:
    Sub Auswertung()
        Timer2.Enabled = False
        ' Gewinner muss vor Me.Close stehen, sonst bricht der Closing-Handler das Schließen ab.
        Gewinner = Reihe
        SpielerdatenAnzeigen()
        MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
        Me.Close()
    End Sub

    '****** Während das Spiel noch nicht beendet ist, kann es nicht geschlossen werden:
    Private Sub SpielKreuzeLöschen_Closing(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.Closing
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub
End Class
