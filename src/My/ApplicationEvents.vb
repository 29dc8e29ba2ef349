Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' The first form: the login, or, when password access is off, what the login's OK does
        ''' (the mode choice, then the main window). On first use it first writes the import
        ''' settings files parametres.xml and parametresSchema.xml.
        ''' </summary>
        Friend Function FormeDeDemarrage() As Global.System.Windows.Forms.Form
            ' Mono's settings provider saves a setting left unchanged as empty: each is set to itself first.
            For Each p As Global.System.Configuration.SettingsProperty In My.Settings.Properties
                If Not p.IsReadOnly Then My.Settings(p.Name) = My.Settings(p.Name)
            Next
            If My.Settings.PremierUtilisation Then
                ParametresEtTypes.saveParametres()
                My.Settings.PremierUtilisation = False
                My.Settings.Save()
            End If
            If My.Settings.MotDePasseDefinie Then
                Return SplashScreenDORVIMEX
            End If
            ParametresEtTypes.ModeVirement = My.Settings.Mode
            DialogChoixMode.ShowDialog()
            DialogChoixMode.TopMost = False
            Return PageAccueil
        End Function
    End Class
End Namespace
