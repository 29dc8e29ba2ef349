''' <summary>
''' The ordering party's bank accounts (DsGestionVirements.NumComptesDonneur): add, change, remove,
''' mark one as the principal account; OK checks each account and saves them.
''' </summary>
Public Class DialogDonneurOrdre

    Private Sub DialogDonneurOrdre_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NumComptesDonneurBindingSource.DataSource = DsGestionVirements.NumComptesDonneur
        dgvComptes.Columns("ID").Visible = False
        dgvComptes.Columns("NumCompte").HeaderText = "Numéro de compte (24 chiffres)"
    End Sub

    Private Sub dgvComptes_DefaultValuesNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgvComptes.DefaultValuesNeeded
        e.Row.Cells("Principal").Value = False
    End Sub

    Private Sub dgvComptes_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvComptes.CellValueChanged
        ' Only one account is the principal one.
        If e.RowIndex >= 0 AndAlso dgvComptes.Columns(e.ColumnIndex).Name = "Principal" AndAlso True.Equals(dgvComptes.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
            For Each row As DataGridViewRow In dgvComptes.Rows
                If row.Index <> e.RowIndex AndAlso Not row.IsNewRow Then row.Cells("Principal").Value = False
            Next
        End If
    End Sub

    Private Sub dgvComptes_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvComptes.CurrentCellDirtyStateChanged
        ' A check box is committed as soon as it is clicked.
        If TypeOf dgvComptes.CurrentCell Is DataGridViewCheckBoxCell Then dgvComptes.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.Validate()
        NumComptesDonneurBindingSource.EndEdit()
        For Each row As DsGestionVirements.NumComptesDonneurRow In DsGestionVirements.NumComptesDonneur.Rows
            If row.RowState <> DataRowState.Deleted Then
                Dim numCompte As String = row("NumCompte").ToString()
                If Not (numCompte.Length = 24 AndAlso IsNumeric(numCompte) AndAlso ParametresEtTypes.verifierRib(numCompte)) Then
                    MsgBox(" - le Numéro du compte " & numCompte & " est erronné.", MsgBoxStyle.Exclamation, "Donneur D'ordre")
                    Exit Sub
                End If
            End If
        Next
        NumComptesDonneurTableAdapter.Update(DsGestionVirements.NumComptesDonneur)
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        NumComptesDonneurBindingSource.CancelEdit()
        DsGestionVirements.NumComptesDonneur.RejectChanges()
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
