''' <summary>
''' Lets the user pick an employee from a grid filtered by name and hands back that row's ID in Tag
''' with DialogResult OK. Typing in the search box, or in the grid, narrows SalarieBindingSource by
''' NomEtPrenom. OK and Cancel both clear the text and filter before closing, so a reopened dialog
''' starts with the full list.
''' </summary>
Public Class ChercherSalarie
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Position is -1 when the filter leaves no rows.
        If SalarieBindingSource.Position < 0 Then
            MsgBox("Veuillez choisir un Salarie.")
        Else
            Me.Tag = Me.SalarieBindingSource.Current("ID")
            Me.txtCherche.Text = ""
            Me.SalarieBindingSource.RemoveFilter()
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.txtCherche.Text = ""
        Me.SalarieBindingSource.RemoveFilter()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ChercherSalarie_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.SalarieBindingSource.DataSource = Me.DsGestionVirements.Salarie()
    End Sub

    Private Sub txtCherche_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCherche.TextChanged
        ' Brackets make [, ], * and % literal in the LIKE pattern, and doubling single quotes
        ' stops names with an apostrophe from breaking the filter expression.
        Dim motif As String = Replace(System.Text.RegularExpressions.Regex.Replace(Me.txtCherche.Text, "[\[\]\*%]", "[$0]"), "'", "''")
        ' For example, typing O'B gives the filter NomEtPrenom Like '%O''B%'.
        Me.SalarieBindingSource.Filter = "NomEtPrenom Like '%" & motif & "%'"
    End Sub

    Private Sub SalarieDataGridView_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles SalarieDataGridView.CellDoubleClick
        ' A RowIndex of -1 means the column header was double-clicked, which selects nothing.
        If Me.SalarieDataGridView.SelectedRows.Count = 1 And e.RowIndex > -1 Then
            OK_Button_Click(sender, e)
        End If
    End Sub

    Private Sub SalarieDataGridView_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles SalarieDataGridView.KeyPress
        ' Characters the grid does not claim as input keys are passed to the search box.
        If Not Me.IsInputKey(Asc(e.KeyChar)) Then
            ParametresEtTypes.saisirDansRecherche(Me.txtCherche, e.KeyChar)
        End If
    End Sub

    Private Sub SalarieBindingSource_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SalarieBindingSource.CurrentChanged
        ' Keeps OK disabled while the filter leaves the list empty.
        Me.OK_Button.Enabled = (SalarieBindingSource.Position >= 0)
    End Sub
End Class
