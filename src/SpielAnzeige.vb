''' <summary>
''' Zeigt vor jedem Spiel seinen Titel (Label1, von Hauptfenster gesetzt). Button1 zeigt die
''' Regelseite, die Hauptfenster in RegelFenster.TabControl1 gewählt hat; Button2 startet das
''' Spiel.
''' </summary>
Public Class SpielAnzeige
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        RegelFenster.ShowDialog()
    End Sub
End Class
