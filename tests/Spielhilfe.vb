''' <summary>
''' Spielt ein Spielfenster so, wie Hauptfenster es spielt: Spieler, Gegner und Namen setzen,
''' ShowDialog, dann SpielZeit und Gewinner lesen. Timer dieses Threads beantworten die
''' Meldungen (MsgBox), beschleunigen die Timer des Fensters und brechen nach Frist ab.
''' </summary>
Module Spielhilfe
    Public Const Frist As Integer = 600

    ''' <summary>
    ''' Kürzt jeden Timer des Fensters auf 1 ms und lässt jeden laufenden zusätzlich bis zu
    ''' dreißigmal ticken.
    ''' </summary>
    Sub Beschleunigen(Fenster As Form)
        Dim OnTick = GetType(Timer).GetMethod("OnTick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        For Each Feld In Fenster.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public)
            If Feld.FieldType Is GetType(Timer) Then
                Dim t As Timer = Feld.GetValue(Fenster)
                If t IsNot Nothing AndAlso t.Interval > 1 Then t.Interval = 1
                For i = 1 To 30
                    If t Is Nothing OrElse Not t.Enabled OrElse Not Fenster.Visible Then Exit For
                    OnTick.Invoke(t, New Object() {EventArgs.Empty})
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Schließt offene Meldungsfenster (MsgBox).
    ''' </summary>
    Sub MeldungenSchließen()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" Then f.Close()
        Next
    End Sub

    ''' <summary>
    ''' Zeigt Fenster modal, bis es schließt, während Helfer alle 10 ms läuft. Nach Frist Sekunden
    ''' wird Gewinner auf −1 gesetzt und das Fenster geschlossen, so dass der Test scheitert.
    ''' Mono lässt einen Timer nicht erneut ticken, solange sein Tick läuft: zeigt ein Tick von
    ''' Spielzug eine Meldung, schließt Wächter sie, und einen Dialog des Spiels beantwortet
    ''' Wächter mit Antworten.
    ''' </summary>
    Sub Zeigen(Fenster As Object, Optional Helfer As Action = Nothing, Optional Antworten As Action = Nothing)
        Dim Start As Date = Now
        Dim Wächter As New Timer With {.Interval = 10}
        Dim Spielzug As New Timer With {.Interval = 10}
        AddHandler Wächter.Tick, Sub()
                                     MeldungenSchließen()
                                     If Antworten IsNot Nothing Then Antworten()
                                     If (Now - Start).TotalSeconds > Frist And Fenster.Visible Then
                                         Fenster.Gewinner = -1
                                         Fenster.Close()
                                     End If
                                 End Sub
        AddHandler Spielzug.Tick, Sub()
                                      Beschleunigen(Fenster)
                                      If Helfer IsNot Nothing And Fenster.Visible Then Helfer()
                                  End Sub
        Wächter.Start()
        Spielzug.Start()
        Try
            Fenster.ShowDialog()
        Finally
            Wächter.Dispose()
            Spielzug.Dispose()
            ' Ein gescheitertes Spiel soll nicht in den nächsten Test weiterticken.
            Fenster.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Klickt den ersten sichtbaren, freigegebenen Knopf mit diesem Text, wie ein Mensch am Zug.
    ''' </summary>
    Function Klicken(Fenster As Control, Text As String) As Boolean
        For Each c As Control In Fenster.Controls
            If TypeOf c Is Button AndAlso c.Visible AndAlso c.Enabled AndAlso c.Text = Text Then
                CType(c, Button).PerformClick()
                Return True
            End If
            If c.HasChildren AndAlso Klicken(c, Text) Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Spielt das Spiel mit Spieler Menschen und Gegner Computerspielern (Helfer spielt für die
    ''' Menschen, Antworten für ihre Dialoge) und prüft, dass ein Gewinner aus 1 bis Spieler +
    ''' Gegner feststeht.
    ''' </summary>
    Function Spielen(Spiel As Object, Optional Spieler As Integer = 0, Optional Gegner As Integer = 3, Optional Helfer As Action = Nothing, Optional Antworten As Action = Nothing) As Object
        Spiel.Spieler = Spieler
        Spiel.Gegner = Gegner
        For i = 1 To 15
            If i <= Spieler Then Spiel.SpielerName(i) = "Mensch " & i Else Spiel.SpielerName(i) = "Gegner " & (i - Spieler)
        Next
        ' Wo Hauptfenster die Rangliste kürzt, sind die leeren Plätze immer ausgeschieden.
        If Spiel.GetType().GetField("Ausgeschieden") IsNot Nothing Then
            For i = Spieler + Gegner + 1 To 15
                Spiel.Ausgeschieden(i) = True
            Next
        End If
        Zeigen(Spiel, Helfer, Antworten)
        Assert.InRange(CInt(Spiel.Gewinner), 1, Spieler + Gegner)
        Assert.True(Spiel.SpielZeit >= 0)
        Return Spiel
    End Function
End Module
