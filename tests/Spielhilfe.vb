''' <summary>
''' Spielt ein Spielfenster so, wie Hauptfenster es spielt: Spieler, Gegner und Namen setzen,
''' ShowDialog, dann SpielZeit und Gewinner lesen. Ein Timer dieses Threads beantwortet die
''' Meldungen (MsgBox), kürzt die Timer des Fensters und bricht nach Frist ab.
''' </summary>
Module Spielhilfe
    Public Const Frist As Integer = 240

    ''' <summary>
    ''' Kürzt jeden Timer des Fensters auf 1 ms und schließt offene Meldungsfenster.
    ''' </summary>
    Sub Beschleunigen(Fenster As Form)
        For Each Feld In Fenster.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public)
            If Feld.FieldType Is GetType(Timer) Then
                Dim t As Timer = Feld.GetValue(Fenster)
                If t IsNot Nothing AndAlso t.Interval > 1 Then t.Interval = 1
            End If
        Next
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" Then f.Close()
        Next
    End Sub

    ''' <summary>
    ''' Zeigt Fenster modal, bis es schließt, während Helfer alle 10 ms läuft. Nach Frist Sekunden
    ''' wird Gewinner auf −1 gesetzt und das Fenster geschlossen, so dass der Test scheitert.
    ''' </summary>
    Sub Zeigen(Fenster As Object, Optional Helfer As Action = Nothing)
        Dim Start As Date = Now
        Dim Uhr As New Timer With {.Interval = 10}
        AddHandler Uhr.Tick, Sub()
                                 Beschleunigen(Fenster)
                                 If Helfer IsNot Nothing Then Helfer()
                                 If (Now - Start).TotalSeconds > Frist And Fenster.Visible Then
                                     Fenster.Gewinner = -1
                                     Fenster.Close()
                                 End If
                             End Sub
        Uhr.Start()
        Try
            Fenster.ShowDialog()
        Finally
            Uhr.Stop()
            Uhr.Dispose()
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
    ''' Spielt das Spiel mit Spieler Menschen und Gegner Computerspielern (Helfer spielt für die Menschen) und prüft, dass ein
    ''' Gewinner aus 1 bis Spieler + Gegner feststeht und SpielZeit gezählt wurde.
    ''' </summary>
    Function Spielen(Spiel As Object, Optional Spieler As Integer = 0, Optional Gegner As Integer = 3, Optional Helfer As Action = Nothing) As Object
        Spiel.Spieler = Spieler
        Spiel.Gegner = Gegner
        For i = 1 To 15
            If i <= Spieler Then Spiel.SpielerName(i) = "Mensch " & i Else Spiel.SpielerName(i) = "Gegner " & (i - Spieler)
        Next
        Zeigen(Spiel, Helfer)
        Assert.InRange(CInt(Spiel.Gewinner), 1, Spieler + Gegner)
        Assert.True(Spiel.SpielZeit >= 0)
        Spiel.Dispose()
        Return Spiel
    End Function
End Module
