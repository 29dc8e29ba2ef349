' Search dialog for picking a Tiers row: typing narrows the grid with a Like filter on NomTiers,
' and confirming stores the current row's ID in Tag with DialogResult OK. Both exits clear the
' search text and filter, so the dialog reopens unfiltered.
Imports System.Windows.Forms
Public Class ChercherTiers

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Position is -1 when the filtered list is empty.
        If Me.TiersBindingSource.Position < 0 Then
            MsgBox("Veuillez choisir un Tiers.")
        Else
            ' The caller reads the chosen ID from Tag once ShowDialog returns OK.
            Me.Tag = Me.TiersBindingSource.Current("ID")
            ' Clearing the text triggers TextChanged, which sets an empty-pattern filter;
            ' RemoveFilter then drops the filter entirely.
            Me.txtCherche.Text = ""
            Me.TiersBindingSource.RemoveFilter()
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.txtCherche.Text = ""
        Me.TiersBindingSource.RemoveFilter()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ChercherSalarie_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TiersBindingSource.DataSource = Me.DsGestionVirements.Tiers


    End Sub

    Private Sub txtCherche_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCherche.TextChanged
        ' Wildcard and bracket characters are wrapped in brackets to match literally, and quotes
        ' are doubled, so "O'Neil 50%" becomes "O''Neil 50[%]".
        Dim motif As New System.Text.StringBuilder
        For Each caractere As Char In Me.txtCherche.Text
            Select Case caractere
                Case "["c, "]"c, "*"c, "%"c
                    motif.Append("[").Append(caractere).Append("]")
                Case "'"c
                    motif.Append("''")
                Case Else
                    motif.Append(caractere)
            End Select
        Next
        Me.TiersBindingSource.Filter = "NomTiers Like '%" & motif.ToString() & "%'"
    End Sub

    Private Sub SalarieDataGridView_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles SalarieDataGridView.CellDoubleClick
        ' RowIndex -1 is the header row, so header double-clicks are ignored.
        If Me.SalarieDataGridView.SelectedRows.Count = 1 And e.RowIndex > -1 Then
            Me.OK_Button_Click(sender, e)
        End If
    End Sub

    Private Sub SalarieDataGridView_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles SalarieDataGridView.KeyPress
        ' Typed characters are passed to the search box, so typing in the grid still filters it.
        If Not Me.IsInputKey(Asc(e.KeyChar)) Then
            ParametresEtTypes.saisirDansRecherche(Me.txtCherche, e.KeyChar)
        End If
    End Sub

    Private Sub SalarieBindingSource_CurrentChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TiersBindingSource.CurrentChanged
        ' OK is disabled when no row is current, such as when the filter matches nothing.
        Me.OK_Button.Enabled = (Me.TiersBindingSource.Position >= 0)

    End Sub
End Class
