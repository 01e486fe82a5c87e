''' <summary>
''' Spiel1000: der Spieler wählt, in welcher Reihenfolge seine drei Würfel als Zahl stehen. Zahl
''' ist der gewählte Eintrag, ohne Wahl der erste.
''' </summary>
Public Class Stellenregler
    Public Zahl As Integer

    Private Sub Stellenregler_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If ListBox1.SelectedIndex >= 0 Then
            Zahl = Val(ListBox1.SelectedItem)
        ElseIf ListBox1.Items.Count > 0 Then
            Zahl = Val(ListBox1.Items(0))
        End If
    End Sub

    Private Sub ListBox1_DoubleClick(sender As Object, e As EventArgs) Handles ListBox1.DoubleClick
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
