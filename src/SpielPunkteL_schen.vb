Public Class SpielPunkteLöschen
    '****** Festlegen der Initialisierungsdaten:
    Public Gewinner As Integer
    Public Spieler As Integer
    Public Gegner As Integer
    Public SpielerName(15) As String
    '****** Allgemein benötigte Deklarationen:
    Dim Reihe As Integer                    'Zeiger für die Spielerreihe
    Dim xNeigung1, xNeigung2 As Integer     'Neigung des Würfels
    Dim xSchritt As Integer
    Dim Wurf1, Wurf2 As Integer             'Augenzahl
    Public SpielZeit As Integer
    '****** Benötigte Deklarationen für dieses Spiel:
    Dim AnzahlPunkte(15) As Integer         'Zählfeld für Dreckeckchen
    Dim LabelPunkte(10) As Label            'Label-Punktfeld
    Dim Ausgeschieden(15) As Integer        'Aufnahme der ausgeschiedenen Mitspieler
    Dim Runden As Integer                   'Spielrunden-Zähler
    Dim Wurf(15) As Integer                 'Gültiger Wurf
    '****** Umschalten auf nächsten Spieler:
    Public Sub NächsterSpieler()            'Hochschalten auf nächsten Spieler (als Ausgeschieden gekennzeichnete überspringen)
        Dim meldung As String
        Dim RundenPunkte, Auswahl As Integer
        Do
            Reihe = Reihe + 1
            ' Runden rises only on wrap-around, so the scoring below always judges the round just
            ' finished: cases 2 to 10 score rounds 1 to 9, and case 11 scores round 10.
            If Reihe > Spieler + Gegner Then
                Reihe = 1
                Runden = Runden + 1
                Select Case Runden
                    Case 2 To 10
                        ' Two dice give at most 12, so 13 lets any roll win; on a tie the lower
                        ' seat keeps the point.
                        RundenPunkte = 13
                        For i = 1 To Spieler + Gegner
                            If Wurf(i) < RundenPunkte Then
                                RundenPunkte = Wurf(i)
                                Auswahl = i
                            End If
                            Wurf(i) = 0
                        Next i
                        ' Each of the ten scoring rounds gives one point to one player, so nobody
                        ' exceeds the ten marks in LabelPunkte.
                        AnzahlPunkte(Auswahl) = AnzahlPunkte(Auswahl) + 1
                    Case 11
                        RundenPunkte = 13
                        For i = 1 To Spieler + Gegner
                            If Wurf(i) < RundenPunkte Then
                                RundenPunkte = Wurf(i)
                                Auswahl = i
                            End If
                            Wurf(i) = 0
                        Next i
                        AnzahlPunkte(Auswahl) = AnzahlPunkte(Auswahl) + 1
                        '***** Folgeend die aufgewürfelte Punktzahl vergleichen mit dem Speicher *****
                        meldung = ""
                        For i = 1 To Spieler + Gegner
                            ' The player who just scored round 10 holds a point, so at least one
                            ' seat stays in and the skip loop below can end.
                            If AnzahlPunkte(i) = 0 Then
                                If meldung <> "" Then meldung = meldung & ", "
                                meldung = meldung & SpielerName(i)
                                Ausgeschieden(i) = -1
                            End If
                        Next i
                        MsgBox("Folgende Spieler haben keine Punkte gesammelt und dürfen im nächsten Durchgang nicht mehr teilnehmen:" & vbNewLine & meldung)
                    Case Else
                        ' Only players still in can lose a point; on a tie the lower seat loses
                        ' it.
                        RundenPunkte = 0                            'kleinster gültiger Wurf
                        For i = 1 To Spieler + Gegner
                            ' Ausgeschieden holds only 0 or -1, so the bitwise Not and And act as
                            ' Boolean tests; another marker such as 1 would count as out and still
                            ' in at once.
                            If Wurf(i) > RundenPunkte And Not Ausgeschieden(i) Then
                                RundenPunkte = Wurf(i)
                                Auswahl = i
                            End If
                            Wurf(i) = 0
                        Next i
                        AnzahlPunkte(Auswahl) = AnzahlPunkte(Auswahl) - 1
                        If AnzahlPunkte(Auswahl) = 0 Then 'Da Spielende, da Punkte-Speicher gelöscht wurden
                            Timer2.Enabled = False
                            ' Reihe is pointed at the winner so the display shows the winner's
                            ' empty pad.
                            Reihe = Auswahl
                            SpielerdatenAnzeigen()
                            ' Gewinner must be set before Me.Close, or the Closing handler cancels
                            ' the close.
                            Gewinner = Auswahl
                            MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
                            Me.Close()
                            ' Leaving here stops the next turn from starting after the form
                            ' closes.
                            Exit Sub
                        End If
                End Select
            End If
        Loop Until Not Ausgeschieden(Reihe)
        '***** Folgende Daten auf den Schreibblock schreiben *****
        SpielerdatenAnzeigen()
        '***** Jetzt prüfen, ob es sich um einen Spieler oder einen Gegner handelt *****
        If Reihe <= Spieler Then                'es ist ein Spieler an der Reihe!
            Button2.Enabled = True
            ' Play time stops while a human decides and runs again only once a roll starts.
            Timer2.Enabled = False
        Else
            '***** Start der Künstlichen Intelligenz *****
            '***** Initialisieren *****
            Button2.Enabled = False
            PictureBox1.Left = 115                                  'Startposition eines Würfels festlegen
            PictureBox1.Top = 262
            PictureBox2.Left = 153                                  'Startposition des anderen Würfels festlegen
            PictureBox2.Top = 262
            ' With a tilt from -115 to 153 the die ends at Left 0 to 268, inside the 300-wide
            ' surface less its 32-pixel size.
            xNeigung1 = Allgemein.Zufallszahl(-115, 153)            'Neigung des Würfels festlegen
            xNeigung2 = Allgemein.Zufallszahl(-153, 115)
            xSchritt = 0
            '***** Timer aktivieren *****
            Timer1.Enabled = True
            Timer2.Enabled = True
        End If
    End Sub
    '****** Anzeigen der Spielerdaten:
    Public Sub SpielerdatenAnzeigen()                               'Spielreihe auf dem Schreibblock ausgeben
        Label1.Text = SpielerName(Reihe)                            'Spielername darstellen
        Label2.Text = "Runde: " & Runden
        'Anzahl der Punkte anzeigen:
        For i = 1 To AnzahlPunkte(Reihe)
            LabelPunkte(i).Visible = True
        Next i
        'Nicht benötigte Punktmarken ausblenden:
        For i = AnzahlPunkte(Reihe) + 1 To 10
            LabelPunkte(i).Visible = False
        Next i
    End Sub
    '****** Ablauf der Würfel-Animation:
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        xSchritt = xSchritt + 1
        Select Case xSchritt
            ' Ticks 1 to 26 move the dice up 10 and 8 pixels each, from Top 262 to 2 and 54; ticks
            ' 27 to 36 hold still; tick 37 scores.
            Case 1 To 26
                ' The faces drawn on tick 26 become the roll that is scored.
                Wurf1 = Allgemein.Zufallszahl(1, 6)                 'Augenzahl für den Würfel festlegen
                Dim altesBild1 As Drawing.Image = PictureBox1.Image
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf1 & ".jpg")
                If altesBild1 IsNot Nothing Then altesBild1.Dispose()
                Wurf2 = Allgemein.Zufallszahl(1, 6)                 'Augenzahl für den Würfel festlegen
                Dim altesBild2 As Drawing.Image = PictureBox2.Image
                PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf2 & ".jpg")
                If altesBild2 IsNot Nothing Then altesBild2.Dispose()
                PictureBox1.Top = PictureBox1.Top - 10              'Gewisse Neigung einbauen, damit die Würfel in Fallrichtung
                PictureBox1.Left = 115 + xNeigung1 / 26 * xSchritt
                PictureBox2.Top = PictureBox2.Top - 8               'Gewisse Neigung einbauen, damit die Würfel in Fallrichtung
                PictureBox2.Left = 153 + xNeigung2 / 26 * xSchritt
            Case 37
                Timer1.Enabled = False
                WurfAuswertung()                                    'Auswerten des Würfels
        End Select 'Würfel-Animation
    End Sub
    '****** Zählt die Spielzeit hoch:
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        SpielZeit = SpielZeit + 1
    End Sub
    '****** Ermitteln, ob ein gültiger Wurf vorliegt:
    Public Sub WurfAuswertung()
        ' A roll ranges from 2 to 12.
        Wurf(Reihe) = Wurf1 + Wurf2             'akzeptieren des Wurfes
        'Prüfen, welcher der gültigen Würfe der Größte ist. Nach jeder Spielrunde wird der größte gültige Wurf vom
        'Schreibblock gelöscht
        NächsterSpieler()                       'Vorbereiten für nächsten Spieler
    End Sub
    '****** Nach Betätigen des "Würfeln"-Buttons:
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Button2.Enabled = False
        PictureBox1.Left = 115                                  'Startposition eines Würfels festlegen
        PictureBox1.Top = 262
        PictureBox2.Left = 153                                  'Startposition des anderen Würfels festlegen
        PictureBox2.Top = 262
        xNeigung1 = Allgemein.Zufallszahl(-115, 153)            'Neigung des Würfels festlegen
        xNeigung2 = Allgemein.Zufallszahl(-153, 115)
        xSchritt = 0
        '***** Timer aktivieren *****
        Timer1.Enabled = True
        Timer2.Enabled = True
    End Sub
    '****** Vorbereiten für Spielstart:
    Private Sub SpielPunkteLöschen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Reihe = 0
        SpielZeit = 0
        Gewinner = 0
        ' Runden starts at 1 because the first call only moves Reihe from 0 to 1 without wrapping.
        Runden = 1
        For i = 1 To 15
            AnzahlPunkte(i) = 0
            Ausgeschieden(i) = 0
        Next
        For i = 1 To 10
            LabelPunkte(i) = New Label
            LabelPunkte(i).AutoSize = True
            LabelPunkte(i).Font = Label1.Font
            LabelPunkte(i).Text = "•"
            LabelPunkte(i).Left = Allgemein.Zufallszahl(0, GroupBox2.Width - LabelPunkte(i).Width)
            LabelPunkte(i).Top = Allgemein.Zufallszahl(Label2.Top + Label2.Height, GroupBox2.Height - LabelPunkte(i).Height)
            LabelPunkte(i).ForeColor = Color.RoyalBlue
            GroupBox2.Controls.Add(LabelPunkte(i))
        Next i
        NächsterSpieler()
    End Sub
    '****** Während das Spiel noch nicht beendet ist, kann es nicht geschlossen werden:
    Private Sub SpielPunkteLöschen_Closing(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Seats start at 1, so 0 means no winner yet.
        If Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub

End Class
