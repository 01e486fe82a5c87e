Public Class SpielSultan
    'Allgemeine Deklarationen
    Public Gewinner As Integer                  'Nummer des Gewinners
    Public Spieler As Integer                   'Anzahl der menschlichen Spieler
    Public Gegner As Integer                    'Anzahl der virtuellen Spieler
    Public SpielerName(15) As String           'Namen der (Teilnehmer)
    Private Reihe As Integer                    'unrichtig als Runde aufgefasst, bezeichnet Reihe die Nummer  des Spielers, der an der derzeitigen Spielreihe ist 
    Private xNeigung As Integer
    Private xSchritt As Integer                 'Koordinaten erlauben eine schrittweise Verschiebung des Würfels über die Spielfläche, so als ob dieser hoch geschleudert werden würde und nach einigen Sekunden am Boden aufprallt
    Private Wurf As Integer                     'Resultat eines Würfelwurfes (Wert zwischen 1 und 6)
    Public SpielZeit As Integer                 'Durchlaufene Zeit seit Beginn des Spiels in Sekunden
    Private Chips(40) As PictureBox             'Bildboxen für die Anzeige der Chips
    Private SpielerChips(15) As Integer         'chips jedes einzelnen Spielers auf dem Feld
    Public Ausgeschieden(15) As Boolean         'Spieler, die zu Null Chips haben scheiden aus
    Private Trumpf As Integer                   'Variable zur teilweisen Steuerung der Spielhandlungen
    Private Sultan As Integer

    'Formularfunk. beim Laden aller Einzelheiten, um das Spielgeschehen in Gang zu bringen 
    Private Sub SpielSultan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Festsetzen der Ränderbedingungen
        Reihe = 0                               'Die Anzahl der gespielten Spiele muss mit Null beginnen
        SpielZeit = 0                           'Noch wird überhaupt nicht gespielt
        Gewinner = 0                            'Noch steht ein Gewinner nicht fest
        Sultan = 0                              'Noch steht ein Sultan nicht fest
        Trumpf = 0                              'Noch steht der Trumpf nicht fest
        'Auslegen aller Chips in der SpielerChips Matrix
        For x = 1 To 15                         'Hier erhalten alle Teilnehmer vorerst 8 Chips
            SpielerChips(x) = 8                 'Chip Ziffer der jeweilige Spieler
        Next
        'Chips als Bildboxen im Schreibblock anlegen
        For x As Integer = 1 To 40              'Erstellen der Chip-Bildboxen
            Chips(x) = New PictureBox           'Erstellung einer neuen Bildbox
            Chips(x).SizeMode = PictureBoxSizeMode.StretchImage
            Chips(x).Width = 26
            Chips(x).Height = 26
            Chips(x).BackColor = Color.White
            Chips(x).Image = Image.FromFile(My.Application.Info.DirectoryPath & "\material\chip.ico")      'Anzeigen des Chipsymbols in der Bildbox
            ' Ten chips per row, 26 pixels apart. For example, x = 11 gives row Int(10 / 10) = 1
            ' and column 0, so Top = 127 and Left = 5; x = 40 gives Top = 179 and Left = 239.
            Chips(x).Top = 101 + Int((x - 1) / 10) * 26
            Chips(x).Left = 5 + ((x - 1) Mod 10) * 26
            Me.GroupBox2.Controls.Add(Chips(x))  'Chips in Groupbox platzieren
        Next
        NächsterSpieler()                       'Wurf in der ersten Spielreihe
    End Sub

    'Spiellogik: Nächster Spieler
    Public Sub NächsterSpieler()
        Do      'Die ausgeschiedenen Spieler sind zu überspringen
            Reihe = Reihe + 1
            ' Needs Spieler + Gegner of at least 1 and at most 15, and at least one player not in
            ' Ausgeschieden, or the loop never ends.
            If Reihe > Me.Spieler + Me.Gegner Then Reihe = 1    'Nach dem letzten Spieler beginnt die Reihe von vorn
        Loop Until Ausgeschieden(Reihe) = False
        SpielerDatenAnzeigen()                              'Daten der Reihe nachgehenden Person anzeigen
        ' Players 1 to Spieler are human; Spieler + 1 to Spieler + Gegner are virtual.
        If Reihe <= Me.Spieler Then
            Me.Button2.Enabled = True
            Timer2.Enabled = False                          'Spielzeit läuft erst wieder ab dem Würfeln
        Else                                                'ein virtueller Spieler würfelt selbsttätig
            Me.Button2.Enabled = False
            Timer2.Enabled = True                           'Spielzeit läuft weiter, solange ein virtueller Spieler an der Reihe ist
            PictureBox1.Left = 134
            PictureBox1.Top = 262
            xNeigung = Zufallszahl(-134, 134)
            xSchritt = 0
            Timer1.Enabled = True
        End If
    End Sub

    'Daten des nachziehenden Spielers anzeigen
    Public Sub SpielerDatenAnzeigen()
        Me.Label1.Text = SpielerName(Reihe)
        If Sultan = 0 Then
            Label2.Text = "Sultan wird gesucht..."
            Label3.Text = ""
        Else
            Label2.Text = "Sultan: " & SpielerName(Sultan)
            Label3.Text = "Trumpf: " & Trumpf
        End If
        ' One box per chip of the current player, so a count above 40 has no box to show.
        For z = 1 To Math.Min(SpielerChips(Reihe), 40)            'Zu einem Spieler gehörige
            Chips(z).Visible = True
        Next
        For z = SpielerChips(Reihe) + 1 To 40       'Fremde Chips verbergen
            Chips(z).Visible = False
        Next
    End Sub

    'Eingabeprozedur: Wurf (Wurfwert)
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Disabling the button stops a second click from restarting the throw in mid-flight.
        Button2.Enabled = False
        PictureBox1.Left = 134
        PictureBox1.Top = 262
        xNeigung = Allgemein.Zufallszahl(-134, 134)                    'Parameterfestsetzung für die horizontale Bewegung
        xSchritt = 0                                                  'Bewegungsanfang bei der Koordinate 134
        Timer1.Enabled = True                                         'Zeitgeber für die Schleuderung des Würfels
        Timer2.Enabled = True                                        'Zeitmesser des Spiels im System aktivieren
    End Sub

    'Eingabeprozedur: Timer1 (Schleuderung Würfel)
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        xSchritt = xSchritt + 1                                      'Nächste Bewegungseinheit
        ' Steps 27 to 36 do nothing, so the die rests at the top before the result counts. Wurf is
        ' the number drawn in step 26, which is the image last shown.
        Select Case xSchritt                                         'Abbrechen, falls der Endschritt vollzogen ist, ansonsten Weiterwerfen
            Case 1 To 26
                Wurf = Allgemein.Zufallszahl(1, 6)                     'Würfelzahl
                Dim AltesBild As Drawing.Image = PictureBox1.Image
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Material\Würfel" & Wurf & ".jpg")  'Bilddatei gemäss dem Wurfresultat wählen
                If AltesBild IsNot Nothing Then AltesBild.Dispose()
                ' Twenty-six steps of 10 pixels lift the die from Top 262 to Top 2.
                PictureBox1.Top = PictureBox1.Top - 10
                ' With xNeigung = 130, step 13 gives 134 + 5 * 13 = 199; the die ends 130 pixels
                ' to the side after step 26.
                PictureBox1.Left = 134 + (xNeigung / 26) * xSchritt    'Horizontale Verschiebung des Würfels
            Case 37
                ' Timer1 must stop before the evaluation, so no further tick can evaluate the same
                ' roll twice. NächsterSpieler starts it again for virtual players.
                Timer1.Enabled = False
                WurfAuswertung()
        End Select
    End Sub

    'Eingabeprozedur: Zählen der Spielzeit in Sekunden
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        SpielZeit = SpielZeit + 1
    End Sub

    'Wurfauswertung mit Wurfresultat als Variable
    Public Sub WurfAuswertung()
        Select Case Wurf
            ' Trumpf is only ever 1 to 5, so a six always makes the roller Sultan, and while
            ' Trumpf is 0 this case never matches. When the Sultan himself rolls trump, the plus
            ' one and minus one cancel out.
            Case Trumpf                                         'Trumpfanzahl eine Chip übernehmen
                SpielerChips(Reihe) = SpielerChips(Reihe) + 1
                SpielerChips(Sultan) = SpielerChips(Sultan) - 1
            Case 6                                              'Sechs Trumpffestsetzung
                'Sultan und Trumpf festsetzen
                If Reihe <= Me.Spieler Then                     'die menschlichen Spieler dürfen den Trumpf selbst festsetzen
                    TrumpfDialog.ShowDialog()
                    ' Each dialog result stands for trump 1 to 5; any other result leaves Trumpf
                    ' as it was.
                    Select Case TrumpfDialog.DialogResult
                        Case Windows.Forms.DialogResult.OK
                            Trumpf = 1
                        Case Windows.Forms.DialogResult.Cancel
                            Trumpf = 2
                        Case Windows.Forms.DialogResult.Abort
                            Trumpf = 3
                        Case Windows.Forms.DialogResult.Ignore
                            Trumpf = 4
                        Case Windows.Forms.DialogResult.No
                            Trumpf = 5
                    End Select
                Else                                            'für die Vereinfachung des Programms wird dieser Trumpf den virtuellen Mitspielern per Würfelwurf zugewiesen.
                    Trumpf = Allgemein.Zufallszahl(1, 5)
                End If
                'Sultan und Gegner identifizieren, sobald der Sultan gewählt hat
                Sultan = Reihe
            ' The same applies here: when the roller is the Sultan, he loses and gains the same
            ' chip.
            Case Else
                ' Before the first six nobody pays.
                If Trumpf <> 0 Then                               'erst wenn ein Trumpf feststeht
                    SpielerChips(Reihe) = SpielerChips(Reihe) - 1     'Chips verlust für den Spieler
                    SpielerChips(Sultan) = SpielerChips(Sultan) + 1   'Der Sultan gewinnt einen Chip dazu 
                End If
        End Select
        SpielerDatenAnzeigen()      'Aktualisieren des Schreibblocks auf Grund der in Gang gekommenen Spielhandlungen                
        Dim Verlierer As Integer = Reihe
        If Sultan <> 0 AndAlso SpielerChips(Sultan) = 0 Then Verlierer = Sultan
        If SpielerChips(Verlierer) = 0 Then             'Spieler der zu Null Chips hat, scheidet aus
            MsgBox(SpielerName(Verlierer) & " hat keine Chips mehr.")
            Dim GrößteZahl As Integer = 0           'Gewinner ist der Spieler mit den meisten Chips
            Dim GrößterIndex As Integer = 0
            Timer1.Enabled = False                  'Das Spiel ist beendet, die Zeitgeber werden angehalten
            Timer2.Enabled = False
            ' Chips only move between players, so when one player has none, someone else holds
            ' more than zero. The strict comparison gives a tie to the lower player number.
            For i As Integer = 1 To Me.Spieler + Gegner
                If SpielerChips(i) > GrößteZahl Then
                    GrößteZahl = SpielerChips(i)
                    GrößterIndex = i
                End If
            Next
            ' Gewinner must be set before Close, because the Closing handler cancels while it is
            ' 0.
            Gewinner = GrößterIndex
            MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Gewinner))
            Me.Close()
        Else                                        'Wenn der Spieler weiterhin über Chips bedeutet es so viel wie nächster Spieler...
            NächsterSpieler()                       'Reihenabfolge eines neuen Spielers muss gesetzt werden
        End If
    End Sub

    'Eingabeprozedur: Schließen des Formulars erst, wenn ein Gewinner feststeht
    Private Sub SpielSultan_Closing(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The form can only close after a winner is known.
        If Me.Gewinner = 0 Then
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True
        End If
    End Sub

End Class
