''' <summary>
''' Das Info-Fenster der Siegerehrung: Titel, Version und Copyright aus My.Application.Info,
''' wie SplashScreen1 sie liest.
''' </summary>
Public NotInheritable Class AboutBox1
    Private Sub AboutBox1_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim Titel As String = My.Application.Info.Title
        If Titel = "" Then Titel = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        Me.Text = "Info über " & Titel
        LabelProductName.Text = Titel
        LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        LabelCopyright.Text = My.Application.Info.Copyright
    End Sub
End Class
