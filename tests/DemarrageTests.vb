''' <summary>
''' Covers start-up: the mode dialog, the first-use writing of the parameter files, the way from
''' mode choice to the main window, and the password dialog's lock. The class does not inherit Base.
''' All its tests change the application's shared default settings object in place, so each one sets
''' the settings it depends on before acting.
''' </summary>
Public Class DemarrageTests
    Private ReadOnly reglages As GenerationVirements.My.MySettings = GenerationVirements.My.MySettings.Default

    <Fact>
    Public Sub ChoixModeOuvreSurLeModeCourantEtGardeLeChoix()
        ' The dialog is opened with VCOM as the current mode, to check that it preselects that
        ' mode. Choosing Tiers must then change both the running mode and the saved Mode setting.
        ParametresEtTypes.ModeVirement = modeOuverture.VirementVCOM
        Dim ouvertSurVcom As Boolean
        Ui.Repondre(Of DialogChoixMode)(Sub(d)
                                            ouvertSurVcom = d.rbtnVcom.Checked
                                            d.rbtnTiers.Checked = True
                                            d.OK_Button.PerformClick()
                                        End Sub)
        Assert.Equal(DialogResult.OK, New DialogChoixMode().ShowDialog())
        Assert.True(ouvertSurVcom)
        Assert.Equal(modeOuverture.VirementTiers, ParametresEtTypes.ModeVirement)
        Assert.Equal(CUInt(modeOuverture.VirementTiers), reglages.Mode)
    End Sub

    <Fact>
    Public Sub PremiereUtilisationEcritLesParametresPuisOuvreLaConnexion()
        Dim dossier As String = AppDomain.CurrentDomain.BaseDirectory
        ' The schema file is removed so that its re-creation can be seen.
        File.Delete(Path.Combine(dossier, "parametresSchema.xml"))
        reglages.PremierUtilisation = True
        reglages.MotDePasseDefinie = True
        ' With first use and a password both set, the start form is the splash screen. Building it
        ' writes both XML files and clears the first-use flag.
        Assert.IsType(Of SplashScreenDORVIMEX)(New GenerationVirements.My.MyApplication().FormeDeDemarrage())
        Assert.True(File.Exists(Path.Combine(dossier, "parametresSchema.xml")))
        Assert.True(File.Exists(Path.Combine(dossier, "parametres.xml")))
        Assert.False(reglages.PremierUtilisation)
    End Sub

    <Fact>
    Public Sub SansMotDePasseLeChoixDuModeMeneALaFenetrePrincipale()
        reglages.PremierUtilisation = False
        reglages.MotDePasseDefinie = False
        reglages.Mode = CUInt(modeOuverture.VirementSalaire)
        Ui.Repondre(Of DialogChoixMode)(Sub(d) d.OK_Button.PerformClick())
        Dim premiere As Form = New GenerationVirements.My.MyApplication().FormeDeDemarrage()
        ' This is restored right after the start form is built, because the other tests share the
        ' same settings object.
        reglages.MotDePasseDefinie = True
        Assert.IsType(Of PageAccueil)(premiere)
        Assert.Equal(modeOuverture.VirementSalaire, ParametresEtTypes.ModeVirement)
    End Sub
    <Fact>
    Public Sub MotDePasseSeVerrouilleAChaqueOuverture()
        reglages.MotDePasse = ParametresEtTypes.GenerateHash("")
        reglages.MotDePasseDefinie = True
        Dim d As New DialogModifierMotDePasse
        Dim deverrouille As Boolean, etat As String = Nothing
        ' On the first opening, Button1 must unlock the checkbox. Text is then typed into the
        ' current-password box before cancelling.
        Ui.Repondre(Of DialogModifierMotDePasse)(Sub(x)
                                                     x.Button1.PerformClick()
                                                     deverrouille = x.ckBMotDePassDefinie.Enabled
                                                     x.txtPassActuel.Text = "deja tape"
                                                     x.Cancel_Button.PerformClick()
                                                 End Sub)
        d.ShowDialog()
        ' On the second opening of the same instance, the dialog must be locked again and the
        ' typed text gone. The joined string checks all four states in one assertion.
        Ui.Repondre(Of DialogModifierMotDePasse)(Sub(x)
                                                     etat = x.ckBMotDePassDefinie.Enabled & "|" & x.txtPassActuel.Text & "|" & x.txtNouveauPass.Enabled & "|" & x.OK_Button.Enabled
                                                     x.Cancel_Button.PerformClick()
                                                 End Sub)
        d.ShowDialog()
        Assert.True(deverrouille)
        Assert.Equal("False||False|False", etat)
    End Sub
End Class
