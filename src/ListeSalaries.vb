''' <summary>
''' Manages the employee list: browsing and editing rows of the Salarie table, entering each
''' employee's 24-character bank account in seven separate boxes, and saving to the database through
''' the table adapter. SalarieBindingSource_CurrentChanged splits the current row's NumCompte into
''' the boxes, and OK_Button_Click joins them back with the same widths before enregistrer writes
''' the table. Rib_Changed and the key handlers check each box as it is typed, and
''' verifierChampsObligatoires repeats the checks before saving. modeConsultation and modeEdition
''' switch between browsing and editing, and every path that leaves editing ends in
''' modeConsultation.
''' </summary>
Public Class ListeSalaries

#Region "Mise à jour de la DB"
    ''' <summary>
    ''' Returns an empty string when the form can be saved, otherwise one line per problem, which
    ''' OK_Button_Click shows as they are.
    ''' </summary>
    Private Function verifierChampsObligatoires() As String
        Dim err As String = "", item As String
        Dim res As Boolean
        'tester les controles de saisie 
        If NomEtPrenomTextBox.Text = "" Then
            item = " - Le nom et le pénom sont obligatoire."
            Me.ErrorProvider1.SetError(NomEtPrenomTextBox, item)
            err &= item + vbNewLine
        Else
            Me.ErrorProvider1.SetError(Me.NomEtPrenomTextBox, "") ' efface l 'erreur
        End If
        'tester l'existence du banque 
        If (cmbBanque.Text.Length = 3 And cmbVille.Text.Length = 3 And txtSiege.Text.Length = 5 And txtRacine.Text.Length = 6 _
            And txtOrdinal.Text.Length = 3 And txtCle.Text.Length = 2 And txtCleRIB.Text.Length = 2) Then
            res = verifierRib(cmbBanque.Text, cmbVille.Text, txtSiege.Text, txtRacine.Text, txtOrdinal.Text, txtCle.Text, txtCleRIB.Text)
            If Not (res) Then
                err &= " - le Numéro du compte est erronné."
            End If
        Else
            err &= " - le Numéro du compte est erronné."
            Me.ErrorProvider1.SetError(Me.txtCleRIB, " - le Numéro du compte est erronné.")
        End If

        Return err
    End Function

    ''' <summary>
    ''' Browsing state: the batch and row actions and the grid are usable, the account boxes are
    ''' locked, and the combo only allows picking an existing number. Markers left by an earlier
    ''' edit are cleared.
    ''' </summary>
    Public Sub modeConsultation()
        GbActionsLot.Enabled = True
        NumSalarieComboBox.DropDownStyle = ComboBoxStyle.DropDownList
        GbActions.Enabled = True
        DataGridView1.Enabled = True
        desActiverControles(GbTiers)
        GbValidation.Visible = False
        ErrorProvider1.Clear()
    End Sub
    ''' <summary>
    ''' Exact opposite of modeConsultation. It locks navigation and the grid so the current row
    ''' cannot change during an edit, unlocks the boxes and shows the OK and Cancel buttons.
    ''' </summary>
    Public Sub modeEdition()
        GbActionsLot.Enabled = False
        NumSalarieComboBox.DropDownStyle = ComboBoxStyle.Simple
        GbActions.Enabled = False
        DataGridView1.Enabled = False
        ActiverControles(GbTiers)
        GbValidation.Visible = True
        ErrorProvider1.Clear()
    End Sub

    ''' <summary>
    ''' Validate and EndEdit push pending control edits into the current DataRow before Update sends
    ''' every added, changed and deleted row. If Update throws, the message is shown and the dataset
    ''' keeps its pending changes.
    ''' </summary>
    Public Sub enregistrer()
        Dim ex As Exception
        Me.Validate()
        Me.SalarieBindingSource.EndEdit()
        ' Mono's grid keeps a blank row for each AddNew and commit; a reset redraws it from the list.
        Me.SalarieBindingSource.ResetBindings(False)
        Try
            Me.SalarieTableAdapter.Update(Me.DsGestionVirements.Salarie)
        Catch ex
            'avertir au cas ou il ya un prob 
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region " Manipulation de la vue"
    ''' <summary>
    ''' The form starts in browsing mode. It is then bound to the dataset's Ville, Banques and
    ''' Salarie tables.
    ''' </summary>
    Private Sub ListeTiers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        modeConsultation()
        Me.VilleBindingSource.DataSource = Me.DsGestionVirements.Ville
        Me.BanquesBindingSource.DataSource = Me.DsGestionVirements.Banques
        Me.SalarieBindingSource.DataSource = Me.DsGestionVirements.Salarie
    End Sub

    Private Sub BtnAjouter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAjouter.Click
        ' Mono's AddNew leaves Position on the row that was current, so the new row is made current.
        Me.SalarieBindingSource.Position = SalarieBindingSource.IndexOf(SalarieBindingSource.AddNew())
        ' After AddNew, Count includes the new row, so with 4 employees the new one gets number 5.
        ' Deletion renumbers from 1 with no gaps, so Count is the next free number.
        NumSalarieComboBox.Text = SalarieBindingSource.Count
        SalarieBindingSource.Current("NumSalarie") = SalarieBindingSource.Count
        ' The account boxes are cleared so the new employee does not inherit the previous row's
        ' account.
        Me.cmbBanque.SelectedIndex = -1
        Me.cmbVille.SelectedIndex = -1
        Me.txtCle.Text = ""
        Me.txtCleRIB.Text = ""
        Me.txtOrdinal.Text = ""
        Me.txtRacine.Text = ""
        Me.txtSiege.Text = ""
        modeEdition()
    End Sub


    Private Sub btnModifier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModifier.Click
        ' With no rows there is nothing to edit, so editing mode is not entered.
        If SalarieBindingSource.Count = 0 Then
            MsgBox("la liste est vide", MsgBoxStyle.OkOnly)
        Else
            modeEdition()

        End If

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim msg As String, Num As String
        'valider le formulaire 
        msg = verifierChampsObligatoires()
        If (msg <> "") Then
            MsgBox(msg, MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "Liste des Salariés")
        Else
            ' Seven parts of 3+3+5+6+3+2+2 characters give the 24-character NumCompte that
            ' SalarieBindingSource_CurrentChanged cuts back apart.
            Num = Me.cmbBanque.Text & Me.cmbVille.Text & Me.txtSiege.Text & Me.txtRacine.Text & Me.txtOrdinal.Text & Me.txtCle.Text & Me.txtCleRIB.Text
            SalarieBindingSource.Current("NumCompte") = Num
            enregistrer()
            modeConsultation()

        End If
    End Sub


    Private Sub BtnSupprimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSupprimer.Click
        Dim rep As MsgBoxResult
        Dim drs As DsGestionVirements.SalarieDataTable
        Dim i,j,lastindex As Integer
        If SalarieBindingSource.Count = 0 Then
            MsgBox("la liste est vide", MsgBoxStyle.OkOnly)
        Else
            rep = MsgBox("Voulez vous vraiment supprimer ce Salarié.", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo, "Suppression de salarié")
            If (rep = MsgBoxResult.Yes) Then
                drs = DsGestionVirements.Salarie
                ' The current row of the list, which a sorted grid no longer keeps in table order.
                CType(SalarieBindingSource.Current, DataRowView).Row.Delete()
                ' Surviving rows are numbered again in table order, skipping rows marked Deleted.
                ' For example, employees 1, 2 and 3 with 2 deleted become 1 and 2, so NumSalarie
                ' stays a gap-free sequence that BtnAjouter_Click relies on.
                i = 1
                lastindex = drs.Rows.Count - 1
                For j = 0 To lastindex
                    ' changer le numéro enregistrement
                    If (drs.Rows(j).RowState <> DataRowState.Deleted) Then
                        drs.Rows(j).Item("NumSalarie") = i
                        i = i + 1
                    End If
                Next
                ' mise à jour de la DB
                enregistrer()
            End If
        End If
    End Sub

    Private Sub btnSupprimerTous_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupprimerTous.Click
        Dim rep As MsgBoxResult
        If SalarieBindingSource.Count = 0 Then
            MsgBox("la liste est vide", MsgBoxStyle.OkOnly)
        Else
            rep = MsgBox("Voulez vous vraiment supprimer tous les salariés.", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo, "Suppression des salariés")
            If (rep = MsgBoxResult.Yes) Then
                ' The local rows are emptied and the adapter's DeleteAll is called. enregistrer is
                ' not used on this path.
                Me.DsGestionVirements.Salarie.Clear()
                Me.SalarieTableAdapter.DeleteAll()

                ' The account boxes are filled from code, not from the table, so they are emptied
                ' here by hand.
                Me.cmbBanque.Text = ""
                Me.cmbVille.Text = ""
                Me.txtCle.Text = ""
                Me.txtCleRIB.Text = ""
                Me.txtOrdinal.Text = ""
                Me.txtRacine.Text = ""
                Me.txtSiege.Text = ""
                modeConsultation()
            End If
        End If

    End Sub


    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' CancelEdit drops the pending changes to the current row, or the row itself if it was
        ' just added. The boxes are then refilled from whatever row is now current.
        Me.SalarieBindingSource.CancelEdit()
        SalarieBindingSource_CurrentChanged(Nothing, Nothing)
        modeConsultation()
    End Sub

#End Region

#Region "Traitement des controles de saisie"

    'impose la saisie des chiffres 
    Private Sub FixNum_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRacine.KeyPress, txtSiege.KeyPress, txtOrdinal.KeyPress, txtCleRIB.KeyPress, txtCle.KeyPress, cmbVille.KeyPress, cmbBanque.KeyPress
        ' Backspace is let through so digits can still be erased.
        If Not IsNumeric(e.KeyChar) And e.KeyChar <> ControlChars.Back Then
            e.KeyChar = ""
        End If
    End Sub

    'interdit la saisie des chiffres 
    Private Sub FixNonNum_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If IsNumeric(e.KeyChar) Then
            e.KeyChar = ""
        End If
    End Sub

    'vérifie la validité du rib, et la ville/banque choisie
    Private Sub Rib_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRacine.TextChanged, txtSiege.TextChanged, txtOrdinal.TextChanged, txtCleRIB.TextChanged, txtCle.TextChanged, cmbVille.TextChanged, cmbBanque.TextChanged
        Dim res As Boolean
        ' A text box that is shorter than its MaxLength is marked and flags the account. The check
        ' stops there, so the key is only computed once every box is full.
        If TypeOf sender Is TextBox Then
            'si compte, rib erronné marquer la case comme rouge 
            Dim txtbox As TextBox = DirectCast(sender, TextBox)
            If Not (txtbox.TextLength = txtbox.MaxLength) Then
                txtbox.BackColor = Color.Tomato
                Me.ErrorProvider1.SetError(Me.txtCleRIB, "Numéro de compte erronné")
                Exit Sub
            Else
                txtbox.BackColor = SystemColors.Window
            End If
        End If

        If TypeOf sender Is ComboBox Then
            Dim cmbBox As ComboBox = DirectCast(sender, ComboBox)

            ' Same length rule for the bank and city combos. When the length is complete, the
            ' matching lookup list is moved so its name can be displayed.
            If Not (cmbBox.Text.Length = cmbBox.MaxLength) Then
                cmbBox.BackColor = Color.Tomato
                Me.ErrorProvider1.SetError(Me.txtCleRIB, "Numéro de compte erronné")
                Exit Sub
            Else
                cmbBox.BackColor = Color.White
                'sélectionner le nom de la ville correspondante et aussi de la banque 
                If cmbBox Is cmbVille Then
                    ' Moves the city list to the row whose code matches the typed text, so
                    ' lblVille can show the matching name. An unknown code leaves the list as it is.
                    If Me.VilleBindingSource.Find("CodeVille", cmbBox.Text) >= 0 Then Me.VilleBindingSource.Position = Me.VilleBindingSource.Find("CodeVille", cmbBox.Text)
                Else
                    ' Find returns -1 for an unknown bank code, so an unknown code leaves the bank
                    ' list where it was.
                    If cmbBox Is cmbBanque And Me.BanquesBindingSource.Find("CodeBanque", cmbBox.Text) >= 0 Then
                        Me.BanquesBindingSource.Position = Me.BanquesBindingSource.Find("CodeBanque", cmbBox.Text)
                    End If

                End If
            End If
        End If

        'verifier que le Rib est correcte
        res = verifierRib(cmbBanque.Text, cmbVille.Text, txtSiege.Text, txtRacine.Text, txtOrdinal.Text, txtCle.Text, txtCleRIB.Text)
        If Not (res) Then
            Me.ErrorProvider1.SetError(Me.txtCleRIB, "Numéro de compte erronné")
        Else
            Me.ErrorProvider1.SetError(Me.txtCleRIB, "")
        End If

    End Sub

    Private Sub btnExporterFichierAgent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExporterFichierAgent.Click
        ' Opens the agent list as a child window of this form's MDI parent.
        ListeAgents.MdiParent = Me.MdiParent
        ListeAgents.Show()
    End Sub


#End Region

    Private Sub SalarieBindingSource_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SalarieBindingSource.CurrentChanged

        Dim rib As String
        ' A negative Position means the list has no current row, so every box is emptied.
        If SalarieBindingSource.Position >= 0 Then
            rib = ""
            Try
                ' On a new row NumCompte can be DBNull, and converting it to String throws. rib
                ' then stays empty.
                rib = SalarieBindingSource.Current("NumCompte")
            Catch ex As Exception
            End Try

            ' NumCompte is 24 characters: bank 1-3, city 4-6, siege 7-11, racine 12-17,
            ' ordinal 18-20, cle 21-22, cle RIB 23-24. These offsets must match the
            ' concatenation in OK_Button_Click and the MaxLength of each box. An empty account
            ' empties the boxes, so none keeps the previous employee's account.
            cmbBanque.Text = Mid(rib, 1, 3)
            cmbVille.Text = Mid(rib, 4, 3)
            txtSiege.Text = Mid(rib, 7, 5)
            txtRacine.Text = Mid(rib, 12, 6)
            txtOrdinal.Text = Mid(rib, 18, 3)
            txtCle.Text = Mid(rib, 21, 2)
            txtCleRIB.Text = Mid(rib, 23, 2)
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


    Private Sub ListeSalaries_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Writes the application's user settings when the form closes.
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Runs on both selection and typing. The name is shown only when the typed text is exactly the
    ''' selected item's text, so a partly typed or unknown code shows no bank name.
    ''' </summary>
    Private Sub cmbBanque_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBanque.SelectedIndexChanged, cmbBanque.TextChanged
        If cmbBanque.SelectedIndex >= 0 AndAlso cmbBanque.Text = cmbBanque.GetItemText(cmbBanque.SelectedItem) Then
            Me.lblBanque.Text = Me.cmbBanque.SelectedValue
        Else
            Me.lblBanque.Text = ""
        End If
    End Sub
    
    ''' <summary>
    ''' Same rule for the city name label.
    ''' </summary>
    Private Sub cmbVille_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbVille.SelectedIndexChanged, cmbVille.TextChanged
        If Me.cmbVille.SelectedIndex >= 0 AndAlso Me.cmbVille.Text = Me.cmbVille.GetItemText(Me.cmbVille.SelectedItem) Then
            Me.lblVille.Text = Me.cmbVille.SelectedValue
        Else
            Me.lblVille.Text = ""
        End If
    End Sub

    Private Sub btnImporter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImporter.Click
        ' The import dialog works on this form's dataset, so the rows it adds appear in the list
        ' and are saved by enregistrer once it closes.
        ImporterSalaries.DsGestionVirements = Me.DsGestionVirements
        ImporterSalaries.ShowDialog()
        enregistrer()
    End Sub


    Private Sub BtnChercher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnChercher.Click
        ' The search dialog shares the dataset. On OK its Tag is taken as the employee number and
        ' selected in the number combo.
        ChercherSalarie.DsGestionVirements = Me.DsGestionVirements
        ChercherSalarie.txtCherche.Focus()
        Dim res As MsgBoxResult
        res = ChercherSalarie.ShowDialog()
        If res = MsgBoxResult.Ok Then
            NumSalarieComboBox.SelectedValue = ChercherSalarie.Tag

        End If
    End Sub

    Private Sub saisie_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CINTextBox.TextChanged, MatriculeTextBox.TextChanged, NomEtPrenomTextBox.TextChanged
        Dim textbox As TextBox = CType(sender, TextBox)
        Dim position As Integer = textbox.SelectionStart
        ' SansAccent rewrites the name, CIN and matricule as they are typed.
        textbox.Text = SansAccent(textbox.Text)
        ' Rewriting Text puts the caret at the start, so it is moved back where it was (SansAccent
        ' keeps the length) to keep typing natural.
        textbox.Select(position, 0)
    End Sub
End Class
