Partial Public NotInheritable Class SplashScreen1

    ''' <summary>
    ''' Version.Text from the designer serves as the format string. Example: Major 1, Minor 5 shows
    ''' "Version 1.05".
    ''' </summary>
    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'Set up the dialog text at runtime according to the application's assembly information.  

        If My.Application.Info.Title <> "" Then
            ' An empty title falls back to the assembly name without its extension.
            ApplicationTitle.Text = My.Application.Info.Title
        Else
            'If the application title is missing, use the application name, without the extension
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        'Format the version information using the text set into the Version control at design time as the
        '  formatting string.  This allows for effective localization if desired.
        Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor)

        'Copyright info is always the same regardless of the version number
        Copyright.Text = My.Application.Info.Copyright
    End Sub

End Class
