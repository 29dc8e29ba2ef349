''' <summary>
''' The choice of the mode: one radio button per mode offered (My.Settings.rbtnSalaire, rbtnVcom,
''' rbtnTiers); opens on ModeVirement and on OK keeps the choice in My.Settings.Mode.
''' </summary>
Public Class DialogChoixMode

    Private Sub DialogChoixMode_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rbtnSalaire.Visible = My.Settings.rbtnSalaire
        rbtnVcom.Visible = My.Settings.rbtnVcom
        rbtnTiers.Visible = My.Settings.rbtnTiers
        rbtnSalaire.Checked = ModeVirement = modeOuverture.VirementSalaire
        rbtnVcom.Checked = ModeVirement = modeOuverture.VirementVCOM
        rbtnTiers.Checked = ModeVirement = modeOuverture.VirementTiers
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If rbtnSalaire.Checked Then ModeVirement = modeOuverture.VirementSalaire
        If rbtnVcom.Checked Then ModeVirement = modeOuverture.VirementVCOM
        If rbtnTiers.Checked Then ModeVirement = modeOuverture.VirementTiers
        My.Settings.Mode = CUInt(ModeVirement)
        My.Settings.Save()
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
