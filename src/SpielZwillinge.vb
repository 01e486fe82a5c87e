''' <summary>
''' One game per form instance. Rows 1 to Spieler are humans who throw with Button2; rows Spieler+1
''' to Spieler+Gegner are machine players that throw on their own. Spieler, Gegner and SpielerName
''' must be set before the form loads.
''' </summary>
Public Class SpielZwillinge
    '-------------------------------------------------------------------------------------------------------------------
    'Reihe                   - Enthält die Reihe des Spielers, der gerade dran ist_
    ' _
    'xNeigung1, xNeigung2    - Neigung, in die die Würfel den Tisch herunterfallen werden. Bei beiden gleich od.ungl.
    'xSchritt                - Anzahl der bereits vollzogenen Schritte auf der x-Achse in der Bewegung der Würfel
    ' _
    'Wurf1, Wurf2            - Zufallsgenerator für die Wahl der Zahl auf dem Würfel
    'SpielZeit               - User-Zeit für gesamtes Spiel (unzutreffend bei Weiter-Laden)_
    ' _
    'SpielZwillinge_Load     - Setzt die Startwerte für die weiteren Prozeduren und beginnt mit dem ersten Spieler_
    'SpielZwillinge_Closing  - Sperrt Schliessen des Fensters, bis feststeht, wer nun Gewinner ist_
    'SpielerdatenAnzeigen    - Sorgt für die richtige Daten-Anzeige der Reihe_
    'NächsterSpieler         - Bewegt Spiel einen Schritt weiter und schaltet Reihe weiter_
    '                          Wenn Spiel zu Ende, leitet nächste Sequenz ein: Auswertung
    ' _
    'WurfAuswertung          - Wertet aus, ob und wie punktet_
    'Timer1_Tick             - Bestimmt visuell nachvollziehbaren Vorgang des Schüttelns_
    'Timer2_Tick             - User-Zeit für gesamtes Spiel (unzutreffend bei Weiter-Laden)
    ' _
    'SpielAuswertung         - Wertet aus, wer von allen Mitspielern am meisten Punkte hat bzw. diese Runde gewonnen hat_
    'Button2_Click           - Startet den Wurf des Spielers_
    '-------------------------------------------------------------------------------------------------------------------
    Public Gewinner As Integer
    'Benutzt von Prozeduren: SpielAuswertung, SpielZwillinge_Closing

    Public Spieler As Integer
    'Anzahl der Spieler

    Public Gegner As Integer
    'Anzahl der Gegner (Maschine)

    Public SpielerName(15) As String
    'Von Proz: SpielerdatenAnzeigen (Reihe entscheidet, welcher Name abgerufen wird),
    '          SpielAuswertung (Name des Gewinners)

    Dim Reihe As Integer
    'Von Proz: NächsterSpieler, WurfAuswertung, SpielerdatenAnzeigen (Reihe verweist auf Spieler), SpielAuswertung

    Dim xNeigung1 As Integer    'Bestimmt die Neigung, in die die Würfel den Tisch herunterfallen werden.
    'Von Proz: NächsterSpieler, Button2_Click, Timer1_Tick
    Dim xNeigung2 As Integer    'Bestimmt die Neigung, in die die Würfel den Tisch herunterfallen werden.
    'Von Proz: NächsterSpieler, Button2_Click, Timer1_Tick

    Dim xSchritt As Integer     'Entspricht der Anzahl der bereits vollzogenen Schritte auf der x-Achse in Bewegung
    'Von Proz: NächsterSpieler, Button2_Click, Timer1_Tick

    Dim Wurf1 As Integer        'Zufallsgenerator für die Wahl der Zahl auf dem Würfel
    'Von Proz: WurfAuswertung (Punkte), Timer1_Tick (visuell-nachvollziehbaren Vorgang d. Schüttelns bestimmen)
    Dim Wurf2 As Integer        'Zufallsgenerator für die Wahl der Zahl auf dem Würfel
    'Von Proz: WurfAuswertung (Punkte), Timer1_Tick (visuell-nachvollziehbaren Vorgang d. Schüttelns bestimmen)

    Public SpielZeit As Integer

    ''' <summary>
    ''' Indices 0 to 15 exist but only 1 to Spieler+Gegner are used, so at most 15 players in total.
    ''' </summary>
    Dim Punkte(15) As Integer    'Für das aktuelle Spiel
    'Von Proz: WurfAuswertung (Punkte zuordnen), SpielerdatenAnzeigen ('Punkte(Reihe)' benötigt)
    '         SpielAuswertung (am meisten Punkte->Ermittlung des Gewinners)

    Dim Runde As Integer

    '_______________________________________________________________________________
    Private Sub SpielZwillinge_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'VORAUSSETZUNGEN: - Eingabeformular war auszufüllen, sodass Anzahl der Spieler in beiden Formularen klar ist 

        Reihe = 0       'Zuordnung Nullwert

        SpielZeit = 0   'Zuordnung Nullwert
        ' While Gewinner is 0, the Closing handler cancels every attempt to close the window.
        Gewinner = 0    'Zuordnung Nullwert

        For i = 1 To 15
            Punkte(i) = 0   'Gemeinsammer Löschvorgang aller Punkte...                 
        Next

        ' Runde keeps its field default of 0 here, so the first pass is shown as "Runde: 0".
        NächsterSpieler()   '...und der Spielvorgang nun beginnt.
    End Sub

    '_______________________________________________________________________________
    Private Sub SpielZwillinge_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        'Diese Prozedur sperrt Schliessen des Fensters, bis feststeht, wer nun Gewinner ist                 

        If Gewinner = 0 Then 'Verhindern, dass unabsichtlich geschlossen wird u. Spielvorgang verloren geht. 
            'Gewinner wird zunächst per 'SpielAuswertung' ermittelt und dann an dieser Stelle abgerufen
            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            ' Cancelling here leaves the timers and the current throw running untouched.
            e.Cancel = True
        End If
    End Sub

    '_______________________________________________________________________________
    Sub NächsterSpieler()
        'Diese Prozedur Bewegt Spiel einen Schritt weiter und schaltet Reihe weiter.                                   RUFT AUF: 'SpielerdatenAnzeigen', 'SpielAuswertung'


        '-------------------------ROW---------------------------
        Reihe = Reihe + 1 'Beginnend mit Reihe:=1, für Spieler mit Nummer 1 = « Nächsten Spieler ankündigen »  



        '-------------------------GAME ENDE?---------------------------
        If Reihe > Spieler + Gegner Then     'Wenn dem letzten Spieler sein Zug erfolgt ist
            Reihe = 1                           'Cursor auf Reihe:= 1 stellen, für erneuten Beginn, nun im Kreis
            Runde = Runde + 1

            ' The game is evaluated on the wrap that would start round 11. The rounds shown as 0
            ' to 10 are played first.
            If Runde = 11 Then
                SpielAuswertung()
                ' This skips the display and the button, so Button2 stays disabled after the last
                ' throw.
                Exit Sub
            End If

        End If


        '-------------------------Spieler Info ANZEIGEN-----------------------------
        SpielerdatenAnzeigen()
        'Aktuellen Spieler anzeigen, denn der Zug ist zu vollziehen___________________________________________

        If Reihe <= Spieler Then  'Wenn Spieler an der Reihe ist
            Button2.Enabled = True
            ' Play time is not counted while waiting for a human click.
            Timer2.Enabled = False

        Else                     'Wenn Spielzug für Nichtspieler erreicht ist = GGSP(Maschine)
            Button2.Enabled = False   'Innerwährend des Wurfvorgangs den Button disable (also nicht verfügbar)


            '----Veranlassung der Würfel-Neigung, in die die Würfel den Tisch herunterfallen werden-----
            PictureBox1.Left = 115                                                   'RÜCKSETZUNG d.Würfel auf Ursprung...
            ' This must match the designer locations (115/262 and 153/262), which the Left formula
            ' in Timer1_Tick also assumes.
            PictureBox1.Top = 262                                                   'Darstellung Würfel
            PictureBox2.Left = 153
            PictureBox2.Top = 262

            ' With these bounds the final Left is 115+xNeigung1, between 0 and 268. 268 plus the
            ' 32-pixel die equals the 300-pixel table width. The same applies to 153+xNeigung2.
            xNeigung1 = Zufallszahl(-115, 153)      'Neigung in die die Würfel den Tisch herunterfallen werden...
            xNeigung2 = Zufallszahl(-153, 115)      '... Mögliche Bewegung ist ZUFÄLLIG   
            'Distanz die Würfel auf x Achse zurücklegen in der Bewegung                                                    
            xSchritt = 0

            ' xSchritt must be 0 before this, or the Select in Timer1_Tick never reaches Case 1.
            Timer1.Enabled = True                   'Shaking soll beginnen!
            Timer2.Enabled = True           'Timer2 startet und zählt die Spielzeit in Sekunden

        End If

    End Sub

    '_______________________________________________________________________________
    Sub SpielerdatenAnzeigen() 'Zeigt SpielerName(Reihe) in der Datenanzeige

        Label1.Text = SpielerName(Reihe)
        Label2.Text = "Runde: " & Runde              'Zeigt die aktuelle Runde
        Label3.Text = "Punkte: " & Punkte(Reihe)

    End Sub

    '_______________________________________________________________________________
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        'Bestimmt visuell nachvollziehbaren Vorgang des Schüttelns                                   RUFT AUF: 'WurfAuswertung'

        xSchritt = xSchritt + 1
        'Bewegung beginnen

        Select Case xSchritt   'Bei jedem Schritt ändert sich die Bildlage der Würfel und angezeigten Augenzahl
            ' The designer leaves Timer1 at the default 100 ms interval, so this is about 2.6 s of
            ' movement. Ticks 27 to 36 are a 1 s pause.
            Case 1 To 26     '26 Schritte: Würfel bewegen sich über den Tisch
                '--------------Bestimmung der Zahl auf Würfel__________________________________________________________
                Wurf1 = Zufallszahl(1, 6) 'Neue Augenzahl auf der Oberseite des Würfels ermitteln
                ' The faces drawn at step 26 are the ones scored. The files Material\Würfel<n>.jpg
                ' must exist next to the program, or Image.FromFile throws.
                Dim altesBild1 As Drawing.Image = PictureBox1.Image
                PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath _
                            & "\Material\Würfel" & Wurf1 & ".jpg")            'Bild von Augenzahl anzeigen (Bildfläche)
                If altesBild1 IsNot Nothing Then altesBild1.Dispose()
                '-------------Bestimmung d.Zahl auf Würfel___________________________________________________________
                Wurf2 = Zufallszahl(1, 6)
                Dim altesBild2 As Drawing.Image = PictureBox2.Image
                PictureBox2.Image = Image.FromFile(My.Application.Info.DirectoryPath _
                            & "\Material\Würfel" & Wurf2 & ".jpg")
                If altesBild2 IsNot Nothing Then altesBild2.Dispose()

                '-------------Bestimmung d. Lage nach Neigung1 + 2_____________________________________________
                PictureBox1.Top = PictureBox1.Top - 10           'Aktuelle Y-Koordinate (Top) des Würfels
                ' The slash is floating division; the result is rounded when stored into Left.
                ' Example: xNeigung1 = 52 at step 13 gives 115 + 2*13 = 141.
                PictureBox1.Left = 115 + (xNeigung1 / 26) * xSchritt 'Aktuelle X-Koordinate (Left) des Würfels                           

                ' After 26 steps die 1 ends at Top 2 (262-260) and die 2 at Top 54 (262-208).
                PictureBox2.Top = PictureBox2.Top - 8
                PictureBox2.Left = 153 + (xNeigung2 / 26) * xSchritt

            Case 37      'Nach kurzer Pause wird der Wurf ausgewertet
                ' Timer1 must be stopped before WurfAuswertung. NächsterSpieler may re-enable it
                ' at once for a machine throw, and disabling it afterwards would freeze that
                ' throw.
                Timer1.Enabled = False
                WurfAuswertung()

        End Select
    End Sub

    '_______________________________________________________________________________
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        'Der TIMER (User-Zeit) für gesamtes Spiel (unzutreffend bei Weiter-Laden)_________________________________________
        SpielZeit = SpielZeit + 1
    End Sub

    '_______________________________________________________________________________
    Sub WurfAuswertung()
        'Wertet aus, ob und wie punktet

        '----------Punkte auswerten_____________________________________
        If Wurf1 = 2 Then
            ' Each die showing 2 scores one point, so a double 2 scores two. Reihe still points to
            ' the thrower here.
            Punkte(Reihe) = Punkte(Reihe) + 1
        End If
        If Wurf2 = 2 Then
            Punkte(Reihe) = Punkte(Reihe) + 1
        End If

        NächsterSpieler()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' Disabled so a second click cannot reset xSchritt in the middle of a throw.
        Button2.Enabled = False   'Innerwährend des Wurfvorgangs den Button disable (also nicht verfügbar)


        '----Veranlassung der Würfel-Neigung, in die die Würfel den Tisch herunterfallen werden-----
        PictureBox1.Left = 115                                                   'RÜCKSETZUNG d.Würfel auf Ursprung...
        PictureBox1.Top = 262                                                   'Darstellung Würfel
        PictureBox2.Left = 153
        PictureBox2.Top = 262

        xNeigung1 = Zufallszahl(-115, 153)      'Neigung in die die Würfel den Tisch herunterfallen werden...
        xNeigung2 = Zufallszahl(-153, 115)      '... Mögliche Bewegung ist ZUFÄLLIG   
        'Distanz die Würfel auf x Achse zurücklegen in der Bewegung                                                    
        xSchritt = 0

        Timer1.Enabled = True                   'Shaking soll beginnen!
        Timer2.Enabled = True           'Timer2 startet und zählt die Spielzeit in Sekunden

    End Sub

    Sub SpielAuswertung()
        'Wertet aus, wer von allen Mitspielern am meisten Punkte hat bzw. diese Runde gewonnen hat_______________________________________________

        Dim max As Integer : Dim mp As Integer = -1
        For i = 1 To Spieler + Gegner
            ' The comparison is strict, so on a tie the lowest row wins. Starting at -1 makes row
            ' 1 win even when all players have 0 points.
            If Punkte(i) > mp Then mp = Punkte(i) : max = i
        Next

        Timer2.Enabled = False

        Reihe = max

        SpielerdatenAnzeigen()                                       'Gewinner anzeigen
        ' This must be set before Me.Close, or the Closing handler cancels the close.
        Gewinner = Reihe
        ' The round number no longer applies. SpielerdatenAnzeigen has just shown the winner's
        ' name and points.
        Label2.Text = ""
        MsgBox("Der Gewinner dieses Spiels ist: " & SpielerName(Reihe))

        Me.Close()

    End Sub
End Class
