Public NotInheritable Class FrmSplash

    ''' <summary>
    ''' The designer text "Version {0}.{1:00}" uses only Major and Minor, so 2.3 shows as Version
    ''' 2.03.
    ''' </summary>
    Private Sub FrmSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set up the dialog text at runtime according to the application's assembly information.  

        ' This is where you can update the version information!
        Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build, My.Application.Info.Version.Revision)
    End Sub
End Class
