' Dufte Hundert: Reihum würfelt jeder einmal mit zwei Würfeln; die Augensumme wird gutgeschrieben,
' ein Pasch zählt doppelt (zwei Vieren bringen 16). Wer zuerst 100 Punkte erreicht, gewinnt sofort.
Public Class Spiel100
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
    Const Ziel As Integer = 100
    Dim Punkte(15) As Integer
    Dim Runde As Integer

    '****** Vorbereiten für Spielstart:
    Private Sub Spiel100_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Reihe = 0
        SpielZeit = 0
        Gewinner = 0
        Runde = 1
        For i = 1 To 15
            Punkte(i) = 0
        Next
        NächsterSpieler()
    End Sub

    '****** Umschalten auf nächsten Spieler:
    Sub NächsterSpieler()
        Reihe = Reihe + 1
        If Reihe > Spieler + Gegner Then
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
        Label3.Text = "Summe: " & Punkte(Reihe) & " von " & Ziel
        ' Die Liste aller Spieler steht in zwei Spalten zu höchstens acht Zeilen.
        Label4.Text = ""
        Label5.Text = ""
        For i = 1 To Spieler + Gegner
            If i <= 8 Then
                Label4.Text = Label4.Text & SpielerName(i) & ": " & Punkte(i) & vbNewLine
            Else
                Label5.Text = Label5.Text & SpielerName(i) & ": " & Punkte(i) & vbNewLine
            End If
        Next
    End Sub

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
    '****** Augensumme gutschreiben, ein Pasch zählt doppelt:
    Sub WurfAuswertung()
        If Wurf1 = Wurf2 Then
            Punkte(Reihe) = Punkte(Reihe) + 2 * (Wurf1 + Wurf2)
        Else
            Punkte(Reihe) = Punkte(Reihe) + Wurf1 + Wurf2
        End If
        If Punkte(Reihe) >= Ziel Then
            Auswertung()
        Else
            NächsterSpieler()
        End If
    End Sub

    '****** Nach Betätigen des "Würfeln"-Buttons:
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Würfeln()
    End Sub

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
    Private Sub Spiel100_Closing(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.Closing
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub
End Class
