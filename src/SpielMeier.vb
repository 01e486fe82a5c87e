Public Class SpielMeier
    '-------------------
    ' Moduleigene Daten
    '-------------------
    ' Allgemein
    Dim Reihe As Integer
    Public Spielzeit As Integer
    Public Gewinner As Integer
    Public Spieler As Integer
    Public Gegner As Integer

    ' Übergabe aus Startmenue
    Public Spielername(15) As String

    ' Würfeln
    Dim xNeigung1 As Integer ' Neigung des Würfels in der ersten Stoßrichtung
    Dim xNeigung2 As Integer ' Neigung des Würfels in der zweiten Stoßrichtung
    Dim xNeigung3 As Integer ' Neigung des Würfels in der dritten Stoßrichtung
    Dim xSchritt As Integer ' Zeiteinheit bei der Bewegung in einem einzigen Wurf
    Dim Wurf1 As Integer ' Erster Würfel
    Dim Wurf2 As Integer ' Zweiter Würfel
    Dim Wurf3 As Integer ' Dritter Würfel / Steigerung
    Dim Wurf As Integer ' Erster, zweiter oder dritter Wurf in einer Runde
    ''' <summary>
    ''' Indices 1 to 15 are used, one per seat, so Spieler plus Gegner must not exceed 15. Index 0
    ''' is never written.
    ''' </summary>
    Dim Ereignis(15) As Integer ' Ereignis

    ' Das Erreigne bezeichnet den Zustand, in dem sich der Spieler einer Reihe derzeit befindet:
    ' 0 - Tür ist zu, es ist niemand da
    ' 1 - Herr ist da
    ' 2 - Herr und Frau sind da
    ' 3 oder hoeher: Herr und Frau sind da, und es sind zusätzlich (Ereignis - 2) Kinder da

    Private Sub SpielMeier_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Ereignisse zurücksetzen
        For i As Integer = 1 To 15

            Ereignis(i) = 0

        Next

        ' Initialisierung
        Reihe = 0 ' Es darf keiner eine Reihe unter 1 habe
        Spielzeit = 0 ' Wir gehen von 0 Minuten Spielzeit aus
        Gewinner = 0 ' Es kann nur einen geben
        Wurf = 1 ' Wir starten beim ersten Wurf (von drei) in einer Runde

        'Startet das Spiel für den ersten Spieler
        NächsterSpieler()

    End Sub

    ''' <summary>
    ''' Moves to the next seat. Reihe starts at 0, so the first call gives seat 1. After the last
    ''' seat, Reihe wraps to 1 and Wurf goes up, so every seat finishes a throw before the next one
    ''' starts.
    ''' </summary>
    Sub NächsterSpieler()

        Reihe = Reihe + 1 'Runde wird hochgezählt

        ' Seats 1 to Spieler are human and the following Gegner seats are computer players.
        If Reihe > Spieler + Gegner Then
            Wurf = Wurf + 1
            Reihe = 1
        End If

        ' Auswertung nach drei Würfen
        If Wurf = 4 Then

            ' Wurf 4 means all three throws are done for every seat.
            Auswertung()


        Else
            'Überschrift und Anzeige des aktuellen Standes werden überarbeitet        
            SpielerdatenAnzeigen()

            ' Human seats wait for the button. Computer seats roll at once, and Spielzeit only
            ' counts while a computer seat is active.
            If Reihe <= Spieler Then
                Button2.Enabled = True
                Timer2.Enabled = False
            Else
                Button2.Enabled = False
                Timer2.Enabled = True
                Würfeln()
            End If

        End If

    End Sub

    Sub SpielerdatenAnzeigen()
        'Anzeige des Spielers und des Spielstandes
        Label1.Text = Spielername(Reihe)

        Select Case Ereignis(Reihe)
            Case 0
                Label2.Text = ""
            Case 1
                Label2.Text = "Herr Meier ist da."
            Case 2
                Label2.Text = "Herr Meier ist da." & vbNewLine &
                    "Frau Meier ist da."
            Case Else

                Label2.Text = "Herr Meier ist da." & vbNewLine &
                "Frau Meier ist da." & vbNewLine &
                "Und " & (Ereignis(Reihe) - 2) & "Kinder."
        End Select
    End Sub

    Sub Auswertung()
        Dim maxEreignis As Integer = 0
        Dim maxReihe As Integer = 1
        For z As Integer = 1 To Spieler + Gegner
            ' The strict comparison gives a tie to the lowest seat number.
            If Ereignis(z) > maxEreignis Then
                maxEreignis = Ereignis(z)
                maxReihe = z
            End If
        Next
        ' Gewinner must be set before Me.Close, because the Closing handler cancels while it is 0.
        Gewinner = maxReihe
        ' Gibt den Gewinner bekannt
        MsgBox("Der Gewinner dieses Spiels ist: " & Spielername(Gewinner))

        ' Das Programm wird beendet
        Me.Close()
    End Sub

    ''' <summary>
    ''' Resets position and visibility for the dice of this throw, because the animation moved them.
    ''' One die fewer is shown in each throw.
    ''' </summary>
    Sub Würfeln()

        ' Anfangsposition auf dem Spielfeld festlegen, sowie Sicht- und Betriebsbereitschaft herstellen
        Select Case Wurf

            ' Erster Wurf - alle Würfel sind im Spiel
            Case 1

                ' Platzierung des ersten Würfels
                PictureBox1.Left = 96
                PictureBox1.Top = 262

                ' Platzierung des zweiten Würfels
                PictureBox2.Left = 134
                PictureBox2.Top = 262

                ' Platzierung des dritten Würfels
                PictureBox3.Left = 172
                PictureBox3.Top = 262

                ' Alle Würfel sichtbar machen
                PictureBox1.Visible = True
                PictureBox2.Visible = True
                PictureBox3.Visible = True

                ' Zufällige Neigung eines Würfels in horizontaler Richtung bis maximal 172 Pixel nach links bzw. 172 nach rechts
                xNeigung1 = Zufallszahl(-96, 172)
                xNeigung2 = Zufallszahl(-134, 134)
                xNeigung3 = Zufallszahl(-172, 96)

                ' Zweiter Wurf - noch zwei Würfel im Spiel
            Case 2

                ' Platzierung des ersten Würfels
                PictureBox1.Left = 115
                PictureBox1.Top = 262

                ' Platzierung des zweiten Würfels
                PictureBox2.Left = 153
                PictureBox2.Top = 262

                ' Alle Würfel sichtbar machen
                PictureBox1.Visible = True
                PictureBox2.Visible = True

                ' Letzten Würfel ausblenden
                PictureBox3.Visible = False

                ' Zufällige Neigung in horizontaler Richtung bis maximal 153 bzw. 115 Pixel nach links oder rechts
                xNeigung1 = Zufallszahl(-115, 153)
                xNeigung2 = Zufallszahl(-153, 115)

                ' Dritter Wurf - Nur noch ein Würfel im Spiel verblieben
            Case 3

                ' Platzierung des ersten und einzigen verbliebenen Würfels
                PictureBox1.Left = 134
                PictureBox1.Top = 262

                ' Nur den verbliebenen Würfel verfügbar machen
                PictureBox1.Visible = True

                ' Letzten Würfel ausblenden
                PictureBox2.Visible = False
                PictureBox3.Visible = False

                ' Zufällige Neigung in horizontaler Richtung bis maximal 134 Pixel nach links oder rechts
                xNeigung1 = Zufallszahl(-134, 134)

        End Select

        ' Zufallsbewegung auslösen
        xSchritt = 0
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Disabled first so the dice cannot be started again while Timer1 is running. NächsterSpieler
    ''' enables it for the next human seat.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        'Button deaktivieren
        Button2.Enabled = False

        'Würfeln
        Würfeln()

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        xSchritt = xSchritt + 1

        Select Case Wurf

            ' Erster Wurf - alle Würfel im Spiel ***************************************************************
            Case 1

                Select Case xSchritt

                    ' During ticks 1 to 26 the dice move and show a new random face each tick. The
                    ' face drawn at tick 26 is the one that is scored. Ticks 27 to 36 only pause.
                    Case 1 To 26

                        ' Erstes generieren und anzeigen
                        Wurf1 = Zufallszahl(1, 6)
                        WürfelbildSetzen(PictureBox1, Wurf1)
                        ' After 26 steps the die rises 260 pixels, from Top 262 to 2. The second
                        ' die moves 8 per step to 54, the third 6 per step to 106.
                        PictureBox1.Top = PictureBox1.Top - 10
                        ' At tick 26, (xNeigung1 / 26) * 26 equals xNeigung1, so the die ends
                        ' exactly at 96 + xNeigung1.
                        PictureBox1.Left = CInt(96 + (xNeigung1 / 26) * xSchritt)

                        ' Zweites generieren und anzeigen
                        Wurf2 = Zufallszahl(1, 6)
                        WürfelbildSetzen(PictureBox2, Wurf2)
                        PictureBox2.Top = PictureBox2.Top - 8
                        PictureBox2.Left = CInt(134 + (xNeigung2 / 26) * xSchritt)

                        ' Drittes generieren und anzeigen
                        Wurf3 = Zufallszahl(1, 6)
                        WürfelbildSetzen(PictureBox3, Wurf3)
                        PictureBox3.Top = PictureBox3.Top - 6
                        PictureBox3.Left = CInt(172 + (xNeigung3 / 26) * xSchritt)

                    ' The timer is stopped before scoring, because scoring can start the next
                    ' computer roll, which enables Timer1 again and resets xSchritt.
                    Case 37

                        ' Timer anhalten
                        Timer1.Enabled = False

                        ' Auswertung
                        WurfAuswertung()

                End Select

                ' Zweiter Wurf - noch zwei Würfel im Spiel *********************************************************
            Case 2

                Select Case xSchritt

                    Case 1 To 26

                        ' Erstes generieren und anzeigen
                        Wurf1 = Zufallszahl(1, 6)
                        WürfelbildSetzen(PictureBox1, Wurf1)
                        PictureBox1.Top = PictureBox1.Top - 10
                        PictureBox1.Left = CInt(115 + (xNeigung1 / 26) * xSchritt)

                        ' Zweites generieren und anzeigen
                        Wurf2 = Zufallszahl(1, 6)
                        WürfelbildSetzen(PictureBox2, Wurf2)
                        PictureBox2.Top = PictureBox2.Top - 8
                        PictureBox2.Left = CInt(153 + (xNeigung2 / 26) * xSchritt)

                    Case 37

                        ' Timer anhalten
                        Timer1.Enabled = False

                        ' Auswertung
                        WurfAuswertung()

                End Select

                ' Dritter Wurf - Nur noch ein Würfel im Spiel *****************************************************
            Case 3

                Select Case xSchritt

                    Case 1 To 26

                        ' Erstes generieren und anzeigen
                        Wurf1 = Zufallszahl(1, 6)
                        WürfelbildSetzen(PictureBox1, Wurf1)
                        PictureBox1.Top = PictureBox1.Top - 10
                        PictureBox1.Left = CInt(134 + (xNeigung1 / 26) * xSchritt)

                    Case 37

                        ' Timer anhalten
                        Timer1.Enabled = False

                        ' Auswertung
                        WurfAuswertung()

                End Select

        End Select

    End Sub

    ' Lädt das Würfelbild und gibt das vorherige Bild frei
    Private Sub WürfelbildSetzen(box As PictureBox, Augen As Integer)
        BildSetzen(box, My.Application.Info.DirectoryPath & "\Material\Würfel" & Augen & ".jpg")
    End Sub

    ''' <summary>
    ''' Scores the dice of the current throw into Ereignis(Reihe) for the active seat, then hands
    ''' the turn on. Wurf1 to Wurf3 hold the faces from the last animation tick.
    ''' </summary>
    Sub WurfAuswertung()

        ' Boolean Variable für Auswahl
        Dim zaehlstandleer As Boolean
        Dim zaehlstandvoll As Boolean
        Dim Punkte As Integer
        Dim wurf1gezaehlt As Boolean
        Dim wurf2gezaehlt As Boolean
        Dim wurf3gezaehlt As Boolean
        zaehlstandleer = False
        zaehlstandvoll = False
        Punkte = 0

        ' Wurden in vorherigen Würfen die Punkte schon gezählt? Würde das hier mehrfach gezählt werden, wäre die Auswertung fehlerhaft.
        ' Deshalb werden die Punkte so oft nicht mitgezählt, wie sie schon gewertet worden sind.
        wurf1gezaehlt = False
        wurf2gezaehlt = False
        wurf3gezaehlt = False

        ' Sonderschritt: Bestimmen, ob vor diesem Wurf der Zählstand bereits leer oder voll war, ob dieser Spieler seine Punkte also
        ' schon mit einer eins oder zwei hatte
        If Ereignis(Reihe) >= 1 Then
            zaehlstandleer = True
        End If

        If Ereignis(Reihe) >= 2 Then
            zaehlstandvoll = True
        End If

        Dim alterEreignisStand As Integer
        alterEreignisStand = Ereignis(Reihe)
        ' Keeps only the children already counted, so they are not lost when the total is rebuilt.
        ' Example: Ereignis 7 gives 5 children; a 0, 1 or 2 gives 0.
        If alterEreignisStand > 2 Then
            alterEreignisStand = alterEreignisStand - 2
        Else
            alterEreignisStand = 0
        End If
        Select Case Wurf
            Case 1

                ' 1. wurf1=1, wenn Zählstand noch NICHT voll, dann ereignis=1, wenn schon voll, dann zähle "1" mit
                If Wurf1 = 1 And zaehlstandleer = False Then
                    wurf1gezaehlt = True
                    zaehlstandleer = True
                End If

                ' 1. wurf2=1, wenn Zählstand noch NICHT voll, dann ereignis=1, wenn schon voll, dann zähle "1" mit
                If Wurf2 = 1 And zaehlstandleer = False Then
                    wurf2gezaehlt = True
                    zaehlstandleer = True
                End If

                ' 1. wurf3=1, wenn Zählstand noch NICHT voll, dann ereignis=1, wenn schon voll, dann zähle "1" mit
                If Wurf3 = 1 And zaehlstandleer = False Then
                    wurf3gezaehlt = True
                    zaehlstandleer = True
                End If

                ' 2. wurf1=2, und Zählstand ist voll, dann ereignis=2+ Ereigniswurf
                If Wurf1 = 2 And zaehlstandleer = True And zaehlstandvoll = False Then
                    wurf1gezaehlt = True
                    zaehlstandvoll = True
                End If

                ' 2. wurf2=2, und Zählstand ist voll, dann ereignis=2+ Ereigniswurf
                If Wurf2 = 2 And zaehlstandleer = True And zaehlstandvoll = False Then
                    wurf2gezaehlt = True
                    zaehlstandvoll = True
                End If

                ' 2. wurf3=2, und Zählstand ist voll, dann ereignis=2+ Ereigniswurf
                If Wurf3 = 2 And zaehlstandleer = True And zaehlstandvoll = False Then
                    wurf3gezaehlt = True
                    zaehlstandvoll = True
                End If

                ' Auswertung der Punkte
                If zaehlstandleer = True And zaehlstandvoll = False Then

                    Ereignis(Reihe) = 1

                ElseIf zaehlstandleer = True And zaehlstandvoll = True Then

                    ' Zusammenrechnen der Punkte
                    If wurf1gezaehlt = False Then
                        Punkte = Punkte + Wurf1
                    End If
                    If wurf2gezaehlt = False Then
                        Punkte = Punkte + Wurf2
                    End If
                    If wurf3gezaehlt = False Then
                        Punkte = Punkte + Wurf3
                    End If

                    ' Example: Ereignis 0, throw 1,2,5 gives 2 + 0 + 5 = 7, shown as 5 children.
                    Ereignis(Reihe) = 2 + alterEreignisStand + Punkte

                End If

            Case 2

                ' 1. wurf1=1, wenn Zählstand noch NICHT voll, dann ereignis=1, wenn schon voll, dann zähle "1" mit
                If Wurf1 = 1 And zaehlstandleer = False Then
                    wurf1gezaehlt = True
                    zaehlstandleer = True
                End If

                ' 1. wurf2=1, wenn Zählstand noch NICHT voll, dann ereignis=1, wenn schon voll, dann zähle "1" mit
                If Wurf2 = 1 And zaehlstandleer = False Then
                    wurf2gezaehlt = True
                    zaehlstandleer = True
                End If

                ' 2. wurf1=2, und Zählstand ist voll, dann ereignis=2+ Ereigniswurf
                If Wurf1 = 2 And zaehlstandleer = True And zaehlstandvoll = False Then
                    wurf1gezaehlt = True
                    zaehlstandvoll = True
                End If

                ' 2. wurf2=2, und Zählstand ist voll, dann ereignis=2+ Ereigniswurf
                If Wurf2 = 2 And zaehlstandleer = True And zaehlstandvoll = False Then
                    wurf2gezaehlt = True
                    zaehlstandvoll = True
                End If

                ' Auswertung der Punkte
                If zaehlstandleer = True And zaehlstandvoll = False Then

                    Ereignis(Reihe) = 1

                ElseIf zaehlstandleer = True And zaehlstandvoll = True Then

                    ' Zusammenrechnen der Punkte
                    If wurf1gezaehlt = False Then
                        Punkte = Punkte + Wurf1
                    End If
                    If wurf2gezaehlt = False Then
                        Punkte = Punkte + Wurf2
                    End If

                    Ereignis(Reihe) = 2 + alterEreignisStand + Punkte

                End If

            Case 3

                ' 1. wurf1=1, wenn Zählstand noch NICHT voll, dann ereignis=1, wenn schon voll, dann zähle "1" mit
                If Wurf1 = 1 And zaehlstandleer = False Then
                    wurf1gezaehlt = True
                    zaehlstandleer = True
                End If

                ' 2. wurf1=2, und Zählstand ist voll, dann ereignis=2+ Ereigniswurf
                If Wurf1 = 2 And zaehlstandleer = True And zaehlstandvoll = False Then
                    wurf1gezaehlt = True
                    zaehlstandvoll = True
                End If

                ' Auswertung der Punkte
                If zaehlstandleer = True And zaehlstandvoll = False Then

                    Ereignis(Reihe) = 1

                ElseIf zaehlstandleer = True And zaehlstandvoll = True Then

                    ' Zusammenrechnen der Punkte
                    If wurf1gezaehlt = False Then
                        Punkte = Punkte + Wurf1
                    End If

                    Ereignis(Reihe) = 2 + alterEreignisStand + Punkte

                End If

        End Select

        ' Beendet den eigenen Zug
        NächsterSpieler()

    End Sub

    ''' <summary>
    ''' Timer2 runs only during computer turns, with a 1000 ms interval, so Spielzeit counts the
    ''' seconds of those turns.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick

        ' Spielzeit hochzählen (je Sekunde);
        Spielzeit = Spielzeit + 1

    End Sub

    ''' <summary>
    ''' Closing is blocked until Auswertung has set Gewinner. This also applies to the window's
    ''' close button.
    ''' </summary>
    Private Sub SpielMeier_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' Wenn noch kein Gewinner feststeht, Programm nicht beenden, sondern mit Meldung überspringen
        If Gewinner = 0 Then

            MsgBox("Das Spiel wird erst beendet, sobald ein Gewinner feststeht.")
            e.Cancel = True

        End If

    End Sub

End Class
