''' <summary>
''' Der Sultan wählt den Trumpf. Die Knöpfe 1 bis 5 geben der Reihe nach OK, Cancel, Abort,
''' Ignore und No zurück, wie SpielSultan sie liest.
''' </summary>
Public Class TrumpfDialog
End Class
