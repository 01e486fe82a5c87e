''' <summary>
''' Verflixte 66 (Regeltext nicht greifbar; gespielt wie Spiel66_2, aber für alle Spieler und mit
''' zwei Chips): Reihum wird mit drei Würfeln gewürfelt, die Augen aller Teilnehmer werden laufend
''' addiert. Wer 66 erreicht oder überschreitet, gibt einen Chip ab, und die Summe beginnt wieder
''' bei 0. Wer keinen Chip mehr hat, scheidet aus. Der Letzte gewinnt.
''' </summary>
Public Class Spiel66
    Dim Reihe As Integer
    Public Spielzeit As Integer
    Public Gewinner As Integer
    Public Spieler As Integer
    Public Gegner As Integer
    Public Spielername(15) As String
    Dim xNeigung1 As Integer, xNeigung2 As Integer, xNeigung3 As Integer, xSchritt As Integer
    Dim Wurf1 As Integer, Wurf2 As Integer, Wurf3 As Integer
    Dim Summe As Integer
    Dim Chips(15) As Integer

    Private Sub Spiel66_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For i = 1 To 15
            Chips(i) = 2
        Next
        Reihe = 0
        Spielzeit = 0
        Gewinner = 0
        Summe = 0
        Label3.Text = "Letzter Wurf: -"
        NächsterSpieler()
    End Sub

    Sub NächsterSpieler()
        ' Überspringt Spieler ohne Chips; es ist immer mindestens einer übrig, sonst wäre das Spiel aus.
        Do
            Reihe = Reihe + 1
            If Reihe > Spieler + Gegner Then Reihe = 1
        Loop While Chips(Reihe) = 0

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
        Label4.Text = ""
        For i = 1 To Spieler + Gegner
            If Chips(i) = 0 Then
                Label4.Text = Label4.Text & Spielername(i) & ": ausgeschieden" & vbCrLf
            Else
                Label4.Text = Label4.Text & Spielername(i) & ": " & Chips(i) & " Chips" & vbCrLf
            End If
        Next
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Würfeln()
    End Sub

    Sub Würfeln()
        Button2.Enabled = False
        Timer2.Enabled = True
        PictureBox1.Left = 96
        PictureBox1.Top = 262
        PictureBox2.Left = 134
        PictureBox2.Top = 262
        PictureBox3.Left = 172
        PictureBox3.Top = 262
        ' So bleibt jeder Würfel zwischen 0 und 268 in der 300 breiten Würfelfläche.
        xNeigung1 = Zufallszahl(-96, 172)
        xNeigung2 = Zufallszahl(-134, 134)
        xNeigung3 = Zufallszahl(-172, 96)
        xSchritt = 0
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        xSchritt = xSchritt + 1
        ' Schritte 1 bis 26 bewegen die Würfel, bis 36 bleibt der Wurf stehen, 37 wertet aus.
        Select Case xSchritt
            Case 1 To 26
                Wurf1 = Zufallszahl(1, 6)
                If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf1 & ".jpg")
                PictureBox1.Top = PictureBox1.Top - 10
                PictureBox1.Left = 96 + xNeigung1 / 26 * xSchritt
                Wurf2 = Zufallszahl(1, 6)
                If PictureBox2.Image IsNot Nothing Then PictureBox2.Image.Dispose()
                PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf2 & ".jpg")
                PictureBox2.Top = PictureBox2.Top - 8
                PictureBox2.Left = 134 + xNeigung2 / 26 * xSchritt
                Wurf3 = Zufallszahl(1, 6)
                If PictureBox3.Image IsNot Nothing Then PictureBox3.Image.Dispose()
                PictureBox3.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf3 & ".jpg")
                PictureBox3.Top = PictureBox3.Top - 6
                PictureBox3.Left = 172 + xNeigung3 / 26 * xSchritt
            Case 37
                ' Erst anhalten: WurfAuswertung kann den nächsten Wurf starten.
                Timer1.Enabled = False
                WurfAuswertung()
        End Select
    End Sub

    Sub WurfAuswertung()
        Summe = Summe + Wurf1 + Wurf2 + Wurf3
        Label3.Text = "Letzter Wurf: " & Wurf1 & "-" & Wurf2 & "-" & Wurf3
        If Summe >= 66 Then
            SpielerDatenAnzeigen()
            Chips(Reihe) = Chips(Reihe) - 1
            Summe = 0
            If Chips(Reihe) = 0 Then
                MsgBox(Spielername(Reihe) & " hat 66 erreicht, keine Chips mehr und muss ausscheiden.")
            Else
                MsgBox(Spielername(Reihe) & " hat 66 erreicht und muss einen Chip abgeben.")
            End If
        End If

        ' Pro Wurf verliert höchstens einer seinen letzten Chip, also bleibt immer einer übrig.
        Dim Anzahl As Integer = 0
        Dim Letzter As Integer
        For i = 1 To Spieler + Gegner
            If Chips(i) > 0 Then
                Anzahl = Anzahl + 1
                Letzter = i
            End If
        Next
        If Anzahl = 1 Then
            Timer2.Enabled = False
            ' Gewinner vor Close setzen, sonst bricht der Closing-Handler ab.
            Gewinner = Letzter
            MsgBox("Der Gewinner dieses Spiels ist: " & Spielername(Gewinner))
            Me.Close()
        Else
            NächsterSpieler()
        End If
    End Sub

    Private Sub Spiel66_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Spielzeit = Spielzeit + 1
    End Sub
End Class
