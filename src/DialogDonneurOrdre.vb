''' <summary>
''' The ordering party's bank accounts (DsGestionVirements.NumComptesDonneur): add, change, remove,
''' mark one as the principal account; OK saves them, Cancel drops the changes.
''' </summary>
Public Class DialogDonneurOrdre

    ''' <summary>
    ''' Points the binding source at the NumComptesDonneur table of the form's data set. Nothing is
    ''' loaded here, so the grid shows whatever rows that table already holds.
    ''' </summary>
    Private Sub DialogDonneurOrdre_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NumComptesDonneurBindingSource.DataSource = DsGestionVirements.NumComptesDonneur
        ' Bound only now: under Mono, a grid bound before its BindingSource has a source shows blank cells.
        dgvComptes.DataSource = NumComptesDonneurBindingSource
    End Sub

    ''' <summary>A 24-digit account whose RIB key is right, else a message and False.</summary>
    Private Function compteValide() As Boolean
        ' AndAlso stops at the first failed test, so verifierRib only ever sees text that is
        ' exactly 24 characters long and numeric. Twenty-three digits, for example, go straight to
        ' the message.
        If txtNumCompte.TextLength = 24 AndAlso IsNumeric(txtNumCompte.Text) AndAlso ParametresEtTypes.verifierRib(txtNumCompte.Text) Then Return True
        MsgBox(" - le Numéro du compte est erronné.", MsgBoxStyle.Exclamation, "Donneur D'ordre")
        Return False
    End Function

    Private Sub btnAjouter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAjouter.Click
        If Not compteValide() Then Exit Sub
        ' The first account is the principal one.
        DsGestionVirements.NumComptesDonneur.Rows.Add(Nothing, txtNumCompte.Text, NumComptesDonneurBindingSource.Count = 0)
        ' Moving to the last position raises CurrentChanged, which copies the new row's number
        ' back into the text box.
        NumComptesDonneurBindingSource.Position = NumComptesDonneurBindingSource.Count - 1
    End Sub

    Private Sub btnModifier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModifier.Click
        ' OrElse skips validation when no row is current, so no message appears in that case.
        If NumComptesDonneurBindingSource.Current Is Nothing OrElse Not compteValide() Then Exit Sub
        NumComptesDonneurBindingSource.Current("NumCompte") = txtNumCompte.Text
        ' EndEdit commits the pending edit so the new number reaches the table before Update runs.
        NumComptesDonneurBindingSource.EndEdit()
    End Sub

    Private Sub btnSupprimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupprimer.Click
        If NumComptesDonneurBindingSource.Current IsNot Nothing Then NumComptesDonneurBindingSource.RemoveCurrent()
    End Sub

    Private Sub btnPrincipal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrincipal.Click
        If NumComptesDonneurBindingSource.Current Is Nothing Then Exit Sub
        Dim principal As DataRow = CType(NumComptesDonneurBindingSource.Current, DataRowView).Row
        ' Select() with no filter returns the rows not marked deleted, and each gets True only if
        ' it is the current row. With three accounts and the second selected, they become False,
        ' True, False.
        For Each row As DataRow In DsGestionVirements.NumComptesDonneur.Select()
            row("Principal") = row Is principal
        Next
    End Sub

    Private Sub NumComptesDonneurBindingSource_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumComptesDonneurBindingSource.CurrentChanged
        If NumComptesDonneurBindingSource.Current IsNot Nothing Then txtNumCompte.Text = NumComptesDonneurBindingSource.Current("NumCompte").ToString()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Update writes the table's added, changed and deleted rows back through the adapter.
        NumComptesDonneurTableAdapter.Update(DsGestionVirements.NumComptesDonneur)
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' RejectChanges rolls every row back to its last accepted state, which undoes the adds,
        ' edits and removals made since then.
        DsGestionVirements.NumComptesDonneur.RejectChanges()
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
