' Hohe Hausnummern: Drei Runden wird reihum gewürfelt. Jeder trägt seinen Wurf in eine freie Stelle
' seiner dreistelligen Hausnummer ein (Hunderter, Zehner oder Einer). Nach drei Runden gewinnt die
' höchste Hausnummer, bei Gleichstand der frühere Spieler (wie Niedrige Hausnummern, nur umgekehrt).
Public Class SpielHausnummern1
    Public Gewinner As Integer
    Public Spieler As Integer, Gegner As Integer
    Public SpielerName(15) As String
    Public SpielZeit As Integer
    Dim Reihe As Integer, Durchgang As Integer
    Dim xNeigung As Integer, xSchritt As Integer, Wurf As Integer
    Dim Hausnummer(15) As String

    Private Sub SpielHausnummern1_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Reihe 0, damit der erste Aufruf von NächsterSpieler beim ersten Spieler beginnt.
        Reihe = 0
        Durchgang = 1
        SpielZeit = 0
        Gewinner = 0
        ' Jede Stelle steht auf "_", bis sie belegt ist.
        For i = 1 To 15
            Hausnummer(i) = "___"
        Next i
        Call StellenSperren()
        Call NächsterSpieler()
    End Sub

    Sub NächsterSpieler()
        Reihe = Reihe + 1
        ' Nach der dritten Runde ist jede Hausnummer voll, und es wird ausgewertet.
        If Reihe > Spieler + Gegner Then
            Reihe = 1
            Durchgang = Durchgang + 1
            If Durchgang = 4 Then
                Call Auswertung()
                Exit Sub
            End If
        End If

        Call SpielerdatenAnzeigen()

        If Reihe <= Spieler Then
            Button1.Enabled = True
            Timer2.Enabled = False
        Else
            Call Würfeln()
        End If
    End Sub

    Sub SpielerdatenAnzeigen()
        Label1.Text = SpielerName(Reihe)
        Label2.Text = "Runde: " & Durchgang
        Label3.Text = ""
        Button2.Text = Mid(Hausnummer(Reihe), 1, 1)
        Button3.Text = Mid(Hausnummer(Reihe), 2, 1)
        Button4.Text = Mid(Hausnummer(Reihe), 3, 1)
        ListBox1.Items.Clear()
        For i = 1 To Spieler + Gegner
            ListBox1.Items.Add(SpielerName(i) & ": " & Hausnummer(i))
        Next i
    End Sub

    Sub Würfeln()
        Button1.Enabled = False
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
        Dim Reihenfolge As String

        If Reihe <= Spieler Then
            ' Der Mensch wählt eine der freien Stellen; nur sie werden freigegeben.
            Label3.Text = "Wohin mit der " & Wurf & "?"
            Button2.Enabled = (Mid(Hausnummer(Reihe), 1, 1) = "_")
            Button3.Enabled = (Mid(Hausnummer(Reihe), 2, 1) = "_")
            Button4.Enabled = (Mid(Hausnummer(Reihe), 3, 1) = "_")
            Timer2.Enabled = False
        Else
            ' Der Computer setzt 5 und 6 möglichst vorn, 2 bis 4 in die Mitte und die 1 möglichst
            ' hinten, sonst in die nächste freie Stelle.
            Select Case Wurf
                Case 5 To 6
                    Reihenfolge = "123"
                Case 2 To 4
                    Reihenfolge = "213"
                Case Else
                    Reihenfolge = "321"
            End Select
            For Each Stelle As Char In Reihenfolge
                If Mid(Hausnummer(Reihe), Val(Stelle), 1) = "_" Then
                    Call Eintragen(Val(Stelle))
                    Exit Sub
                End If
            Next
        End If
    End Sub

    Sub Eintragen(Stelle As Integer)
        Mid(Hausnummer(Reihe), Stelle, 1) = CStr(Wurf)
        Call StellenSperren()
        Call NächsterSpieler()
    End Sub

    Sub StellenSperren()
        Button2.Enabled = False
        Button3.Enabled = False
        Button4.Enabled = False
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Call Würfeln()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Call Eintragen(1)
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Call Eintragen(2)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Call Eintragen(3)
    End Sub

    Private Sub SpielHausnummern1_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub

    Sub Auswertung()
        Dim Best As Integer, BestNummer As Integer
        Best = 0
        BestNummer = 0

        Timer1.Enabled = False
        Timer2.Enabled = False

        ' Nur eine echt höhere Nummer übernimmt die Führung, so gewinnt bei Gleichstand der frühere
        ' Spieler.
        For i = 1 To Spieler + Gegner
            If Val(Hausnummer(i)) > BestNummer Then
                BestNummer = Val(Hausnummer(i))
                Best = i
            End If
        Next i

        ' Gewinner muss vor Close stehen, sonst bricht der Closing-Handler ab.
        Gewinner = Best
        Reihe = Best
        Call SpielerdatenAnzeigen()
        MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
        Me.Close()
    End Sub
End Class
