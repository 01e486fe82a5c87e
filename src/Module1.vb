Module Module1
    ''' <summary>
    ''' Kurzform eines Namens für einen 42 Pixel breiten Spaltenkopf: ein Wort bis zu vier
    ''' Zeichen, sonst die Anfangsbuchstaben der Wörter, Zahlen ganz. "Gegner 12" wird "G12",
    ''' "Anna Maria" wird "AM", "Alexander" wird "Alex".
    ''' </summary>
    Public Function Kürzel(Name As String) As String
        Dim Wörter() As String = Trim(Name).Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        If Wörter.Length <= 1 Then Return Left(Trim(Name), 4)
        Dim Ergebnis As String = ""
        For Each Wort As String In Wörter
            If IsNumeric(Wort) Then Ergebnis &= Wort Else Ergebnis &= Left(Wort, 1)
        Next
        Return Left(Ergebnis, 4)
    End Function
End Module
