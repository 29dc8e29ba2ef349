''' <summary>
''' Gates entry with a password: OK compares a hash of the typed text with the stored one, and on a
''' match loads the saved mode, shows the mode dialog, then the home page, and closes.
''' </summary>
Public NotInheritable Class SplashScreenDORVIMEX

    Private Sub SplashScreenDORVIMEX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The label's text is a format string, so "{0}.{1}" becomes "2.3" for version 2.3.
        Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor)

        Copyright.Text = My.Application.Info.Copyright

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If ParametresEtTypes.GenerateHash(txtPass.Text).Equals(My.Settings.MotDePasse) Then
            ParametresEtTypes.ModeVirement = My.Settings.Mode
            ' ShowDialog blocks, so the home page opens only after this dialog closes.
            DialogChoixMode.ShowDialog()
            DialogChoixMode.TopMost = False
            PageAccueil.Show()
            Me.Close()
        Else
            MsgBox("mot de pass incorrect.")
        End If
    End Sub

    ''' <summary>
    ''' Cancel ends the whole process at once.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        End
    End Sub

End Class
