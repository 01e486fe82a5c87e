''' <summary>
''' Der Marathon, wie Startfenster ihn öffnet: Hauptfenster zeigt Punktestand, SpielAnzeige, die
''' Spiele, LoginForm1 und die Siegerehrung modal. Ein Timer bedient das jeweils oberste Fenster,
''' ein zweiter schließt die Meldungen (MsgBox).
''' </summary>
Public Class MarathonTests
    ''' <summary>
    ''' Was Punktestand bei jedem Erscheinen zeigt: die Spaltenköpfe, die Zeilen (erste Spalte,
    ''' dann die Zellen), den Text der Distanz und ob Button3 sichtbar ist.
    ''' </summary>
    Class Tabelle
        Public Köpfe As New List(Of String), Zeilen As New List(Of List(Of String)), Distanz As String, Siegerehrung As Boolean
    End Class

    Dim Tabellen As New List(Of Tabelle), Titel As New List(Of String), Registrierungen As Integer, Vorschauen As Integer
    ''' <summary>
    ''' Welcher Knopf von Punktestand beim n-ten Erscheinen gedrückt wird.
    ''' </summary>
    Dim Antworten As New Queue(Of String)
    ''' <summary>
    ''' Die Fenster, die bedient wurden und noch sichtbar sind.
    ''' </summary>
    Dim Bedient As New HashSet(Of Form)

    Private Shared ReadOnly Property F As Global.WürfelMarathon.My.MyProject.MyForms
        Get
            Return Global.WürfelMarathon.My.MyProject.Forms
        End Get
    End Property

    Private ReadOnly Daten As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(Hauptfenster).Assembly.Location), "data")

    Sub New()
        IO.File.WriteAllText(IO.Path.Combine(Daten, "WürfelMarathon.ini"), "[Einstellungen]" & vbCrLf)
        IO.File.WriteAllText(IO.Path.Combine(Daten, "SaveGame.ini"), "[Spielstände]" & vbCrLf & "Max=0" & vbCrLf)
    End Sub

    Function SaveGame() As String
        Return IO.File.ReadAllText(IO.Path.Combine(Daten, "SaveGame.ini"))
    End Function

    ''' <summary>
    ''' Bedient das oberste Fenster, wie ein Spieler es täte.
    ''' </summary>
    Sub Bedienen()
        Bedient.RemoveWhere(Function(f) Not f.Visible)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible OrElse Bedient.Contains(f) Then Continue For
            If TypeOf f Is Punktestand Then
                Dim p As Punktestand = f
                If Antworten.Count = 0 Then Continue For
                Bedient.Add(f)
                Dim t As New Tabelle With {.Distanz = p.GroupBox1.Text, .Siegerehrung = p.Button3.Visible}
                For Each c As ColumnHeader In p.ListView1.Columns
                    t.Köpfe.Add(c.Text)
                Next
                For Each z As ListViewItem In p.ListView1.Items
                    t.Zeilen.Add(z.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToList())
                Next
                Tabellen.Add(t)
                Select Case Antworten.Dequeue()
                    Case "Weiter" : p.Button1.PerformClick()
                    Case "Beenden" : p.Button2.PerformClick()
                    Case "Siegerehrung" : p.Button3.PerformClick()
                End Select
            ElseIf TypeOf f Is SpielAnzeige Then
                Bedient.Add(f)
                Titel.Add(CType(f, SpielAnzeige).Label1.Text)
                CType(f, SpielAnzeige).Button2.PerformClick()
            ElseIf TypeOf f Is LoginForm1 Then
                Bedient.Add(f)
                Registrierungen += 1
                CType(f, LoginForm1).Cancel.PerformClick()
            ElseIf TypeOf f Is PrintPreviewDialog Then
                ' Die Seiten entstehen, wenn die Vorschau sich zeichnet; danach Drucken, wie der
                ' Knopf der Vorschau es tut.
                Vorschauen += 1
                CType(f, PrintPreviewDialog).PrintPreviewControl.Refresh()
                CType(f, PrintPreviewDialog).Document.Print()
                f.Close()
            ElseIf TypeOf f Is AboutBox1 Then
                f.Close()
            ElseIf f.GetType().GetField("Gewinner") IsNot Nothing Then
                Beschleunigen(f)
                Klicken(f, "Würfeln")
            End If
        Next
    End Sub

    ''' <summary>
    ''' Führt Aktion aus (die erst zurückkehrt, wenn Hauptfenster schließt), während die Timer
    ''' bedienen.
    ''' </summary>
    Sub Marathon(Aktion As Action)
        Dim Wächter As New Timer With {.Interval = 10}, Bediener As New Timer With {.Interval = 10}
        AddHandler Wächter.Tick, Sub() MeldungenSchließen()
        AddHandler Bediener.Tick, Sub() Bedienen()
        Wächter.Start()
        Bediener.Start()
        Try
            Aktion()
        Finally
            Wächter.Dispose()
            Bediener.Dispose()
        End Try
    End Sub

    Sub NeuerMarathon(ParamArray Namen() As String)
        Dim s As Startfenster = F.Startfenster
        s.Show()
        s.ListBox2.Items.Clear()
        For Each n In Namen
            s.TextBox1.Text = n
            s.Button1.PerformClick()
        Next
        Marathon(Sub() s.Button2.PerformClick())
    End Sub

    <Fact> Sub NeuerMarathonZeigtMenschenUndGegnerInDerTabelle()
        Antworten.Enqueue("Beenden")
        NeuerMarathon("Anna", "Bernd")
        Dim t = Tabellen(0)
        Assert.Equal("Spiel", t.Köpfe(0))
        Assert.Equal("Anna", t.Köpfe(1))
        Assert.Equal("Bernd", t.Köpfe(2))
        Assert.InRange(t.Köpfe.Count - 1, 3, 15)
        Assert.Equal("Gegner 1", t.Köpfe(3))
        Assert.Equal(New List(Of String)(Enumerable.Repeat("0", t.Köpfe.Count - 1)), t.Zeilen.Single().Skip(1).ToList())
        Assert.False(t.Siegerehrung)
        ' Beenden speichert und zeigt Startfenster wieder, mit dem neuen Spielstand in der Liste.
        Assert.True(F.Startfenster.Visible)
        Assert.Equal(1, F.Startfenster.ListBox1.Items.Count)
        Assert.Contains("Anna Bernd Gegner 1", F.Startfenster.ListBox1.Items(0).ToString())
    End Sub

    <Fact> Sub NeuerMarathonBrauchtEinenNamen()
        F.Startfenster.Show()
        F.Startfenster.ListBox2.Items.Clear()
        Marathon(Sub() F.Startfenster.Button2.PerformClick())
        Assert.Empty(Tabellen)
        Assert.Contains("Max=0", SaveGame())
    End Sub

    <Fact> Sub NächstesSpielZeigtTitelSpieltUndZählt()
        Antworten.Enqueue("Weiter")
        Antworten.Enqueue("Beenden")
        NeuerMarathon("Anna")
        Assert.Equal({"Spiel 1" & vbCrLf & "Die verhexten Würfel"}, Titel)
        Dim t = Tabellen(1)
        Assert.Equal("Die verhexten Würfel", t.Zeilen(0)(0))
        ' Genau eine Zelle der Spielzeile nennt die Spielnummer, in der Spalte des Gewinners,
        ' und dessen Punkte sind 1.
        Dim Gewinner = t.Zeilen(0).IndexOf("1")
        Assert.True(Gewinner >= 1)
        Assert.Equal(1, t.Zeilen(0).Where(Function(z) z = "1").Count())
        Assert.Equal("1", t.Zeilen(1)(Gewinner))
        Assert.Equal("Punkte", t.Zeilen(1)(0))
        ' Die Spielzeit des Spiels steht gerundet in der Distanz und im Spielstand.
        Dim Zeit = Val(Split(SaveGame(), "Zeit=")(1))
        Assert.True(Zeit > 0)
        Assert.Equal("Zurückgelegte Distanz: " & Math.Round(Zeit / 3600, 3) & " Stunden", t.Distanz)
        Assert.Contains("Gespielt=1", SaveGame())
    End Sub

    <Fact> Sub RegistrierungNachDemErstenSpielWirdAbgewiesen()
        Antworten.Enqueue("Weiter")
        Antworten.Enqueue("Beenden")
        NeuerMarathon("Anna")
        ' Restzeit fehlt in der frischen WürfelMarathon.ini, also ist Regzeit 0.
        Assert.Equal(1, Registrierungen)
        Assert.False(F.LoginForm1.PasswortOK("geheim", "anna@example.org", 1))
        Dim l As LoginForm1 = F.LoginForm1
        l.EMailTextBox.Text = "anna@example.org"
        l.PasswordTextBox.Text = "geheim"
        l.SerieTextBox.Text = "1"
        Marathon(Sub() l.OK.PerformClick())
        Dim Ini = IO.File.ReadAllText(IO.Path.Combine(Daten, "WürfelMarathon.ini"))
        Assert.DoesNotContain("Passwort", Ini)
        ' Der Countdown beginnt neu und wird beim Schließen gespeichert.
        Assert.Contains("Restzeit=600", Ini)
    End Sub

    <Fact> Sub GespeicherterMarathonWirdWiederGeladen()
        Antworten.Enqueue("Weiter")
        Antworten.Enqueue("Beenden")
        NeuerMarathon("Anna", "Bernd")
        Dim Gespeichert = SaveGame()
        Assert.Contains("Max=1", Gespeichert)
        Antworten.Enqueue("Beenden")
        Dim s As Startfenster = F.Startfenster
        s.ListBox1.SelectedIndex = 0
        Marathon(Sub() s.Button3.PerformClick())
        ' Namen, Punkte, Tabelle, gespielte Spiele und Zeit sind dieselben wie beim Speichern.
        Assert.Equal(Tabellen(1).Köpfe, Tabellen(2).Köpfe)
        Assert.Equal(Tabellen(1).Distanz, Tabellen(2).Distanz)
        Assert.Equal(Tabellen(1).Zeilen.Count, Tabellen(2).Zeilen.Count)
        For i = 0 To Tabellen(1).Zeilen.Count - 1
            Assert.Equal(Tabellen(1).Zeilen(i), Tabellen(2).Zeilen(i))
        Next
        ' Das erneute Speichern schreibt in denselben Spielstand.
        Assert.Contains("Max=1", SaveGame())
        Assert.Contains("Tabelle=" & Split(Split(Gespeichert, "Tabelle=")(1), vbLf)(0), SaveGame())
    End Sub

    <Fact> Sub SiegerehrungDruecktEineUrkundeJeMensch()
        ' Ein Marathon mit voller Distanz: zwei Menschen, zwei Gegner, Bernd führt vor Gegner 1.
        IO.File.WriteAllText(IO.Path.Combine(Daten, "SaveGame.ini"), String.Join(vbCrLf, {
            "[Spielstände]", "Max=1", "[Spiel1]", "Gegner=2", "Spieler=2", "Zeit=151902", "Gespielt=3",
            "Datum=15.12.2026 10:00:00", "Tabelle=$&%" & New String("#"c, 124),
            "Name1=Anna", "Punkte1=1", "Name2=Bernd", "Punkte2=3", "Name3=Gegner 1", "Punkte3=2", "Name4=Gegner 2", "Punkte4=0"}))
        Antworten.Enqueue("Siegerehrung")
        Dim s As Startfenster = F.Startfenster
        s.Hide()
        s.Show()
        s.ListBox1.SelectedIndex = 0
        Dim h As Hauptfenster = F.Hauptfenster
        Dim Urkunden As Integer
        AddHandler h.PrintDocument1.PrintPage, Sub() Urkunden += 1
        Marathon(Sub() s.Button3.PerformClick())
        Assert.True(Tabellen(0).Siegerehrung)
        Assert.Equal(1, Vorschauen)
        ' Eine Seite je Mensch, in der Vorschau und im Druck: Bernd (Platz 1) und Anna (Platz 3).
        Assert.Equal(4, Urkunden)
        Dim Namen = CType(GetType(Hauptfenster).GetField("SpielerName", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(h), String())
        Assert.Equal({"Bernd", "Gegner 1", "Anna", "Gegner 2"}, Namen.Skip(1).Take(4).ToArray())
        ' Die volle Distanz speichert nicht mehr.
        Assert.DoesNotContain("Spiel2", SaveGame())
        Assert.True(s.Visible)
    End Sub
End Class
