''' <summary>
''' Der Spieler legt den Wurf in eine der Reihen 1 bis 6 (Spiel6). Die Knöpfe geben der Reihe
''' nach Abort, OK, Ignore, No, Yes und Retry zurück; Schließen gibt Cancel, und Spiel6 legt den
''' Wurf dann in die erste freie Reihe.
''' </summary>
Public Class ReiheDialog
End Class
