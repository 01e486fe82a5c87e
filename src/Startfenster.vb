''' <summary>
''' Das Hauptformular: nimmt die Namen der menschlichen Spieler auf (ListBox2, höchstens 15) und
''' listet die gespeicherten Marathons aus data\SaveGame.ini. Button2 startet einen neuen Marathon,
''' Button3 lädt den gewählten; solange Hauptfenster offen ist, bleibt dieses Fenster verborgen.
''' </summary>
Public Class Startfenster
    ''' <summary>
    ''' Spielstände(i) ist die Nummer des Spielstands, den ListBox1.Items(i) zeigt.
    ''' </summary>
    Dim Spielstände As New List(Of Integer)

    ''' <summary>
    ''' Liest die Spielstände beim Start und jedes Mal, wenn Hauptfenster dieses Fenster wieder
    ''' zeigt, damit ein eben gespeicherter Marathon in der Liste steht.
    ''' </summary>
    Private Sub Startfenster_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then SpielständeLesen()
    End Sub

    ''' <summary>
    ''' Liest [Spielstände] Max und zeigt für jede Sektion Spiel1 bis Spiel&lt;Max&gt; Datum und
    ''' Namen.
    ''' </summary>
    Sub SpielständeLesen()
        Dim Ini As New IniDatei, Max As Integer, Eintrag As String, Name As String
        Ini.Pfad = My.Application.Info.DirectoryPath & "\data\SaveGame.ini"
        ListBox1.Items.Clear()
        Spielstände.Clear()
        Max = Val(Ini.WertLesen("Spielstände", "Max", "", 1024))
        For n = 1 To Max
            Eintrag = n & ": " & Ini.WertLesen("Spiel" & n, "Datum", "", 1024) & " –"
            For i = 1 To 15
                Name = Ini.WertLesen("Spiel" & n, "Name" & i, "", 1024)
                If Name = "" Then Exit For
                Eintrag &= " " & Name
            Next
            ListBox1.Items.Add(Eintrag)
            Spielstände.Add(n)
        Next
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Trim(TextBox1.Text) <> "" And ListBox2.Items.Count < 15 Then
            ListBox2.Items.Add(Trim(TextBox1.Text))
            TextBox1.Text = ""
        End If
        TextBox1.Focus()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If ListBox2.Items.Count = 0 Then
            MsgBox("Bitte zuerst mindestens einen Spieler eintragen.")
            Exit Sub
        End If
        MarathonÖffnen(0)
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If ListBox1.SelectedIndex < 0 Then
            MsgBox("Bitte zuerst einen gespeicherten Marathon wählen.")
            Exit Sub
        End If
        MarathonÖffnen(Spielstände(ListBox1.SelectedIndex))
    End Sub

    ''' <summary>
    ''' Öffnet Hauptfenster mit Spielstand Nummer (0 = neuer Marathon). Hauptfenster zeigt dieses
    ''' Fenster wieder, wenn es schließt.
    ''' </summary>
    Sub MarathonÖffnen(Nummer As Integer)
        Hauptfenster.SpielstandNummer = Nummer
        Me.Hide()
        Hauptfenster.Show()
    End Sub
End Class
