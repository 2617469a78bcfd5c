''' <summary>
''' Fills the splash labels from the assembly information. Version.Text is used as a format string
''' whose {0}, {1} and {2} receive the major, minor and build numbers.
''' </summary>
Public NotInheritable Class SplashScreen1

    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With My.Application.Info
            ApplicationTitle.Text = .Title
            Version.Text = String.Format(Version.Text, .Version.Major, .Version.Minor, .Version.Build)
            Copyright.Text = .Copyright
        End With
    End Sub

End Class
