''' <summary>
''' Windows form for browsing, adding, editing, deleting, searching, importing and exporting
''' suppliers, bound through FournisseurBindingSource to the Fournisseur table of
''' DsGestionVirements. It switches between a read-only consultation mode and an edit mode; edits
''' are checked by verifierChampsObligatoires and written back by enregistrer. The bank account is
''' kept in NumCompte as one string. It is shown in seven separate controls that are filled by hand
''' from that string when the current row changes and joined again on OK, so the split in
''' FournisseurBindingSource_CurrentChanged and the concatenation in OK_Button_Click must stay in
''' step. Rib_Changed and verifierRib give live and final checks of that account.
''' </summary>
Public Class ListeFournisseurs


    ''' <summary>
    ''' Builds one error line per missing field and, for each field, sets or clears its
    ''' ErrorProvider mark, so marks left by an earlier check are removed once the field is filled.
    ''' An empty result means the form may be saved; OK_Button_Click depends on that. Every field is
    ''' checked even after the first error, so the message lists all problems at once.
    ''' </summary>
    Private Function verifierChampsObligatoires() As String
        Dim Messageerreur As String = ""
        Dim messageChamp As String

        If NomFournisseurTextBox.Text = "" Then
            messageChamp = " - Le nom Fournisseur est obligatoire."
            ErrorProvider1.SetError(NomFournisseurTextBox, messageChamp)
            Messageerreur += messageChamp + vbCrLf
        Else
            ErrorProvider1.SetError(NomFournisseurTextBox, "")
        End If

        ' For the masked boxes, a Text length of exactly 5 counts as not filled in; any other
        ' length, shorter or longer, passes. For example, a Text of 5 characters adds the message,
        ' while a Text of 4 or of 10 clears the mark.
        If IdNationalMaskedTextBox.Text.Length = 5 Then
            messageChamp = " - L'Identifiant National du Fournisseur est obligatoire."
            ErrorProvider1.SetError(IdNationalMaskedTextBox, messageChamp)
            Messageerreur += messageChamp + vbCrLf
        Else
            ErrorProvider1.SetError(IdNationalMaskedTextBox, "")
        End If

        If TelephoneMaskedTextBox.Text.Length = 5 Then
            messageChamp = " - Le telephone du Fournisseur est obligatoire."
            ErrorProvider1.SetError(TelephoneMaskedTextBox, messageChamp)
            Messageerreur += messageChamp + vbCrLf
        Else
            ErrorProvider1.SetError(TelephoneMaskedTextBox, "")
        End If

        If FaxMaskedTextBox.Text.Length = 5 Then
            messageChamp = " - Le Fax du Fournisseur est obligatoire."
            ErrorProvider1.SetError(FaxMaskedTextBox, messageChamp)
            Messageerreur += messageChamp + vbCrLf
        Else
            ErrorProvider1.SetError(FaxMaskedTextBox, "")
        End If

        If AdresseLigne1TextBox.Text = "" Then
            messageChamp = " - L'adresse Ligne 1 du Fournisseur est obligatoire."
            ErrorProvider1.SetError(AdresseLigne1TextBox, messageChamp)
            Messageerreur += messageChamp + vbCrLf
        Else
            ErrorProvider1.SetError(AdresseLigne1TextBox, "")
        End If

        If AdresseLigne2TextBox.Text = "" Then
            messageChamp = " - L'adresse Ligne 2 du Fournisseur est obligatoire."
            ErrorProvider1.SetError(AdresseLigne2TextBox, messageChamp)
            Messageerreur += messageChamp + vbCrLf
        Else
            ErrorProvider1.SetError(AdresseLigne2TextBox, "")
        End If

        If BanqueTextBox.Text = "" Then
            messageChamp = " - La banque du Fournisseur est obligatoire."
            ErrorProvider1.SetError(BanqueTextBox, messageChamp)
            Messageerreur += messageChamp + vbCrLf
        Else
            ErrorProvider1.SetError(BanqueTextBox, "")
        End If

        If NomMandataire1TextBox.Text = "" Then
            messageChamp = " - Le nom du premier mandataire est obligatoire."
            ErrorProvider1.SetError(NomMandataire1TextBox, messageChamp)
            Messageerreur += messageChamp + vbCrLf
        Else
            ErrorProvider1.SetError(NomMandataire1TextBox, "")
        End If

        If FonctionMandataire1TextBox.Text = "" Then
            messageChamp = " - La fonction du premier mandataire est obligatoire."
            ErrorProvider1.SetError(FonctionMandataire1TextBox, messageChamp)
            Messageerreur += messageChamp + vbCrLf
        Else
            ErrorProvider1.SetError(FonctionMandataire1TextBox, "")
        End If

        If TelMandataire1MaskedTextBox.Text.Length = 5 Then
            messageChamp = " - Le telephone du premier mandataire est obligatoire."
            ErrorProvider1.SetError(TelMandataire1MaskedTextBox, messageChamp)
            Messageerreur += messageChamp + vbCrLf
        Else
            ErrorProvider1.SetError(TelMandataire1MaskedTextBox, "")
        End If

        If EmailMandataire1TextBox.Text = "" Then
            messageChamp = " - L'Email du premier mandataire est obligatoire."
            ErrorProvider1.SetError(EmailMandataire1TextBox, messageChamp)
            Messageerreur += messageChamp + vbCrLf
        Else
            ErrorProvider1.SetError(EmailMandataire1TextBox, "")
        End If

        ' The account is checked by verifierRib only when all seven parts have their full lengths:
        ' 3+3+5+6+3+2+2 = 24 characters, the same layout that CurrentChanged reads back. If any
        ' part is short, the account is reported as wrong without calling verifierRib, and the
        ' mark is put on txtCleRIB.
        If cmbBanque.Text.Length = 3 And cmbVille.Text.Length = 3 And txtSiege.Text.Length = 5 And txtRacine.Text.Length = 6 _
            And txtOrdinal.Text.Length = 3 And txtCle.Text.Length = 2 And txtCleRIB.Text.Length = 2 Then
            'Verifier si le RIB est correct
            Dim verifRib As Boolean = ParametresEtTypes.verifierRib(cmbBanque.Text, cmbVille.Text, txtSiege.Text, txtRacine.Text, txtOrdinal.Text, txtCle.Text, txtCleRIB.Text)
            If Not verifRib Then
                Messageerreur += " - le Numéro du compte est erronné."
            End If
        Else
            'Le RIB est incomplet
            Messageerreur += " - le Numéro du compte est erronné."
            ErrorProvider1.SetError(txtCleRIB, " - le Numéro du compte est erronné.")
        End If

        Return Messageerreur
    End Function

    ''' <summary>
    ''' Read-only mode: the number combo becomes a pick list, the action groups are enabled, the
    ''' supplier fields are locked and the OK/Cancel group is hidden. It is used at load, after save
    ''' and cancel, and after deleting all suppliers.
    ''' </summary>
    Public Sub modeConsultation()
        CmbNumFournisseur.DropDownStyle = ComboBoxStyle.DropDownList
        GbActions.Enabled = True
        GbActionsLot.Enabled = True
        ParametresEtTypes.desActiverControles(GbFournisseur)
        GbValidation.Visible = False
        ErrorProvider1.Clear()
    End Sub

    ''' <summary>
    ''' Reverse of modeConsultation. The number combo becomes free text, the action groups are
    ''' locked so navigation and deletes cannot run mid-edit, and the OK/Cancel group appears.
    ''' </summary>
    Public Sub modeEdition()
        CmbNumFournisseur.DropDownStyle = ComboBoxStyle.Simple
        GbActions.Enabled = False
        GbActionsLot.Enabled = False
        ParametresEtTypes.ActiverControles(GbFournisseur)
        GbValidation.Visible = True

        ErrorProvider1.Clear()
    End Sub

    ''' <summary>
    ''' The order matters. Validate pushes pending control values into the binding, EndEdit commits
    ''' the current row into the DataTable, and Update then writes every added, changed or deleted
    ''' row to the database. Skipping EndEdit would leave the row being edited out of the update.
    ''' </summary>
    Public Sub enregistrer()
        Me.Validate()
        Me.FournisseurBindingSource.EndEdit()
        Me.FournisseurTableAdapter.Update(Me.DsGestionVirements.Fournisseur)
    End Sub

    ''' <summary>
    ''' Strips accents from every free-text field as it is typed, through
    ''' ParametresEtTypes.SansAccent.
    ''' </summary>
    Private Sub Saisie_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NomFournisseurTextBox.TextChanged, _
        BanqueTextBox.TextChanged, CapitalSocialTextBox.TextChanged, AdresseLigne1TextBox.TextChanged, _
        AdresseLigne2TextBox.TextChanged, SiegeSocialTextBox.TextChanged, NomMandataire1TextBox.TextChanged, _
        FonctionMandataire1TextBox.TextChanged, EmailMandataire1TextBox.TextChanged, CINMandataire1TextBox.TextChanged, _
        NomMandataire2TextBox.TextChanged, FonctionMandataire2TextBox.TextChanged, EmailMandataire2TextBox.TextChanged, _
        CINMandataire2TextBox.TextChanged
        Dim saisie As TextBox
        saisie = sender
        Dim position As Integer = saisie.SelectionStart

        ' Assigning Text moves the caret to the start, so it is put back where it was (SansAccent
        ' keeps the length) to keep typing in place.
        saisie.Text = ParametresEtTypes.SansAccent(saisie.Text)
        saisie.Select(position, 0)
    End Sub

    ''' <summary>
    ''' Binding sources are attached to the dataset tables here at load time. Setting
    ''' FournisseurBindingSource last makes its CurrentChanged fill the account controls once the
    ''' bank and city lists are already bound.
    ''' </summary>
    Private Sub ListeFournisseurs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under Mono, controls anchored to None in a group box move up and left on each of its layout passes, so the supplier's fields keep Top, Left.
        For Each champ As Control In GbFournisseur.Controls
            champ.Anchor = AnchorStyles.Top Or AnchorStyles.Left
        Next
        modeConsultation()
        Me.VilleBindingSource.DataSource = Me.DsGestionVirements.Ville
        Me.BanquesBindingSource.DataSource = Me.DsGestionVirements.Banques
        Me.FournisseurBindingSource.DataSource = Me.DsGestionVirements.Fournisseur
    End Sub

    Private Sub BtnAjouter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAjouter.Click
        ' Mono's AddNew leaves Position on the row that was current, so the new row is made current.
        FournisseurBindingSource.Position = FournisseurBindingSource.IndexOf(FournisseurBindingSource.AddNew())
        ' The new supplier number is the combo's item count at this point. It is written to both
        ' the combo and the row, in line with the 1-based numbering rebuilt after a delete.
        CmbNumFournisseur.Text = CmbNumFournisseur.Items.Count
        FournisseurBindingSource.Current("NumFournisseur") = CmbNumFournisseur.Items.Count
        ' The account parts are cleared so the new supplier starts with empty RIB fields, and the
        ' bank and city combos are left with no selection.
        cmbBanque.SelectedIndex = -1
        cmbVille.SelectedIndex = -1
        txtCle.Text = ""
        txtCleRIB.Text = ""
        txtOrdinal.Text = ""
        txtRacine.Text = ""
        txtSiege.Text = ""
        modeEdition()
        ErrorProvider1.Clear()

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim Messageerreur As String = verifierChampsObligatoires()

        If Messageerreur = "" Then   'Pas d'erreurs, enregistrer les données
            ' The seven parts are joined in the same order and lengths that
            ' FournisseurBindingSource_CurrentChanged splits back. For example, parts of
            ' 3,3,5,6,3,2,2 digits give a 24-character NumCompte.
            Dim RIB As String = cmbBanque.Text + cmbVille.Text + txtSiege.Text + txtRacine.Text + txtOrdinal.Text + txtCle.Text + txtCleRIB.Text

            ' NumCompte is set by hand before enregistrer, since the account parts are not written
            ' into the row any other way.
            FournisseurBindingSource.Current("NumCompte") = RIB
            enregistrer()
            modeConsultation()
        Else    'Erreurs dans la saisie
            MsgBox(Messageerreur, MsgBoxStyle.Exclamation, "Donneur D'ordre")
        End If

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        ' CancelEdit restores the current row. The account controls are not bound, so the
        ' CurrentChanged handler is called directly to refill them from the restored NumCompte; it
        ' does not use its sender or e arguments.
        FournisseurBindingSource.CancelEdit()
        FournisseurBindingSource_CurrentChanged(Nothing, Nothing)
        modeConsultation()
    End Sub

    Private Sub btnModifier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModifier.Click
        If FournisseurBindingSource.Count = 0 Then
            MsgBox("la liste est vide")
            Exit Sub
        End If
        modeEdition()

    End Sub

    ''' <summary>
    ''' Runs on every change of the current supplier. Position is -1 when the list is empty, and
    ''' then the search, export, modify and delete buttons are disabled and the account controls are
    ''' blanked.
    ''' </summary>
    Private Sub FournisseurBindingSource_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FournisseurBindingSource.CurrentChanged
        Dim actifs As Boolean = FournisseurBindingSource.Position <> -1

        BtnChercher.Enabled = actifs
        btnExporterFichierFournisseur.Enabled = actifs
        btnModifier.Enabled = actifs
        BtnSupprimer.Enabled = actifs
        btnSupprimerTous.Enabled = actifs

        If FournisseurBindingSource.Position >= 0 Then
            Dim RIB As String = ""
            ' If NumCompte cannot be read, the handler stops and the account controls keep their
            ' previous contents.
            Try
                RIB = FournisseurBindingSource.Current("NumCompte").ToString
            Catch ex As Exception
                Exit Sub
            End Try
            ' The stored NumCompte is split back into parts with 1-based Mid. Positions 1–3
            ' are banque, 4–6 ville, 7–11 siege, 12–17 racine, 18–20 ordinal, 21–22 cle and
            ' 23–24 cle RIB. This layout must match the concatenation in OK_Button_Click. An
            ' empty account empties the fields.
            cmbBanque.Text = Mid(RIB, 1, 3)
            cmbVille.Text = Mid(RIB, 4, 3)
            txtSiege.Text = Mid(RIB, 7, 5)
            txtRacine.Text = Mid(RIB, 12, 6)
            txtOrdinal.Text = Mid(RIB, 18, 3)
            txtCle.Text = Mid(RIB, 21, 2)
            txtCleRIB.Text = Mid(RIB, 23, 2)
        Else
            cmbBanque.Text = "" : cmbVille.Text = ""
            txtCle.Text = "" : txtCleRIB.Text = "" : txtOrdinal.Text = "" : txtRacine.Text = "" : txtSiege.Text = ""
        End If
    End Sub

    Private Sub BtnSupprimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSupprimer.Click
        If FournisseurBindingSource.Count = 0 Then
            MsgBox("la liste est vide")
            Exit Sub
        End If

        Dim ReponseMessageBox As MsgBoxResult = MsgBox("Voulez vous vraiment supprimer ce fournisseur, cette action supprimera tous les virements vers ce fournisseur.", MsgBoxStyle.YesNo Or _
                            MsgBoxStyle.Critical, "Suppression de fournisseur")

        If ReponseMessageBox = vbYes Then
            Dim dt As DsGestionVirements.FournisseurDataTable = DsGestionVirements.Fournisseur
            ' Marks the row at the binding position as Deleted. It stays in the table until
            ' enregistrer sends it to the database.
            dt.Rows.Item(FournisseurBindingSource.Position).Delete() 'Supprimer l'element 

            ' Renumbers the remaining suppliers 1, 2, 3… in table order, skipping Deleted rows,
            ' which cannot be written to. For example, with suppliers 1, 2 and 3, deleting 2
            ' leaves 1 and 2. enregistrer then saves both the deletion and the new numbers.
            Dim num As Integer = 1
            For i As Integer = 0 To dt.Rows.Count - 1   ' Re-calculer l'ID
                If dt.Rows.Item(i).RowState <> DataRowState.Deleted Then
                    dt.Rows.Item(i).Item("NumFournisseur") = num
                    num += 1
                End If
            Next
            enregistrer()
        End If
    End Sub

    Private Sub btnSupprimerTous_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupprimerTous.Click
        If FournisseurBindingSource.Count = 0 Then
            MsgBox("la liste est vide")
            Exit Sub
        End If

        Dim ReponseMessageBox As MsgBoxResult = MsgBox("Voulez vous vraiment supprimer Tous les fournisseurs, cette action supprimera tous les virements fournisseur (VCOM).", MsgBoxStyle.YesNo Or _
                            MsgBoxStyle.Critical, "Suppression des fournisseurs")

        If ReponseMessageBox = vbYes Then
            ' Clear removes the rows from the local table without marking them Deleted, so Update
            ' would not delete them. DeleteAll removes them from the database directly instead.
            Me.DsGestionVirements.Fournisseur.Clear()
            FournisseurTableAdapter.DeleteAll()

            ' The account controls are not bound, so they are blanked by hand here.
            cmbBanque.Text = "" : cmbVille.Text = "" : txtCle.Text = "" : txtCleRIB.Text = "" : txtOrdinal.Text = "" : txtRacine.Text = "" : txtSiege.Text = ""
            modeConsultation()
            ErrorProvider1.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Live check of the account while it is typed. A part whose length differs from its control's
    ''' MaxLength turns red, marks txtCleRIB and stops there. Only when the changed part is complete
    ''' does the whole account go through verifierRib, which sets or clears the mark.
    ''' </summary>
    Private Sub Rib_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSiege.TextChanged, _
        txtRacine.TextChanged, txtCle.TextChanged, txtCleRIB.TextChanged, txtOrdinal.TextChanged, cmbBanque.TextChanged, cmbVille.TextChanged

        If TypeOf sender Is TextBox Then
            Dim saisie As TextBox
            saisie = sender
            If saisie.TextLength <> saisie.MaxLength Then
                saisie.BackColor = Color.Tomato
                ErrorProvider1.SetError(txtCleRIB, "Numéro de compte erronné")
                Exit Sub
            Else
                saisie.BackColor = Color.White
            End If
        End If

        If TypeOf sender Is ComboBox Then
            Dim saisie As ComboBox
            saisie = sender

            If saisie.Text.Length <> saisie.MaxLength Then
                saisie.BackColor = Color.Tomato
                ErrorProvider1.SetError(txtCleRIB, "Numéro de compte erronné")
                Exit Sub
            Else
                saisie.BackColor = Color.White

                ' Only the city and bank combos move their lookup lists. Find returns -1 for an
                ' unknown code, and the Position is not changed then.
                If saisie Is cmbVille AndAlso VilleBindingSource.Find("CodeVille", saisie.Text) >= 0 Then
                    ' The matching Ville row is selected so that lblVille, bound to NomVille,
                    ' shows the city name for the typed code. An unknown code leaves the list as it is.
                    VilleBindingSource.Position = VilleBindingSource.Find("CodeVille", saisie.Text)
                ElseIf saisie Is cmbBanque AndAlso BanquesBindingSource.Find("CodeBanque", saisie.Text) >= 0 Then
                    BanquesBindingSource.Position = BanquesBindingSource.Find("CodeBanque", saisie.Text)
                End If
            End If
        End If
        Dim verifRib As Boolean = ParametresEtTypes.verifierRib(cmbBanque.Text, cmbVille.Text, txtSiege.Text, txtRacine.Text, txtOrdinal.Text, txtCle.Text, txtCleRIB.Text)
        If Not verifRib Then
            ErrorProvider1.SetError(txtCleRIB, "Numéro de compte erronné")
        Else
            ErrorProvider1.SetError(txtCleRIB, "")
        End If
    End Sub

    ''' <summary>
    ''' Numeric-only fields, which include every account part and the share capital. Digits and
    ''' Backspace pass; any other key has its KeyChar overwritten.
    ''' </summary>
    Private Sub FixNum_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CapitalSocialTextBox.KeyPress, _
        txtSiege.KeyPress, txtRacine.KeyPress, txtCle.KeyPress, txtCleRIB.KeyPress, txtOrdinal.KeyPress, cmbBanque.KeyPress, cmbVille.KeyPress
        'Eviter toutes autres values que les chiffres,ou la touche effacer 
        If Not IsNumeric(e.KeyChar) And e.KeyChar <> ControlChars.Back Then
            e.KeyChar = ""
        End If
    End Sub

    ''' <summary>
    ''' Name, function and head-office fields refuse digits; every other key passes.
    ''' </summary>
    Private Sub FixNonNum_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles NomMandataire1TextBox.KeyPress, _
        FonctionMandataire1TextBox.KeyPress, NomMandataire2TextBox.KeyPress, FonctionMandataire2TextBox.KeyPress, _
        SiegeSocialTextBox.KeyPress

        'Eviter la saisie des chiffres
        If IsNumeric(e.KeyChar) Then
            e.KeyChar = ""
        End If
    End Sub


    ''' <summary>
    ''' Copies the selected bank's value into the Banque field, so picking a bank code also fills
    ''' the bank name that verifierChampsObligatoires requires.
    ''' </summary>
    Private Sub cmbBanque_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBanque.SelectedIndexChanged
        BanqueTextBox.Text = cmbBanque.SelectedValue
    End Sub

    ''' <summary>
    ''' The search dialog works on this form's dataset. When it is closed with OK, its Tag holds the
    ''' value of the chosen supplier, and that value is selected in the number combo.
    ''' </summary>
    Private Sub BtnChercher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnChercher.Click
        ChercherFournisseur.DsGestionVirements = Me.DsGestionVirements
        ChercherFournisseur.txtCherche.Focus()

        Dim retour As MsgBoxResult = ChercherFournisseur.ShowDialog()
        If retour = MsgBoxResult.Ok Then
            CmbNumFournisseur.SelectedValue = ChercherFournisseur.Tag
        End If
    End Sub

    Private Sub btnExporterFichierFournisseur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExporterFichierFournisseur.Click
        If FournisseurBindingSource.Count = 0 Then
            MsgBox("la liste est vide")
            Exit Sub
        End If
        'On teste s'il ya un numero de compte principale d'un donneur d'ordre

        Dim queries As New DsGestionVirementsTableAdapters.QueriesTableAdapter
        ' Export needs the ordering party's main account, because parts of it name the file and
        ' open every line. Without it the user is sent to DialogDonneurOrdre and the export stops.
        Dim NumCompteDonneur As String = queries.GetNumCompteDonneur
        If String.IsNullOrEmpty(NumCompteDonneur) Then
            MsgBox("Veuillez spécifier le numéro de compte principale du donneur d'ordre", MsgBoxStyle.Exclamation, "Génération du fichier fournisseurs")
            DialogDonneurOrdre.DsGestionVirements = PageAccueil.DsGestionVirements
            DialogDonneurOrdre.ShowDialog()
            Exit Sub
        End If

        ' The suggested name takes characters 7–11 and 12–17 of the ordering party's account, the
        ' siege and racine parts in the 24-character layout, then "_FOUR_" and the date as eight
        ' digits, year, month, day.
        Dim tempNomFichierExport As String = Mid(NumCompteDonneur, 7, 5) + Mid(NumCompteDonneur, 12, 6) + "_FOUR_" + Format(Date.Now, "yyyyMMdd")
        ExportSaveFileDialog.FileName = tempNomFichierExport
        ExportSaveFileDialog.ShowDialog()

        ' The file is written only when the name returned by the dialog differs from the suggested
        ' one; keeping the suggested name, or closing the dialog without a new name, writes
        ' nothing.
        If tempNomFichierExport <> ExportSaveFileDialog.FileName Then
            tempNomFichierExport = ExportSaveFileDialog.FileName
            Dim fichier As New IO.FileStream(tempNomFichierExport, IO.FileMode.Create)
            Dim Ecriture As New IO.StreamWriter(fichier)
            Dim dtFournisseurs As DsGestionVirements.FournisseurDataTable = Me.DsGestionVirements.Fournisseur
            ' One line per row of the Fournisseur table. Every field ends with ";". NumCompte is
            ' followed by ";;;", which leaves two empty fields before the first agent's details.
            For i As Integer = 0 To dtFournisseurs.Rows.Count - 1
                Ecriture.Write(Mid(NumCompteDonneur, 7, 5) + ";")
                Ecriture.Write(Mid(NumCompteDonneur, 12, 6) + ";")
                Ecriture.Write(dtFournisseurs.Rows(i)("IDNational") & ";")
                Ecriture.Write(dtFournisseurs.Rows(i)("NomFournisseur") & ";")
                Ecriture.Write(dtFournisseurs.Rows(i)("IDNational") & ";")
                Ecriture.Write(dtFournisseurs.Rows(i)("SiegeSocial") & ";")
                Ecriture.Write(dtFournisseurs.Rows(i)("CapitalSocial") & ";")
                Ecriture.Write(dtFournisseurs.Rows(i)("Telephone") & ";")
                Ecriture.Write(dtFournisseurs.Rows(i)("Fax") & ";")
                Ecriture.Write(dtFournisseurs.Rows(i)("AdresseLigne1") & ";")
                Ecriture.Write(dtFournisseurs.Rows(i)("AdresseLigne2") & ";")
                Ecriture.Write(dtFournisseurs.Rows(i)("Banque") & ";")
                Ecriture.Write(dtFournisseurs.Rows(i)("NumCompte") & ";;;")
                Ecriture.Write(dtFournisseurs.Rows(i)("NomMandataire1") & ";")
                Ecriture.Write(dtFournisseurs.Rows(i)("FonctionMandataire1") & ";")
                Ecriture.Write(dtFournisseurs.Rows(i)("CINMandataire1") & ";")
                Ecriture.Write(dtFournisseurs.Rows(i)("TelMandataire1") & ";")
                Ecriture.Write(dtFournisseurs.Rows(i)("FaxMandataire1") & ";")
                Ecriture.Write(dtFournisseurs.Rows(i)("EmailMandataire1") & ";")
                Ecriture.Write(dtFournisseurs.Rows(i)("NomMandataire2") & ";")
                Ecriture.Write(dtFournisseurs.Rows(i)("FonctionMandataire2") & ";")
                Ecriture.Write(dtFournisseurs.Rows(i)("CINMandataire2") & ";")
                Ecriture.Write(dtFournisseurs.Rows(i)("TelMandataire2") & ";")
                Ecriture.Write(dtFournisseurs.Rows(i)("FaxMandataire2") & ";")
                Ecriture.Write(dtFournisseurs.Rows(i)("EmailMandataire2") & ";")

                Ecriture.Write(Ecriture.NewLine)
            Next
            ' Closing the writer flushes its buffer and closes the underlying FileStream. The file
            ' is only complete after this call.
            Ecriture.Close()
            MsgBox("Fichier Exporté avec succès.")
        End If

    End Sub

    ''' <summary>
    ''' When no city code is entered, the label bound to the city list is kept blank rather than
    ''' showing the city at the list's current position.
    ''' </summary>
    Private Sub lblVille_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblVille.TextChanged
        If cmbVille.Text = "" Then
            lblVille.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' The import dialog adds rows to this form's dataset, and enregistrer then writes them to the
    ''' database once the dialog closes.
    ''' </summary>
    Private Sub btnImporter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImporter.Click
        ImporterFournisseur.DsGestionVirements = Me.DsGestionVirements
        ImporterFournisseur.ShowDialog()
        enregistrer()
    End Sub
End Class
