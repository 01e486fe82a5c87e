''' <summary>
''' Die Punktetabelle, die Hauptfenster füllt. Button1 (OK) spielt das nächste Spiel, Button2
''' und das Schließen (Cancel) beenden und speichern, Button3 (Retry) startet die Siegerehrung.
''' </summary>
Public Class Punktestand
End Class
