''' <summary>
''' Der erste Spieler einer Runde wählt, wie gewertet wird: OK heißt hoch, Cancel heißt tief.
''' </summary>
Public Class ChicagoDialog
End Class
