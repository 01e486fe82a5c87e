''' <summary>
''' Gerneklein (Regeltext nicht greifbar; gespielt nach dem Titel): Jeder Spieler würfelt mit drei
''' Würfeln so lange weiter, wie jede neue Augensumme kleiner ist als die vorige. Gezählt werden die
''' Würfe dieser fallenden Reihe. Die längste Reihe gewinnt; bei Gleichstand gewinnt die kleinere
''' letzte Summe, danach der frühere Spieler.
''' </summary>
Public Class SpielGerneklein
    Dim Reihe As Integer
    Public Spielzeit As Integer
    Public Gewinner As Integer
    Public Spieler As Integer
    Public Gegner As Integer
    Public Spielername(15) As String
    Dim xNeigung1 As Integer, xNeigung2 As Integer, xNeigung3 As Integer, xSchritt As Integer
    Dim Wurf1 As Integer, Wurf2 As Integer, Wurf3 As Integer
    ' Würfe: Länge der fallenden Reihe, Letzte: deren kleinste (letzte) Summe.
    Dim Würfe(15) As Integer, Letzte(15) As Integer
    Dim ReiheZuEnde As Boolean

    Private Sub SpielGerneklein_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Reihe 0, damit der erste Aufruf von NächsterSpieler bei Spieler 1 beginnt.
        Reihe = 0
        Spielzeit = 0
        Gewinner = 0
        For i = 1 To 15
            Würfe(i) = 0
            Letzte(i) = 19
        Next
        NächsterSpieler()
    End Sub

    Sub NächsterSpieler()
        Reihe = Reihe + 1
        If Reihe > Spieler + Gegner Then
            Auswertung()
            Exit Sub
        End If
        Label3.Text = "Letzte Summe: -"
        Weiterwürfeln()
    End Sub

    Sub Weiterwürfeln()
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
        Label2.Text = "Würfe: " & Würfe(Reihe)
        Label4.Text = ""
        For i = 1 To Spieler + Gegner
            Label4.Text = Label4.Text & Spielername(i) & ": " & Würfe(i) & " Würfe"
            If Würfe(i) > 0 Then Label4.Text = Label4.Text & ", bis " & Letzte(i)
            Label4.Text = Label4.Text & vbCrLf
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
                If ReiheZuEnde Then NächsterSpieler() Else Weiterwürfeln()
        End Select
    End Sub

    Sub WurfAuswertung()
        ' Letzte startet bei 19, so zählt der erste Wurf immer. Die Summe fällt bei jedem gezählten
        ' Wurf und ist mindestens 3, also endet die Reihe nach höchstens 16 Würfen.
        Dim Summe As Integer = Wurf1 + Wurf2 + Wurf3
        Label3.Text = "Letzte Summe: " & Summe
        If Summe < Letzte(Reihe) Then
            Würfe(Reihe) = Würfe(Reihe) + 1
            Letzte(Reihe) = Summe
            ReiheZuEnde = False
        Else
            ReiheZuEnde = True
        End If
        SpielerDatenAnzeigen()
    End Sub

    Sub Auswertung()
        Dim Best As Integer = 1
        Timer2.Enabled = False
        ' Längere Reihe vor kleinerer letzter Summe; sonst bleibt der frühere Spieler vorn.
        For i = 2 To Spieler + Gegner
            If Würfe(i) > Würfe(Best) Or (Würfe(i) = Würfe(Best) And Letzte(i) < Letzte(Best)) Then Best = i
        Next
        ' Gewinner vor Close setzen, sonst bricht der Closing-Handler ab.
        Gewinner = Best
        MsgBox("Der Gewinner dieses Spiels ist: " & Spielername(Gewinner))
        Me.Close()
    End Sub

    Private Sub SpielGerneklein_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Spielzeit = Spielzeit + 1
    End Sub
End Class
