Public NotInheritable Class SplashScreen1


    ''' <summary>
    ''' Runs when the splash form loads; its image and layout come from the designer part.
    ''' </summary>
    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Application Info names are set from Assembly Infos
        If My.Application.Info.Title <> "" Then
        End If
    End Sub

End Class
