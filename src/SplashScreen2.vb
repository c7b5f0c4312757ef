Option Compare Text

Partial Public NotInheritable Class SplashScreen2

    ''' <summary>
    ''' Version.Text still holds the designer format, so this runs once; for example, version 2.5
    ''' shows as "Version 2.05".
    ''' </summary>
    Private Sub SplashScreen2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '     Set up the dialog text at runtime according to the application's assembly information.  

        'Format product version.
        Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor)

        ' Copyright info
        Copyright.Text = My.Application.Info.Copyright
    End Sub

End Class
