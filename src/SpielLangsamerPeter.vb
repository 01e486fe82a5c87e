' Langsamer Peter, wie im Regeltext: Jeder nennt eine Zahl von 1 bis 6 und versucht dann, diese
' Augenzahl möglichst schnell zu werfen. Gewürfelt wird reihum, einmal je Runde; wer seine Zahl als
' Erster wirft, hat die wenigsten Würfe gebraucht und gewinnt (in derselben Runde der frühere
' Spieler). Nach 30 Runden ohne Treffer gewinnt der erste Spieler.
Public Class SpielLangsamerPeter
    Public Gewinner As Integer
    Public Spieler As Integer, Gegner As Integer
    Public SpielerName(15) As String
    Public SpielZeit As Integer
    Dim Reihe As Integer, Runde As Integer
    Dim xNeigung As Integer, xSchritt As Integer, Wurf As Integer
    Dim Zahl(15) As Integer

    Private Sub SpielLangsamerPeter_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Reihe 0, damit der erste Aufruf von NächsterSpieler beim ersten Spieler beginnt.
        Reihe = 0
        Runde = 1
        SpielZeit = 0
        Gewinner = 0
        ' 0 heißt: Zahl noch nicht genannt.
        For i = 1 To 15
            Zahl(i) = 0
        Next i
        Call NächsterSpieler()
    End Sub

    Sub NächsterSpieler()
        Reihe = Reihe + 1
        If Reihe > Spieler + Gegner Then
            Reihe = 1
            Runde = Runde + 1
            If Runde > 30 Then
                Call Auswertung(1)
                Exit Sub
            End If
        End If

        Call SpielerdatenAnzeigen()

        If Reihe <= Spieler Then
            ' In der ersten Runde nennt der Mensch seine Zahl mit einem der Knöpfe 1 bis 6, und
            ' das wirft auch gleich; danach würfelt er mit „Würfeln“.
            Call KnöpfeFreigeben(Zahl(Reihe) = 0)
            Button1.Enabled = (Zahl(Reihe) <> 0)
            Timer2.Enabled = False
        Else
            ' Jede Zahl ist gleich gut, der Computer nennt eine zufällige.
            If Zahl(Reihe) = 0 Then Zahl(Reihe) = Zufallszahl(1, 6)
            Call Würfeln()
        End If
    End Sub

    Sub SpielerdatenAnzeigen()
        Label1.Text = SpielerName(Reihe)
        Label2.Text = "Runde: " & Runde
        If Zahl(Reihe) = 0 Then Label3.Text = "Zahl: bitte wählen" Else Label3.Text = "Zahl: " & Zahl(Reihe)
        ListBox1.Items.Clear()
        For i = 1 To Spieler + Gegner
            If Zahl(i) = 0 Then ListBox1.Items.Add(SpielerName(i) & ": –") Else ListBox1.Items.Add(SpielerName(i) & ": sucht die " & Zahl(i))
        Next i
    End Sub

    Sub KnöpfeFreigeben(Frei As Boolean)
        Button2.Enabled = Frei
        Button3.Enabled = Frei
        Button4.Enabled = Frei
        Button5.Enabled = Frei
        Button6.Enabled = Frei
        Button7.Enabled = Frei
    End Sub

    Sub Würfeln()
        Button1.Enabled = False
        Call KnöpfeFreigeben(False)
        PictureBox1.Left = 134
        PictureBox1.Top = 262
        xNeigung = Zufallszahl(-134, 134)
        xSchritt = 0
        Timer1.Enabled = True
        Timer2.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        xSchritt = xSchritt + 1
        ' Schritte 1 bis 26 heben den Würfel, 27 bis 36 lassen ihn liegen, Schritt 37 wertet aus.
        Select Case xSchritt
            Case 1 To 26
                Wurf = Zufallszahl(1, 6)
                If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf & ".jpg")
                PictureBox1.Top = PictureBox1.Top - 10
                PictureBox1.Left = 134 + (xNeigung / 26) * xSchritt
            Case 37
                Timer1.Enabled = False
                Call Wurfauswertung()
        End Select
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        SpielZeit = SpielZeit + 1
    End Sub

    Sub Wurfauswertung()
        If Wurf = Zahl(Reihe) Then
            Call Auswertung(Reihe)
        Else
            Call NächsterSpieler()
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Call Würfeln()
    End Sub

    Private Sub Zahl_Click(sender As Object, e As EventArgs) Handles Button2.Click, Button3.Click, Button4.Click, Button5.Click, Button6.Click, Button7.Click
        Zahl(Reihe) = Val(CType(sender, Button).Text)
        Call SpielerdatenAnzeigen()
        Call Würfeln()
    End Sub

    Private Sub SpielLangsamerPeter_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub

    Sub Auswertung(Sieger As Integer)
        Timer1.Enabled = False
        Timer2.Enabled = False

        ' Gewinner muss vor Close stehen, sonst bricht der Closing-Handler ab.
        Gewinner = Sieger
        MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
        Me.Close()
    End Sub
End Class
