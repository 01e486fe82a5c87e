''' <summary>
''' Der Registrierungsdialog, den Hauptfenster alle zehn Minuten Spielzeit zeigt, solange
''' WürfelMarathon.ini [Einstellungen] Passwort, E-Mail und Serie PasswortOK nicht bestehen.
''' Bestandene Angaben werden dort gespeichert; Weiterspielen schließt den Dialog.
''' </summary>
Public Class LoginForm1

    ''' <summary>
    ''' Die Passwortregel des Herstellers ist nicht zu haben: diese Prüfung weist jede Eingabe
    ''' zurück und erzeugt keinen Schlüssel.
    ''' </summary>
    Public Function PasswortOK(Passwort As String, EMail As String, Serie As Integer) As Boolean
        Return False
    End Function

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        If PasswortOK(PasswordTextBox.Text, EMailTextBox.Text, Val(SerieTextBox.Text)) Then
            Dim Ini As New IniDatei
            Ini.Pfad = My.Application.Info.DirectoryPath & "\data\WürfelMarathon.ini"
            Ini.WertSchreiben("Einstellungen", "Passwort", PasswordTextBox.Text)
            Ini.WertSchreiben("Einstellungen", "E-Mail", EMailTextBox.Text)
            Ini.WertSchreiben("Einstellungen", "Serie", Val(SerieTextBox.Text))
            Me.DialogResult = DialogResult.OK
        Else
            MsgBox("Die Registrierungsdaten sind nicht gültig.")
        End If
    End Sub
End Class
