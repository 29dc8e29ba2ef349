''' <summary>
''' Lets the user switch password-protected access on or off and set a new password, but only after
''' the current one is verified. On load, everything is locked except the current-password field and
''' Button1. Button1 compares the GenerateHash result of the typed text with the stored MotDePasse;
''' a match unlocks the checkbox and, when a password is currently defined, the new and confirm
''' fields. The change handlers then decide when OK is enabled, and OK writes My.Settings.
''' </summary>
Public Class DialogModifierMotDePasse

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If ckBMotDePassDefinie.Checked Then
            My.Settings.MotDePasseDefinie = True
            ' OK can only be enabled while both fields are equal, so hashing the confirm field
            ' stores the same value as the new field.
            My.Settings.MotDePasse = ParametresEtTypes.GenerateHash(txtConfirmerPass.Text)
            My.Settings.Save()
            MsgBox("Accès avec mot de passe activé, mot de passe enregistré avec succès")
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Else
            ' Checked is False in this branch, so this stores False and leaves the previous hash
            ' in MotDePasse untouched.
            My.Settings.MotDePasseDefinie = ckBMotDePassDefinie.Checked
            My.Settings.Save()
            MsgBox("Accès avec mot de passe désactivé")
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DialogModifierMotDePasse_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting Checked here can raise CheckedChanged and enable the new-password fields, so the
        ' lines below must run after it to lock them again.
        ckBMotDePassDefinie.Checked =  My.Settings.MotDePasseDefinie
        txtPassActuel.Enabled = True
        txtPassActuel.Text = ""
        Button1.Enabled = True
        ckBMotDePassDefinie.Enabled = False
        txtNouveauPass.Enabled = False
        txtConfirmerPass.Enabled = False
        OK_Button.Enabled = False
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        If ParametresEtTypes.GenerateHash(txtPassActuel.Text).Equals(My.Settings.MotDePasse) Then
            txtPassActuel.Enabled = False
            Button1.Enabled = False
            ckBMotDePassDefinie.Enabled = True
            If My.Settings.MotDePasseDefinie Then
                txtNouveauPass.Enabled = True
                txtConfirmerPass.Enabled = True
            Else
                txtNouveauPass.Enabled = False
                txtConfirmerPass.Enabled = False
            End If
            
        Else
            MsgBox("mot de pass incorrect.")
        End If
        
    End Sub

    Private Sub txtNouveauPass_TextChanged(sender As Object, e As EventArgs) Handles txtNouveauPass.TextChanged, txtConfirmerPass.TextChanged
        ' For example, "abc" and "abc" enables OK, while "abc" and "ab" or two empty fields leaves
        ' it disabled.
        OK_Button.Enabled = txtNouveauPass.TextLength > 0 And txtConfirmerPass.TextLength > 0 AndAlso txtNouveauPass.Text.Equals(txtConfirmerPass.Text)
        
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles ckBMotDePassDefinie.CheckedChanged
        If ckBMotDePassDefinie.Checked Then
            txtNouveauPass.Enabled = True
            txtConfirmerPass.Enabled = True
            OK_Button.Enabled = txtNouveauPass.TextLength > 0 AndAlso txtNouveauPass.Text.Equals(txtConfirmerPass.Text)
        Else
            txtNouveauPass.Enabled = False
            txtConfirmerPass.Enabled = False
            ' Unchecking lets the user confirm that access is disabled without typing a new
            ' password.
            OK_Button.Enabled = True
        End If
    End Sub
End Class
