''' <summary>
''' Tief gewinnt: Jeder Spieler würfelt einmal mit drei Würfeln. Die beiden kleineren Augenzahlen
''' werden malgenommen und durch die größte geteilt (5-3-2: 2 x 3 = 6 : 5 = 1,2). Das niedrigste
''' Ergebnis gewinnt, bei Gleichstand der frühere Spieler.
''' </summary>
Public Class SpielTief
    Dim Reihe As Integer
    Public Spielzeit As Integer
    Public Gewinner As Integer
    Public Spieler As Integer
    Public Gegner As Integer
    Public Spielername(15) As String
    Dim xNeigung1 As Integer, xNeigung2 As Integer, xNeigung3 As Integer, xSchritt As Integer
    Dim Wurf1 As Integer, Wurf2 As Integer, Wurf3 As Integer
    Dim Ergebnis(15) As Double

    Private Sub SpielTief_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Reihe 0, damit der erste Aufruf von NächsterSpieler bei Spieler 1 beginnt.
        Reihe = 0
        Spielzeit = 0
        Gewinner = 0
        For i = 1 To 15
            Ergebnis(i) = -1
        Next
        NächsterSpieler()
    End Sub

    Sub NächsterSpieler()
        Reihe = Reihe + 1
        If Reihe > Spieler + Gegner Then
            Auswertung()
            Exit Sub
        End If

        SpielerDatenAnzeigen()
        ' Menschen warten auf den Knopf, Computerspieler würfeln sofort.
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
        Label2.Text = "Wurf: -"
        If Ergebnis(Reihe) >= 0 Then Label2.Text = "Wurf: " & Wurf1 & "-" & Wurf2 & "-" & Wurf3
        Label3.Text = "Ergebnis: " & ErgebnisText(Reihe)
        Label4.Text = ""
        For i = 1 To Spieler + Gegner
            Label4.Text = Label4.Text & Spielername(i) & ": " & ErgebnisText(i) & vbCrLf
        Next
    End Sub

    Function ErgebnisText(Nr As Integer) As String
        If Ergebnis(Nr) < 0 Then Return "-"
        Return Format(Ergebnis(Nr), "0.00")
    End Function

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
        ' Schritte 1 bis 26 bewegen die Würfel, 27 wertet aus, bis 37 bleibt das Ergebnis stehen.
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
            Case 27
                WurfAuswertung()
            Case 37
                Timer1.Enabled = False
                NächsterSpieler()
        End Select
    End Sub

    Sub WurfAuswertung()
        ' Kleinste mal mittlere Zahl, geteilt durch die größte: 6-4-3 ergibt 3 x 4 = 12 : 6 = 2,0.
        Dim Klein As Integer = Math.Min(Wurf1, Math.Min(Wurf2, Wurf3))
        Dim Groß As Integer = Math.Max(Wurf1, Math.Max(Wurf2, Wurf3))
        Dim Mitte As Integer = Wurf1 + Wurf2 + Wurf3 - Klein - Groß
        Ergebnis(Reihe) = Klein * Mitte / Groß
        SpielerDatenAnzeigen()
    End Sub

    Sub Auswertung()
        Dim Best As Integer = 1
        Timer2.Enabled = False
        ' Nur ein echt kleineres Ergebnis übernimmt die Führung, Gleichstand geht an den früheren.
        For i = 2 To Spieler + Gegner
            If Ergebnis(i) < Ergebnis(Best) Then Best = i
        Next
        ' Gewinner vor Close setzen, sonst bricht der Closing-Handler ab.
        Gewinner = Best
        MsgBox("Der Gewinner dieses Spiels ist: " & Spielername(Gewinner))
        Me.Close()
    End Sub

    Private Sub SpielTief_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Spielzeit = Spielzeit + 1
    End Sub
End Class
