''' <summary>
''' Keeps a list of third parties (tiers) bound to the Tiers table of DsGestionVirements, and
''' switches the form between a consultation mode and an edition mode. The account number is not
''' bound to a control. TiersBindingSource_CurrentChanged splits NumCompte into seven fields, and
''' OK_Button_Click checks them and joins them back before enregistrer writes the table through
''' TiersTableAdapter. Add, modify and delete all go through TiersBindingSource. Deleting one tiers
''' renumbers NumTiers so that it runs from 1 to the row count.
''' </summary>
Public Class ListeTiers

    'retourne le message d'erreur à afficher en cas d'erreurs de saisies
    'pour un tiers il faut que le nom, et le RIB d'un tiers soient saisis
    Private Function verifierChampsObligatoires() As String
        ' Each failed check appends its text, so an empty result means every check passed, which
        ' is what OK_Button_Click tests for.
        Dim message As String = ""
        Dim messageErreur As String
        messageErreur = " - Le nom tiers est obligatoire."
        If NomTiersTextBox.Text = "" Then
            ErrorProvider1.SetError(NomTiersTextBox, messageErreur)
            message += messageErreur + vbCrLf
        Else
            ErrorProvider1.SetError(NomTiersTextBox, "")
        End If

        ' The seven parts must have exactly 3, 3, 5, 6, 3, 2 and 2 characters, 24 in all, before
        ' verifierRib is asked about them; any short part is reported as a wrong account.
        If cmbBanque.Text.Length = 3 And cmbVille.Text.Length = 3 And txtSiege.Text.Length = 5 And txtRacine.Text.Length = 6 And txtOrdinal.Text.Length = 3 And txtCle.Text.Length = 2 And txtCleRIB.Text.Length = 2 Then
            Dim verifRib As Boolean = ParametresEtTypes.verifierRib(cmbBanque.Text, cmbVille.Text, txtSiege.Text, txtRacine.Text, txtOrdinal.Text, txtCle.Text, txtCleRIB.Text)
            If Not verifRib Then
                message += " - le Numéro du compte est erronné."
            End If
        Else
            message += " - le Numéro du compte est erronné."
            ErrorProvider1.SetError(txtCleRIB, " - le Numéro du compte est erronné.")
        End If
        Return message
    End Function

    'Actiate they View mod (disabling controls and buttons...etc)
    Public Sub modeConsultation()
        'activer les groupes de boutons
        GbActionsLot.Enabled = True
        ' DropDownList keeps the tiers number from being typed while consulting; modeEdition
        ' switches it to Simple.
        NumTiersComboBox.DropDownStyle = ComboBoxStyle.DropDownList
        GbActions.Enabled = True
        'Disable les controls de saisie
        DataGridView1.Enabled = True
        ParametresEtTypes.desActiverControles(GbTiers)
        ' OK and Cancel sit in this group, so they can only be reached in edition mode.
        GbValidation.Visible = False
        ErrorProvider1.Clear()
    End Sub

    ' Active Edit mode
    Public Sub modeEdition()
        'Désactiver les groupes de boutons
        GbActionsLot.Enabled = False
        NumTiersComboBox.DropDownStyle = ComboBoxStyle.Simple
        GbActions.Enabled = False
        ' The grid is locked so that the current row cannot change while it is being edited.
        DataGridView1.Enabled = False
        'activer les controls de saisie
        ParametresEtTypes.ActiverControles(GbTiers)
        GbValidation.Visible = True
        ErrorProvider1.Clear()
    End Sub

    Public Sub enregistrer()
        ' Validate pushes the value of the focused control into the binding, and EndEdit commits
        ' the row; both must run before Update, or the last typed value would not be sent.
        Me.Validate()
        TiersBindingSource.EndEdit()
        ' Mono's grid keeps a blank row for each AddNew and commit; a reset redraws it from the list.
        TiersBindingSource.ResetBindings(False)
        ' Update sends every added, modified and deleted row of the Tiers table to the database.
        TiersTableAdapter.Update(DsGestionVirements.Tiers)
    End Sub

    Private Sub ListeTiers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        modeConsultation()
        VilleBindingSource.DataSource = DsGestionVirements.Ville
        BanquesBindingSource.DataSource = DsGestionVirements.Banques
        ' Tiers is bound last, after the bank and city lists, so the account fields can be filled
        ' from its current row through TiersBindingSource_CurrentChanged.
        TiersBindingSource.DataSource = DsGestionVirements.Tiers
    End Sub

   'click on the add new Tier Button
    Private Sub BtnAjouter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAjouter.Click
        ' Mono's AddNew leaves Position on the row that was current, so the new row is made current.
        TiersBindingSource.Position = TiersBindingSource.IndexOf(TiersBindingSource.AddNew())
        ' The new number is the count after AddNew, so with 4 tiers the new one gets 5; this
        ' relies on the 1 to n numbering kept by BtnSupprimer_Click.
        NumTiersComboBox.Text = TiersBindingSource.Count
        TiersBindingSource.Current("NumTiers") = TiersBindingSource.Count
        ' A new row has no NumCompte, so the seven account parts are emptied by hand.
        cmbBanque.Text = ""
        cmbVille.Text = ""
        txtCle.Text = ""
        txtCleRIB.Text = ""
        txtOrdinal.Text = ""
        txtRacine.Text = ""
        txtSiege.Text = ""
        modeEdition()
    End Sub

    Private Sub btnModifier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModifier.Click
        If TiersBindingSource.Count = 0 Then
            MsgBox("la liste est vide")
            Exit Sub
        End If
        modeEdition()
    End Sub

    'click on Valider after adding or editing a Tier
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim messageErreur As String
        messageErreur = verifierChampsObligatoires()
        If messageErreur <> "" Then
            MsgBox(messageErreur, MsgBoxStyle.Exclamation, "Donneur D'ordre")
            Exit Sub
        End If

        Dim NumCompte As String
        ' The parts are joined without separators, in the order that
        ' TiersBindingSource_CurrentChanged reads back, for example 3 + 3 + 5 + 6 + 3 + 2 + 2
        ' characters giving 24.
        NumCompte = cmbBanque.Text + cmbVille.Text + txtSiege.Text + txtRacine.Text + txtOrdinal.Text + txtCle.Text + txtCleRIB.Text
        ' Set before enregistrer so that the account is written by the same Update.
        TiersBindingSource.Current("NumCompte") = NumCompte
        enregistrer()
        modeConsultation()
    End Sub

    Private Sub BtnSupprimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSupprimer.Click

        If TiersBindingSource.Count = 0 Then
            MsgBox("la liste est vide")
            Exit Sub
        End If

        Dim result As MsgBoxResult = MsgBox("Voulez vous vraiment supprimer ce Tiers.", vbCritical + MsgBoxStyle.YesNo, "Suppression de tiers")
        If result = vbYes Then
            Dim tiers As DsGestionVirements.TiersDataTable
            tiers = DsGestionVirements.Tiers
            ' The current row of the list, which a sorted grid no longer keeps in table order.
            CType(TiersBindingSource.Current, DataRowView).Row.Delete()
            ' A row marked Deleted stays in Rows until Update, so it is skipped. For example,
            ' deleting number 2 of four rows gives the old numbers 1, 3 and 4 the numbers 1, 2 and
            ' 3.
            Dim numEnregistrement As Integer = 1
            For index = 0 To tiers.Rows.Count - 1
                If tiers.Rows(index).RowState <> DataRowState.Deleted Then
                    tiers.Rows(index)("NumTiers") = numEnregistrement
                    numEnregistrement = numEnregistrement + 1
                End If
            Next
            ' One save sends both the delete and the renumbered rows.
            enregistrer()
        End If
    End Sub

    Private Sub btnSupprimerTous_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupprimerTous.Click

        If TiersBindingSource.Count = 0 Then
            MsgBox("la liste est vide")
            Exit Sub
        End If

        Dim result As MsgBoxResult = MsgBox("Voulez vous vraiment supprimer tous les tiers.", vbCritical + MsgBoxStyle.YesNo, "Suppression des tiers")
        If result = vbYes Then
            ' Clear empties the local table without marking rows Deleted, so Update alone would
            ' send no deletes; the database side is left to TiersTableAdapter.DeleteAll.
            DsGestionVirements.Tiers.Clear()
            TiersTableAdapter.DeleteAll()
            enregistrer()
            modeConsultation()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' CancelEdit discards the changes to the bound fields of the current row that were not
        ' committed.
        TiersBindingSource.CancelEdit()
        ' The account parts are not bound, so they are refilled by hand from the restored
        ' NumCompte.
        TiersBindingSource_CurrentChanged(Nothing, Nothing)
        modeConsultation()
    End Sub

    Private Sub FixNum_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbVille.KeyPress, cmbBanque.KeyPress, txtSiege.KeyPress, txtRacine.KeyPress, txtOrdinal.KeyPress, txtCle.KeyPress, txtCleRIB.KeyPress
        ' Only digits and backspace are let through.
        If Not IsNumeric(e.KeyChar) And e.KeyChar <> ControlChars.Back Then e.KeyChar = ""
    End Sub

    Private Sub FixNonNum_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If IsNumeric(e.KeyChar) Then e.KeyChar = ""
    End Sub

    ' Validate Compte RIB
    Private Sub Rib_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRacine.TextChanged, txtSiege.TextChanged, txtOrdinal.TextChanged, txtCle.TextChanged, txtCleRIB.TextChanged, cmbVille.TextChanged, cmbBanque.TextChanged
        ' Each part is compared with its own MaxLength. A part that is not full turns Tomato and
        ' ends the check, so the RIB is only checked once the part being typed is complete.
        If TypeOf sender Is System.Windows.Forms.TextBox Then
            Dim tb As System.Windows.Forms.TextBox = sender
            If tb.TextLength <> tb.MaxLength Then
                tb.BackColor = Color.Tomato
                ErrorProvider1.SetError(txtCleRIB, "Numéro de compte erronné")
                Exit Sub
            Else
                tb.BackColor = Color.White
            End If
        End If

        If TypeOf sender Is System.Windows.Forms.ComboBox Then
            Dim tb As System.Windows.Forms.ComboBox = sender
            If tb.Text.Length <> tb.MaxLength Then
                tb.BackColor = Color.Tomato
                ErrorProvider1.SetError(txtCleRIB, "Numéro de compte erronné")
                Exit Sub
            Else
                tb.BackColor = Color.White
                ' Only the combo that raised the event moves its list.
                If tb Is cmbVille AndAlso VilleBindingSource.Find("CodeVille", tb.Text) >= 0 Then
                    ' Moves the list to the typed code so that SelectedValue, and the name label,
                    ' match it. A code that is not in the list leaves the list where it is.
                    VilleBindingSource.Position = VilleBindingSource.Find("CodeVille", tb.Text)
                ElseIf tb Is cmbBanque AndAlso BanquesBindingSource.Find("CodeBanque", tb.Text) >= 0 Then
                    BanquesBindingSource.Position = BanquesBindingSource.Find("CodeBanque", tb.Text)
                End If
            End If
        End If
        ' Reached only when the part that changed is full; the whole RIB is checked again,
        ' whatever the other parts hold.
        Dim verifRib As Boolean = ParametresEtTypes.verifierRib(cmbBanque.Text, cmbVille.Text, txtSiege.Text, txtRacine.Text, txtOrdinal.Text, txtCle.Text, txtCleRIB.Text)
        If Not verifRib Then
            ErrorProvider1.SetError(txtCleRIB, "Numéro de compte erronné")
        Else
            ErrorProvider1.SetError(txtCleRIB, "")
        End If
    End Sub

    Private Sub TiersBindingSource_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TiersBindingSource.CurrentChanged
        ' Position is -1 when the list is empty, and then every part is emptied.
        If TiersBindingSource.Position >= 0 Then
            Dim NumCompte As String = ""
            Try
                ' A NumCompte that is null cannot be converted to String. It then stays empty.
                NumCompte = TiersBindingSource.Current("NumCompte")
            Catch ex As Exception
            End Try
            ' Offsets follow the layout built in OK_Button_Click: 1, 4, 7, 12, 18, 21, 23. For
            ' example, characters 12 to 17 are the racine. An empty account empties the fields.
            cmbBanque.Text = Mid(NumCompte, 1, 3)
            cmbVille.Text = Mid(NumCompte, 4, 3)
            txtSiege.Text = Mid(NumCompte, 7, 5)
            txtRacine.Text = Mid(NumCompte, 12, 6)
            txtOrdinal.Text = Mid(NumCompte, 18, 3)
            txtCle.Text = Mid(NumCompte, 21, 2)
            txtCleRIB.Text = Mid(NumCompte, 23, 2)
        Else
            cmbBanque.Text = ""
            cmbVille.Text = ""
            txtCle.Text = ""
            txtCleRIB.Text = ""
            txtOrdinal.Text = ""
            txtRacine.Text = ""
            txtSiege.Text = ""
        End If
    End Sub

    Private Sub cmbBanque_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBanque.TextChanged, cmbBanque.SelectedIndexChanged
        ' The name label is shown only when the text matches the selected item; a typed code that
        ' is not in the list leaves the label empty.
        If cmbBanque.SelectedIndex >= 0 AndAlso cmbBanque.Text = cmbBanque.GetItemText(cmbBanque.SelectedItem) Then
            lblBanque.Text = cmbBanque.SelectedValue
        Else
            lblBanque.Text = ""
        End If
    End Sub

    Private Sub cmbVille_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbVille.TextChanged, cmbVille.SelectedIndexChanged
        ' Same rule as for the bank: the label follows SelectedValue only while the text is that
        ' of the selected item.
        If cmbVille.SelectedIndex >= 0 AndAlso cmbVille.Text = cmbVille.GetItemText(cmbVille.SelectedItem) Then
            lblVille.Text = cmbVille.SelectedValue
        Else
            lblVille.Text = ""
        End If
    End Sub


    Private Sub BtnChercher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnChercher.Click
        ' The search form shares this dataset; on OK, its Tag is given to the number combo as
        ' SelectedValue.
        ChercherTiers.DsGestionVirements = DsGestionVirements
        ChercherTiers.txtCherche.Focus()
        Dim retour As MsgBoxResult = ChercherTiers.ShowDialog()
        If retour = MsgBoxResult.Ok Then
            NumTiersComboBox.SelectedValue = ChercherTiers.Tag
        End If
    End Sub

    Private Sub btnImporter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImporter.Click
        ' The import form works on the same dataset, and whatever it added is saved whatever the
        ' dialog returns.
        ImporterTiers.DsGestionVirements = DsGestionVirements
        ImporterTiers.ShowDialog()
        enregistrer()
    End Sub

    Private Sub Saisie_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IdNationalTextBox.TextChanged, NomTiersTextBox.TextChanged
        Dim tb As System.Windows.Forms.TextBox = sender
        ' The caret position is read before Text is replaced, since replacing it moves the caret.
        Dim position As Integer = tb.SelectionStart
        tb.Text = ParametresEtTypes.SansAccent(tb.Text)
        ' Replacing Text moves the caret to the start. This puts it back where it was, as
        ' SansAccent keeps the length, so typing can continue in place.
        tb.Select(position, 0)
    End Sub


End Class
