''' <summary>
''' Liest und schreibt INI-Dateien wie GetPrivateProfileString und WritePrivateProfileString, aber
''' in verwaltetem Code: Sektionen und Schlüssel werden ohne Rücksicht auf Groß- und
''' Kleinschreibung gefunden, die Datei steht in UTF-8.
''' </summary>
Public Class IniDatei
    Public Pfad As String

    ''' <summary>
    ''' Gibt den Wert von Schlüssel in Sektion zurück, höchstens Länge − 1 Zeichen, oder Standard,
    ''' wenn die Datei, die Sektion oder der Schlüssel fehlt.
    ''' </summary>
    Public Function WertLesen(Sektion As String, Schlüssel As String, Standard As String, Länge As Integer) As String
        Dim Wert As String = Standard
        Dim Zeilen() As String = ZeilenLesen()
        Dim Zeile As Integer = SchlüsselSuchen(Zeilen, Sektion, Schlüssel)
        If Zeile >= 0 Then
            Wert = Zeilen(Zeile).Substring(Zeilen(Zeile).IndexOf("=") + 1).Trim()
        End If
        If Len(Wert) > Länge - 1 Then Wert = Left(Wert, Länge - 1)
        Return Wert
    End Function

    ''' <summary>
    ''' Setzt Schlüssel in Sektion auf Wert. Fehlt die Sektion, wird sie am Ende angehängt; fehlt
    ''' die Datei, wird sie angelegt.
    ''' </summary>
    Public Sub WertSchreiben(Sektion As String, Schlüssel As String, Wert As String)
        Dim Zeilen As New List(Of String)(ZeilenLesen())
        Dim Zeile As Integer = SchlüsselSuchen(Zeilen.ToArray(), Sektion, Schlüssel)
        Dim Eintrag As String = Schlüssel & "=" & Wert
        If Zeile >= 0 Then
            Zeilen(Zeile) = Eintrag
        Else
            Dim Ende As Integer = SektionsEnde(Zeilen.ToArray(), Sektion)
            If Ende < 0 Then
                Zeilen.Add("[" & Sektion & "]")
                Zeilen.Add(Eintrag)
            Else
                Zeilen.Insert(Ende, Eintrag)
            End If
        End If
        IO.File.WriteAllLines(Pfad, Zeilen.ToArray(), New Text.UTF8Encoding(False))
    End Sub

    Private Function ZeilenLesen() As String()
        If Not IO.File.Exists(Pfad) Then Return New String() {}
        Return IO.File.ReadAllLines(Pfad, Text.Encoding.UTF8)
    End Function

    Private Shared Function IstSektion(Zeile As String, Sektion As String) As Boolean
        Return String.Equals(Zeile.Trim(), "[" & Sektion & "]", StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' Die Zeilennummer des Schlüssels in der Sektion, oder −1.
    ''' </summary>
    Private Shared Function SchlüsselSuchen(Zeilen() As String, Sektion As String, Schlüssel As String) As Integer
        Dim InSektion As Boolean = False
        For i = 0 To Zeilen.Length - 1
            Dim Zeile As String = Zeilen(i).Trim()
            If Zeile.StartsWith("[") Then
                InSektion = IstSektion(Zeile, Sektion)
            ElseIf InSektion And Zeile.Contains("=") Then
                If String.Equals(Zeile.Substring(0, Zeile.IndexOf("=")).Trim(), Schlüssel, StringComparison.OrdinalIgnoreCase) Then Return i
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Die Zeile hinter dem letzten Eintrag der Sektion, oder −1, wenn es die Sektion nicht gibt.
    ''' </summary>
    Private Shared Function SektionsEnde(Zeilen() As String, Sektion As String) As Integer
        Dim Ende As Integer = -1
        For i = 0 To Zeilen.Length - 1
            Dim Zeile As String = Zeilen(i).Trim()
            If Zeile.StartsWith("[") Then
                If Ende >= 0 Then Exit For
                If IstSektion(Zeile, Sektion) Then Ende = i + 1
            ElseIf Ende >= 0 And Zeile <> "" Then
                Ende = i + 1
            End If
        Next
        Return Ende
    End Function
End Class
