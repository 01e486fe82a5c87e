''' <summary>
''' SpielMäxchen: der Spieler sieht seinen Wurf und wählt die Ansage aus ListBox1. Angesagt ist
''' True, wenn er einen Eintrag gewählt und angesagt hat; sonst sagt das Spiel den nächsthöheren
''' Wert an.
''' </summary>
Public Class MäxchenDialog
    Public Angesagt As Boolean

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click, ListBox1.DoubleClick
        If ListBox1.SelectedIndex >= 0 Then
            Angesagt = True
            Me.DialogResult = DialogResult.OK
        End If
    End Sub
End Class
