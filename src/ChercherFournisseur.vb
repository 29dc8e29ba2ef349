' A supplier-picking dialog binds its grid to the Fournisseur table on load and narrows rows as
' the search box changes. OK, or a double-click on a data row, returns the current row's ID in Tag
' with DialogResult OK. Both exits clear the search text and filter, so the next showing starts
' unfiltered.
Imports System.Windows.Forms
Imports System.Text.RegularExpressions

Public Class ChercherFournisseur

#Region " Montage du Formulaire "

#Region " Ok Cancel "
    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Position is -1 when the filter leaves no rows, so Current cannot be read.
        If Me.FournisseurBindingSource.Position < 0 Then
            MsgBox("Veuillez choisir un fournisseur.")
        Else
            Me.Tag = Me.FournisseurBindingSource.Current("ID")
            txtCherche.Text = ""
            Me.FournisseurBindingSource.RemoveFilter()
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        txtCherche.Text = ""
        Me.FournisseurBindingSource.RemoveFilter()
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
#End Region

#End Region

#Region " Affichage des données pour sélection "
    Private Sub ChercherFournisseur_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.FournisseurBindingSource.DataSource = Me.DsGestionVirements.Fournisseur
    End Sub


    'Recherche des noms de Fournisseur avec filtre sur le DataGridView
    Private Sub txtCherche_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txtCherche.TextChanged
        ' Brackets, * and % are wrapped in brackets to match literally, and quotes are doubled;
        ' "a%b" yields NomFournisseur Like '%a[%]b%'.
        Dim motif As String = Regex.Replace(txtCherche.Text, "[\[\]\*%]", "[$0]").Replace("'", "''")
        Me.FournisseurBindingSource.Filter = "NomFournisseur Like '%" & motif & "%'"
    End Sub
#End Region

#Region " Gestion du DataGridView "

    Private Sub FournisseurDataGridView_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
     Handles FournisseurDataGridView.CellDoubleClick

        ' RowIndex -1 is the column header, so a header double-click selects nothing.
        If (FournisseurDataGridView.SelectedRows.Count = 1) And (e.RowIndex > -1) Then
            OK_Button_Click(sender, e)
        End If

    End Sub
    Private Sub FournisseurDataGridView_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles FournisseurDataGridView.KeyPress
        ' Keys the grid does not take as input go to saisirDansRecherche with the search box.
        If Not IsInputKey(Asc(e.KeyChar)) Then
            ParametresEtTypes.saisirDansRecherche(txtCherche, e.KeyChar)
        End If
    End Sub


#End Region


    Private Sub FournisseurBindingSource_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FournisseurBindingSource.CurrentChanged
        ' Keeps OK disabled whenever filtering leaves no current row.
        OK_Button.Enabled = Me.FournisseurBindingSource.Position >= 0
    End Sub
End Class
