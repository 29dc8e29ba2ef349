' Shows a grid of imported transfer lines, checks each cell, and then writes the checked lines
' into the in-memory dataset under a transfer lot. The form's Tag picks one of three modes:
' "Tiers", "Salaries" or "Fournisseurs". Each mode has its own analysis method, its own column set
' and its own import branch. The analysis and the import run on background threads, and every grid
' or dataset change goes through Invoke-based helpers. Errors and warnings are kept in two lists
' of Alert, one entry per cell. These lists drive the cell colours, the counters and whether the
' import button is enabled, and the user's edits and row deletions keep them up to date.
Imports System.Threading
Imports BibGenerationVirements.ParametresEtTypes

Public Class VisualiseurVirement
    ''' <summary>
    ''' Kind of an Alert. CellEndEdit uses it to pick the colour and to decide whether the cell gets
    ''' an ErrorText.
    ''' </summary>
    Public Enum typeAlert
        Avertissement
        Erreur
    End Enum

    ''' <summary>
    ''' Lot rows that new transfers are attached to. Only the one matching Tag is used, and it must
    ''' be set before import: its NbrVirements seeds the numbering, and the add methods pass it as
    ''' the parent row.
    ''' </summary>
    Public rowLotVSalarie As DsGestionVirements.LotVirementSalaireRow
    Public rowLotVTiers As DsGestionVirements.LotVirementTiersRow
    Public rowLotVcom As DsGestionVirements.LotVirementVcomRow

    ''' <summary>
    ''' Created once with the form. A Thread object can be started only once, so btnImporter_Click
    ''' disables its button before starting it.
    ''' </summary>
    Private importationThread As New Threading.Thread(AddressOf importation)
    ''' <summary>
    ''' Holds a value only while an analysis runs, because finProgression sets it back to Nothing.
    ''' FormClosing relies on this to know whether an analysis is still running.
    ''' </summary>
    Private analysethread As Threading.Thread = Nothing

    Sub New()
        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Starts the analysis that matches Tag on a new thread, so the form stays responsive. An
    ''' unknown Tag starts nothing and leaves analysethread unchanged.
    ''' </summary>
    Private Sub btnAnalyser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalyser.Click
        If Me.Tag = "Tiers" Then
            analysethread = New Threading.Thread(AddressOf analyserTiers)
            analysethread.Start()
        ElseIf Me.Tag = "Salaries" Then
            analysethread = New Threading.Thread(AddressOf analyserSalarie)
            analysethread.Start()
        ElseIf Me.Tag = "Fournisseurs" Then
            analysethread = New Threading.Thread(AddressOf analyserFournisseur)
            analysethread.Start()
        End If
    End Sub

    ''' <summary>
    ''' Supplier analysis. Both alert lists are cleared first so that alerts from an earlier run do
    ''' not stay. Then every grid row is checked, the grid is cleared and repainted from the lists,
    ''' and the counters are updated.
    ''' </summary>
    Private Sub analyserFournisseur()
        Try
            listAvertissement.Clear()
            listErreurs.Clear()

            Dim rows As DataGridViewRowCollection = dgvData.Rows
            Dim cell As DataGridViewCell

            ' Sets the progress bar maximum to the row count and disables the grid and the button,
            ' so the user cannot edit rows while this thread reads them.
            prepareProgression()
            For i = 0 To rows.Count - 1
                updateProgresse(i)

                cell = rows(i).Cells("NumCompte")
                Me.VerifierNumCompteFournisseur(cell)

                cell = rows(i).Cells("Montant")
                VerifierMontant(cell)

                cell = rows(i).Cells("DateEcheance")
                VerifierDateEcheance(cell)

                cell = rows(i).Cells("NumRemise")
                VerifierNumRemiseFournisseur(cell)

                cell = rows(i).Cells("ReferenceInterne")
                VerifierReferenceInterneFournisseur(cell)


                cell = rows(i).Cells("ReferenceCommerciale")
                VerifierReferencecommercialeFournisseur(cell)


            Next

            finProgression()
            ' Clears every cell's colour and error text before the lists are painted again.
            ' Without this, cells fixed since the last run would keep their old marks.
            initGridView()

            afficherErreurs()
            afficherAvertissement()

            Notifier()


            rows = Nothing

        Catch ex As Exception
            afficherMsgBox(ex.Source & " : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the account number with verifierRib, then looks the supplier up by account number.
    ''' When found, the id goes into the NomFournisseur cell's Tag, which the import later passes to
    ''' FindByID. An unknown supplier is an error, so the import button stays disabled.
    ''' </summary>
    Private Function VerifierNumCompteFournisseur(ByVal cell As DataGridViewCell) As Alert
        Try
            If Not verifierRib(cell.Value.ToString()) Then
                Return SetErreur(cell, "Numéro de compte incorrect.")
            Else
                Dim da As New GenerationVirements.DsGestionVirementsTableAdapters.QueriesTableAdapter
                ' A null result means no supplier has this account, and the row is marked
                ' "Introuvable".
                Dim id As Nullable(Of Integer) = da.getIdFournisseur(cell.Value.ToString())
                If id.HasValue Then
                    majvalue(dgvData.Rows(cell.RowIndex).Cells("NomFournisseur"), "Tag", id.Value)
                    majvalue(dgvData.Rows(cell.RowIndex).Cells("Statut"), "Value", "Existant")
                Else
                    majvalue(dgvData.Rows(cell.RowIndex).Cells("Statut"), "Value", "Introuvable")
                    Return SetErreur(cell, "Fournisseur introuvable.")

                End If
            End If
        Catch ex As Exception
            ' Any exception is reported as a wrong account number. This includes an empty cell
            ' value whose ToString fails, and a failure of the database query.
            Return SetErreur(cell, "Numéro de compte incorrect.")
        End Try

        Return Nothing
    End Function

    ''' <summary>
    ''' Supplier remittance number. An empty value or one longer than 3 characters gives only a
    ''' warning here, while VerifierNumRemise reports the over-length case as an error.
    ''' </summary>
    Private Function VerifierNumRemiseFournisseur(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return SetAvertissement(cell, "N° Remise vide")
        ElseIf Len(cell.Value.ToString()) > 3 Then
            Return SetAvertissement(cell, "Dépacement de capacité 3 chiffres maximum.")
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Supplier internal reference. An empty value or more than 12 characters is a warning, not an
    ''' error, so it does not block the import.
    ''' </summary>
    Private Function VerifierReferenceInterneFournisseur(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return SetAvertissement(cell, "Référence interne vide")
        ElseIf Len(cell.Value.ToString()) > 12 Then
            Return SetAvertissement(cell, "Dépacement de capacité 12 caracères maximum.")
        End If

        Return Nothing
    End Function
    ''' <summary>
    ''' Supplier commercial reference, with a 212-character limit. Both outcomes are warnings.
    ''' </summary>
    Private Function VerifierReferencecommercialeFournisseur(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return SetAvertissement(cell, "Référence commerciale vide")
        ElseIf Len(cell.Value.ToString()) > 212 Then
            Return SetAvertissement(cell, "Dépacement de capacité 212 caracères maximum.")
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Analysis for "Tiers" mode. It runs the same steps as the supplier analysis, but a party not
    ''' found in the database is marked "Nouveau" and is not an error.
    ''' </summary>
    Private Sub analyserTiers()
        Try
            listAvertissement.Clear()
            listErreurs.Clear()

            ' One adapter is reused for every row's lookup, instead of creating one per row.
            Dim da As New GenerationVirements.DsGestionVirementsTableAdapters.QueriesTableAdapter
            Dim rows As DataGridViewRowCollection = dgvData.Rows
            Dim cell As DataGridViewCell
            prepareProgression()

            For i = 0 To rows.Count - 1
                updateProgresse(i)

                'Vérification NomTiers
                cell = rows(i).Cells("NomTiers")
                VerifierNomTiers(cell)

                'Vérification IdNational
                cell = rows(i).Cells("IdNational")
                VerifierIdNational(cell)

                'Vérification Rib
                cell = rows(i).Cells("NumCompte")
                VerifierNumCompte(cell)

                ' The lookup uses the NumCompte cell even when VerifierNumCompte has just flagged
                ' it. So a row whose account is wrong still gets a status. An existing party's id
                ' goes into the NomTiers Tag, which importation reads for rows that are not
                ' "Nouveau".
                Dim idTiers As Nullable(Of Integer) = da.getIdTiers(cell.Value.ToString())
                If idTiers.HasValue Then
                    majvalue(rows(i).Cells("NomTiers"), "Tag", idTiers.Value)
                    majvalue(rows(i).Cells("Statut"), "Value", "Existant")
                Else
                    majvalue(rows(i).Cells("Statut"), "Value", "Nouveau")
                End If

                'Vérification Montant
                cell = rows(i).Cells("Montant")
                VerifierMontant(cell)

                'Vérification DateEcheance
                cell = rows(i).Cells("DateEcheance")
                VerifierDateEcheance(cell)

                'Vérification NumRemise
                cell = rows(i).Cells("NumRemise")
                VerifierNumRemise(cell)

                'Vérification ReferenceInterne
                cell = rows(i).Cells("ReferenceInterne")
                VerifierReferenceInterne(cell)
            Next

            ' Same closing sequence as the supplier analysis. Progress is ended, the grid is
            ' cleared and repainted from the lists, and the counters and import button are
            ' updated.
            finProgression()
            initGridView()

            afficherErreurs()
            afficherAvertissement()

            Notifier()


            rows = Nothing

        Catch ex As Exception
            afficherMsgBox(ex.Source & " : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Party name. An empty value or more than 35 characters is an error.
    ''' </summary>
    Private Function VerifierNomTiers(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return SetErreur(cell, "Nom Tiers vide")
        ElseIf Len(cell.Value.ToString()) > 35 Then
            Return SetErreur(cell, "Dépacement de capacité 35 caracères maximum.")
        End If

        Return Nothing
    End Function
    ''' <summary>
    ''' National id. An empty value is only a warning, and a value longer than the limit is an
    ''' error.
    ''' </summary>
    Private Function VerifierIdNational(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return SetAvertissement(cell, "Id National vide")
        ElseIf Len(cell.Value) > 30 Then
            Return SetErreur(cell, "Dépacement de capacité 35 caracères maximum.")
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Remittance number for parties. An empty value is a warning and more than 3 characters is an
    ''' error.
    ''' </summary>
    Private Function VerifierNumRemise(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return SetAvertissement(cell, "N° Remise vide")
        ElseIf Len(cell.Value) > 3 Then
            Return SetErreur(cell, "Dépacement de capacité 3 chiffres maximum.")
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Internal reference for parties. An empty value is a warning and more than 12 characters is
    ''' an error.
    ''' </summary>
    Private Function VerifierReferenceInterne(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return SetAvertissement(cell, "Référence interne vide")
        ElseIf Len(cell.Value) > 12 Then
            Return SetErreur(cell, "Dépacement de capacité 12 caracères maximum.")
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Analysis for "Salaries" mode. It checks identity, account and salary cells and marks each
    ''' row "Existant" or "Nouveau" from a lookup by account number.
    ''' </summary>
    Private Sub analyserSalarie()

        Try

            listAvertissement.Clear()
            listErreurs.Clear()

            Dim da As New GenerationVirements.DsGestionVirementsTableAdapters.QueriesTableAdapter
            Dim rows As DataGridViewRowCollection = dgvData.Rows
            Dim cell As DataGridViewCell
            prepareProgression()

            For i = 0 To rows.Count - 1
                updateProgresse(i)


                'Vérification Nom et prenom
                cell = rows(i).Cells("NomEtPrenom")
                VerifierNomEtPrenom(cell)

                'Vérification CIN
                cell = rows(i).Cells("CIN")
                VerifierCIN(cell)

                'Vérification Matricule
                cell = rows(i).Cells("Matricule")
                Me.VerifierMatricule(cell)

                'Vérification numCompte
                cell = rows(i).Cells("NumCompte")
                VerifierNumCompte(cell)

                ' A found id is stored in the NomEtPrenom Tag. For existing employees, importation
                ' passes that Tag to FindByID.
                Dim idSalarie As Nullable(Of Integer) = da.GetIdSalarie(cell.Value)

                If idSalarie.HasValue Then
                    majvalue(rows(i).Cells("NomEtPrenom"), "Tag", idSalarie.Value)
                    majvalue(rows(i).Cells("Statut"), "Value", "Existant")
                Else
                    majvalue(rows(i).Cells("Statut"), "Value", "Nouveau")
                End If

                'Vérification Salaire
                cell = rows(i).Cells("Salaire")
                VerifierMontant(cell)
            Next

            finProgression()
            initGridView()

            afficherErreurs()
            afficherAvertissement()

            Notifier()


            rows = Nothing

        Catch ex As Exception
            Me.afficherMsgBox(ex.Source & " :" & ex.GetHashCode & " : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Full name of the employee. An empty value or more than 35 characters is an error.
    ''' </summary>
    Private Function VerifierNomEtPrenom(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return SetErreur(cell, "Nom et prénom vide")
        ElseIf Len(cell.Value) > 35 Then
            Return SetErreur(cell, "Dépacement de capacité 35 caracères maximum.")
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' CIN. An empty value is a warning and more than 14 characters is an error.
    ''' </summary>
    Private Function VerifierCIN(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return SetAvertissement(cell, "CIN vide")
        ElseIf Len(cell.Value) > 14 Then
            Return SetErreur(cell, "Dépacement de capacité 14 caracères maximum.")
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Matricule. An empty value is a warning and more than 5 characters is an error.
    ''' </summary>
    Private Function VerifierMatricule(ByVal cell As DataGridViewCell) As Alert

        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return SetAvertissement(cell, "Matricule vide")
        ElseIf Len(cell.Value) > 5 Then
            Return SetErreur(cell, "Dépacement de capacité 5 caracères maximum.")
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Account number check only, with no database lookup. Any exception thrown during the check
    ''' counts as a wrong number.
    ''' </summary>
    Private Function VerifierNumCompte(ByVal cell As DataGridViewCell) As Alert
        Try
            If Not verifierRib(cell.Value.ToString()) Then
                Return SetErreur(cell, "Numéro de compte incorrect.")
            End If
        Catch ex As Exception
            Return SetErreur(cell, "Numéro de compte incorrect.")
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Due date. An empty value is an error. A value longer than 10 characters, for example one
    ''' carrying a time part, is parsed and rewritten as a short date; if it cannot be parsed, it is
    ''' an error. A shorter value only has to convert to Date.
    ''' </summary>
    Private Function VerifierDateEcheance(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return SetErreur(cell, "Date d'échéance vide")
        ElseIf Len(cell.Value) > 10 Then
            ' On success the cell is rewritten with d.ToShortDateString. That text is short enough
            ' to pass this check the next time it runs.
            Try
                Dim d As Date = CType(cell.Value.ToString(), Date)
                majvalue(cell, "Value", d.ToShortDateString)
            Catch ex As Exception
                Return SetErreur(cell, "Dépacement de capacité 10 caracères maximum.")
            End Try

        Else
            ' The converted value is thrown away: this branch only tests that the conversion
            ' succeeds.
            Try
                Dim d As Date = CType(cell.Value, Date)
            Catch ex As Exception
                Return SetErreur(cell, "Date d'échéance invalide")
            End Try

        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Amount check. The text is converted to Double, and the cell is written back with the
    ''' converted value. The amount is accepted only if it has at most two decimal places.
    ''' </summary>
    Private Function VerifierMontant(ByVal cell As DataGridViewCell) As Alert
        Try
            Dim montant As Double = CType(cell.Value.ToString(), Double)
            ' FormatNumber rounds to 2 decimals with no grouping, so the result converts back to
            ' Double. For example, 12.3456 becomes 12.35, which differs from the original and
            ' gives an error, while 12.5 becomes 12.50 = 12.5 and passes.
            Dim m As Double = CType(FormatNumber(montant, 2, TriState.False, TriState.False, TriState.False), Double)
            majvalue(cell, "Value", montant.ToString())
            If montant <> m Then
                Return SetErreur(cell, "Montant incorrect (Valeur après la virgule).")
            End If
        Catch ex As Exception
            Return SetErreur(cell, "Montant incorrect.")
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Each progress helper calls itself again through Invoke when it is called from a worker
    ''' thread. So it is safe to call it from the analysis and import threads.
    ''' </summary>
    Private Sub prepareProgression()
        If ProgressBarChargement.InvokeRequired Then
            Dim d As New affichage(AddressOf prepareProgression)
            ProgressBarChargement.Invoke(d)
        Else
            dgvData.Enabled = False
            PanelProgress.Visible = True
            Me.lblProgresse.Text = String.Format("{0}%", 0)
            ' The maximum is the grid row count. updateProgresse divides by it, and the loops only
            ' call updateProgresse when there is at least one row.
            Me.ProgressBarChargement.Maximum = dgvData.Rows.Count
            Me.ProgressBarChargement.Value = 0
            btnAnalyser.Enabled = False
        End If
    End Sub

    Private Delegate Sub updateProgresseDelegate(ByVal i As Integer)
    ''' <summary>
    ''' Moves the bar to position i and shows the matching percentage.
    ''' </summary>
    Private Sub updateProgresse(ByVal i As Integer)
        If ProgressBarChargement.InvokeRequired Then
            Dim d As New updateProgresseDelegate(AddressOf updateProgresse)
            ProgressBarChargement.Invoke(d, i)
        Else
            ' The percentage is rounded by CInt. For example, i = 25 of 200 gives 12.5, which CInt
            ' rounds to the even value 12.
            Me.lblProgresse.Text = String.Format("{0}%", CInt(((i * 100) / Me.ProgressBarChargement.Maximum)))
            Me.ProgressBarChargement.Value = i
        End If
    End Sub

    ''' <summary>
    ''' Unlocks the grid and the analyse button and hides the progress panel.
    ''' </summary>
    Private Sub finProgression()
        If ProgressBarChargement.InvokeRequired Then
            Dim d As New affichage(AddressOf finProgression)
            ProgressBarChargement.Invoke(d)
        Else
            dgvData.Enabled = True
            PanelProgress.Visible = False
            btnAnalyser.Enabled = True
            ' Clearing the field tells FormClosing that no analysis is running any more.
            analysethread = Nothing

        End If
    End Sub

    ''' <summary>
    ''' Also runs through Invoke when needed. It resets every row and cell, so only the current
    ''' lists are painted afterwards.
    ''' </summary>
    Private Sub initGridView()
        If dgvData.InvokeRequired Then
            Dim d As New affichage(AddressOf initGridView)
            dgvData.Invoke(d)
        Else
            For Each row As DataGridViewRow In dgvData.Rows
                row.ErrorText = ""
                For Each cell As DataGridViewCell In row.Cells
                    cell.Style.BackColor = Color.White
                    cell.ErrorText = ""
                    cell.ToolTipText = ""
                Next
            Next
        End If

    End Sub

    ''' <summary>
    ''' Runs on importationThread. It adds a transfer row to the dataset for each grid row except
    ''' the new-row placeholder, creating parties or employees first when their row is "Nouveau".
    ''' Any exception stops the loop, shows the message and sets reussie to False, so the form does
    ''' not close as successful.
    ''' </summary>
    Private Sub importation()
        Dim reussie As Boolean = True

        If Me.Tag = "Tiers" Then
            Try
                Dim dtTiers As DsGestionVirements.TiersDataTable = DsGestionVirements.Tiers
                Dim dtVCTI As DsGestionVirements.VirementTiersDataTable = Me.DsGestionVirements.VirementTiers
                Dim da As New GenerationVirements.DsGestionVirementsTableAdapters.QueriesTableAdapter
                ' Transfer numbers go on from the lot's current count. For example, with
                ' NbrVirements = 4 and three rows, the transfers get 5, 6 and 7.
                Dim nextNumVirement As String = Me.rowLotVTiers.NbrVirements
                ' New parties are numbered after the count from the database. For example, with a
                ' count of 10, the first "Nouveau" row gets 11 and the next gets 12; existing rows
                ' do not use up a number.
                Dim nextNumTiers As Integer = da.getCountTiers

                prepareProgression()
                Dim iRow As Integer = 0
                For Each row As DataGridViewRow In dgvData.Rows
                    If Not row.IsNewRow Then

                        updateProgresse(iRow)
                        iRow += 1
                        Dim rowTiers As DsGestionVirements.TiersRow

                        ' The status was written by the analysis or by CellEndEdit. The import
                        ' relies on it being there for each row.
                        If row.Cells("Statut").Value.ToString() = "Nouveau" Then
                            nextNumTiers += 1
                            rowTiers = dtTiers.NewTiersRow
                            rowTiers.NumTiers = nextNumTiers
                            rowTiers.NomTiers = row.Cells("NomTiers").Value.ToString()
                            rowTiers.IdNational = row.Cells("IdNational").Value.ToString()
                            rowTiers.NumCompte = row.Cells("NumCompte").Value.ToString()

                            ajouterTiers(dtTiers, rowTiers)

                        Else
                            ' Looks the existing party up by the id stored in the Tag. The Tag may
                            ' hold the id as text, because majvalue passes values as strings
                            ' through Invoke, so CInt converts it back.
                            rowTiers = dtTiers.FindByID(CInt(row.Cells("NomTiers").Tag))
                        End If

                        ' The String counter is converted with CDbl, incremented, and stored back
                        ' as text; AjouterVirementTiers then turns it into an Integer with CInt.
                        nextNumVirement = CDbl(nextNumVirement) + 1
                        AjouterVirementTiers(dtVCTI, nextNumVirement, rowTiers, CType(row.Cells("Montant").Value.ToString(), Double), row.Cells("NumRemise").Value.ToString(), row.Cells("ReferenceInterne").Value.ToString(), CType(row.Cells("DateEcheance").Value.ToString(), Date))

                    End If

                Next

            Catch ex As Exception
                afficherMsgBox(ex.Source & " : " & ex.Message)
                reussie = False
            End Try
        ElseIf Me.Tag = "Fournisseurs" Then

            Try
                Dim dtFournisseur As DsGestionVirements.FournisseurDataTable = DsGestionVirements.Fournisseur
                Dim dtVCOM As DsGestionVirements.VirementVCOMDataTable = Me.DsGestionVirements.VirementVCOM
                Dim da As New GenerationVirements.DsGestionVirementsTableAdapters.QueriesTableAdapter
                ' Supplier mode never creates suppliers: every row must already have the id that
                ' VerifierNumCompteFournisseur put in the NomFournisseur Tag.
                Dim nextNumVirement As Integer = Me.rowLotVcom.NbrVirements


                prepareProgression()
                Dim iRow As Integer = 0
                For Each row As DataGridViewRow In dgvData.Rows
                    If Not row.IsNewRow Then

                        updateProgresse(iRow)
                        iRow += 1
                        ' FindByID uses the Tag set during the analysis.
                        Dim rowFournisseur As DsGestionVirements.FournisseurRow = dtFournisseur.FindByID(CInt(row.Cells("NomFournisseur").Tag))
                        nextNumVirement = nextNumVirement + 1
                        ajouterVcom(dtVCOM, nextNumVirement, rowFournisseur, CType(row.Cells("Montant").Value.ToString(), Double), CType(row.Cells("DateEcheance").Value.ToString(), Date), row.Cells("NumRemise").Value.ToString(), row.Cells("ReferenceInterne").Value.ToString(), row.Cells("ReferenceCommerciale").Value.ToString())

                    End If

                Next

            Catch ex As Exception
                afficherMsgBox(ex.Source & " : " & ex.Message)
                reussie = False
            End Try

        ElseIf Me.Tag = "Salaries" Then

            Try
                Dim dtSalarie As DsGestionVirements.SalarieDataTable = Me.DsGestionVirements.Salarie
                Dim dtVCSL As DsGestionVirements.VirementSalarieDataTable = Me.DsGestionVirements.VirementSalarie
                Dim da As New GenerationVirements.DsGestionVirementsTableAdapters.QueriesTableAdapter
                ' Same numbering as the party branch: transfers continue from the lot's
                ' NbrVirements, and new employees are numbered from getCountSalarie.
                Dim nextNumVirement As String = Me.rowLotVSalarie.NbrVirements
                Dim nextNumSalarie As Integer = da.getCountSalarie

                prepareProgression()
                Dim iRow As Integer = 0
                For Each row As DataGridViewRow In dgvData.Rows
                    If Not row.IsNewRow Then

                        updateProgresse(iRow)
                        iRow += 1

                        Dim rowsal As DsGestionVirements.SalarieRow

                        ' Here the status is compared with Equals on the cell value, instead of
                        ' through ToString as in the party branch.
                        If row.Cells("Statut").Value.Equals("Nouveau") Then
                            nextNumSalarie += 1
                            rowsal = dtSalarie.NewSalarieRow
                            rowsal.NumSalarie = nextNumSalarie
                            rowsal.NomEtPrenom = row.Cells("NomEtPrenom").Value.ToString()
                            rowsal.CIN = row.Cells("CIN").Value.ToString()
                            rowsal.Matricule = row.Cells("Matricule").Value.ToString()
                            rowsal.NumCompte = row.Cells("NumCompte").Value.ToString()
                            dtSalarie.AddSalarieRow(rowsal)
                        Else
                            ' An existing employee is found through the id that the analysis
                            ' stored in the NomEtPrenom Tag.
                            rowsal = dtSalarie.FindByID(CInt(row.Cells("NomEtPrenom").Tag))
                        End If

                        nextNumVirement = CDbl(nextNumVirement) + 1
                        ajouterVirementSalaire(dtVCSL, nextNumVirement, rowsal, CType(row.Cells("Salaire").Value.ToString(), Double))
                    End If
                Next
            Catch ex As Exception
                afficherMsgBox(ex.Source & " : " & ex.Message)
                reussie = False
            End Try

        End If

        ' The progress bar is reset even after a failure, which re-enables the grid and the
        ' analyse button.
        finProgression()
        ' After a failure the form stays open, so the error is not followed by the success message.
        If reussie Then finImportation()

    End Sub


    Private Delegate Sub ajoutTiersDelegate(ByVal dt As DsGestionVirements.TiersDataTable, ByVal rowTiers As DsGestionVirements.TiersRow)
    ''' <summary>
    ''' Adds a new party row to its table on the form's thread. The added row then serves as the
    ''' parent of the transfer created next.
    ''' </summary>
    Private Sub ajouterTiers(ByVal dt As DsGestionVirements.TiersDataTable, ByVal rowTiers As DsGestionVirements.TiersRow)
        If Me.InvokeRequired Then
            Dim d As New ajoutTiersDelegate(AddressOf ajouterTiers)
            Me.Invoke(d, dt, rowTiers)
        Else
            dt.AddTiersRow(rowTiers)
        End If
    End Sub

    Private Delegate Sub AjouterVirementTiersDelegate(ByVal dtVirement As DsGestionVirements.VirementTiersDataTable, ByVal nbVirement As String, ByVal rowTier As DsGestionVirements.TiersRow, ByVal montant As Double, ByVal numRemise As String, ByVal RefInterne As String, ByVal DateEcheance As Date)
    ''' <summary>
    ''' Adds a party transfer under rowLotVTiers on the grid's thread. The transfer number arrives
    ''' as text and is converted with CInt.
    ''' </summary>
    Private Sub AjouterVirementTiers(ByVal dtVirement As DsGestionVirements.VirementTiersDataTable, ByVal nbVirement As String, ByVal rowTier As DsGestionVirements.TiersRow, ByVal montant As Double, ByVal numRemise As String, ByVal RefInterne As String, ByVal DateEcheance As Date)
        If dgvData.InvokeRequired Then
            Dim d As New AjouterVirementTiersDelegate(AddressOf AjouterVirementTiers)
            dgvData.Invoke(d, dtVirement, nbVirement, rowTier, montant, numRemise, RefInterne, DateEcheance)
        Else
            dtVirement.AddVirementTiersRow(Me.rowLotVTiers, CInt(nbVirement), rowTier, montant, numRemise, RefInterne, DateEcheance)
        End If
    End Sub

    Private Delegate Sub ajouterVcomDelegate(ByVal dtVirement As DsGestionVirements.VirementVCOMDataTable, ByVal nbVirement As String, ByVal rowFournisseur As DsGestionVirements.FournisseurRow, ByVal montant As Double, ByVal DateEcheance As Date, ByVal numRemise As String, ByVal RefInterne As String, ByVal refCommercial As String)
    ''' <summary>
    ''' Adds a supplier transfer under rowLotVcom on the grid's thread.
    ''' </summary>
    Private Sub ajouterVcom(ByVal dtVirement As DsGestionVirements.VirementVCOMDataTable, ByVal nbVirement As String, ByVal rowFournisseur As DsGestionVirements.FournisseurRow, ByVal montant As Double, ByVal DateEcheance As Date, ByVal numRemise As String, ByVal RefInterne As String, ByVal refCommercial As String)
        If dgvData.InvokeRequired Then
            Dim d As New ajouterVcomDelegate(AddressOf ajouterVcom)
            dgvData.Invoke(d, dtVirement, nbVirement, rowFournisseur, montant, DateEcheance, numRemise, RefInterne, refCommercial)
        Else
            dtVirement.AddVirementVCOMRow(Me.rowLotVcom, CInt(nbVirement), rowFournisseur, montant, DateEcheance, numRemise, RefInterne, refCommercial)
        End If
    End Sub


    Private Delegate Sub ajoutSalarieDelegate(ByVal dt As DsGestionVirements.SalarieDataTable, ByVal rowsal As DsGestionVirements.SalarieRow)
    ''' <summary>
    ''' Adds an employee row through Invoke when needed. The salary branch of importation adds its
    ''' rows with AddSalarieRow directly.
    ''' </summary>
    Private Sub ajouterSalarie(ByVal dt As DsGestionVirements.SalarieDataTable, ByVal rowsal As DsGestionVirements.SalarieRow)
        If Me.InvokeRequired Then
            Dim d As New ajoutSalarieDelegate(AddressOf ajouterSalarie)
            Me.Invoke(d, dt, rowsal)
        Else
            dt.AddSalarieRow(rowsal)
        End If
    End Sub

    Private Delegate Sub ajoutVirementSalaireDelegate(ByVal dtVirement As DsGestionVirements.VirementSalarieDataTable, ByVal nbVirement As String, ByVal rowsal As DsGestionVirements.SalarieRow, ByVal salaire As Double)
    ''' <summary>
    ''' Adds a salary transfer under rowLotVSalarie. The last three fields are set to empty text.
    ''' </summary>
    Private Sub ajouterVirementSalaire(ByVal dtVirement As DsGestionVirements.VirementSalarieDataTable, ByVal nbVirement As String, ByVal rowsal As DsGestionVirements.SalarieRow, ByVal salaire As Double)
        If dgvData.InvokeRequired Then
            Dim d As New ajoutVirementSalaireDelegate(AddressOf ajouterVirementSalaire)
            dgvData.Invoke(d, dtVirement, nbVirement, rowsal, salaire)
        Else
            dtVirement.AddVirementSalarieRow(rowLotVSalarie, nbVirement, rowsal, salaire, "", "", "")
        End If
    End Sub

    ''' <summary>
    ''' Shows the success message, then closes with DialogResult OK. FormClosing uses that value to
    ''' let the close through while the import thread is still alive.
    ''' </summary>
    Private Sub finImportation()
        If dgvData.InvokeRequired Then
            Dim d As New affichage(AddressOf finImportation)
            dgvData.Invoke(d)
        Else
            MsgBox("Importation effectué avec succès", MsgBoxStyle.OkOnly, "Importation des virements")
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Disabling the button first stops a second click from calling Start on the same thread
    ''' object, which can be started only once.
    ''' </summary>
    Private Sub btnImporter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImporter.Click
        btnImporter.Enabled = False
        importationThread.Start()
    End Sub

    Private Sub VisualiseurVirement_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Refused while the import thread is alive, also while it waits inside Invoke. The Close
        ' issued from finImportation comes with DialogResult OK and goes through.
        If importationThread.IsAlive AndAlso Me.DialogResult <> Windows.Forms.DialogResult.OK Then

            MsgBox("le processus d'importation en cours..", MsgBoxStyle.OkOnly, "Importation de virement de salaire")
            e.Cancel = True

        End If
        ' A non-Nothing analysethread means an analysis is running. OK stops it and lets the form
        ' close; Cancel keeps the form open.
        If Not analysethread Is Nothing Then
            Dim result As MsgBoxResult = MsgBox("le processus d'analyse de données en cours, [OK] pour arrêter l'analyse et quitter", MsgBoxStyle.OkCancel, "Importation de virement de salaires")
            If result = MsgBoxResult.Ok Then
                ' The analysis may have ended while the box was open.
                If analysethread IsNot Nothing Then analysethread.Abort()
            ElseIf result = MsgBoxResult.Cancel Then
                e.Cancel = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sets column captions and widths for the columns that are present. Columns that belong to
    ''' only one mode are changed only in that mode's branch, because those columns exist only
    ''' there.
    ''' </summary>
    Private Sub Visualiseur_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        If dgvData.Columns.Contains("IdNational") Then
            dgvData.Columns("IdNational").HeaderText = "ID National"
        End If

        If dgvData.Columns.Contains("NomTiers") Then
            dgvData.Columns("NomTiers").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            dgvData.Columns("NomTiers").HeaderText = "Nom de Tiers"
        End If

        If dgvData.Columns.Contains("NomEtPrenom") Then
            dgvData.Columns("NomEtPrenom").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            dgvData.Columns("NomEtPrenom").HeaderText = "Nom et prénom"
        End If


        If Me.Tag = "Tiers" Then
            dgvData.Columns("Statut").HeaderText = "Statut de Tiers"
            dgvData.Columns("IdNational").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            dgvData.Columns("NumRemise").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            dgvData.Columns("ReferenceInterne").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        ElseIf Me.Tag = "Salaries" Then
            dgvData.Columns("Statut").HeaderText = "Statut de Salarié"
            dgvData.Columns("CIN").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

            dgvData.Columns("Matricule").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        ElseIf Me.Tag = "Fournisseurs" Then
            dgvData.Columns("Statut").HeaderText = "Statut de Fournisseur"
        End If
        If Me.Tag = "Fournisseurs" Then
            dgvData.Columns("NumCompte").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        Else
            dgvData.Columns("NumCompte").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        End If

        ' Sorting is turned off. Alerts point to rows by index, and a sort would move rows away
        ' from those indices.
        For Each col As DataGridViewColumn In dgvData.Columns
            col.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
    End Sub

    ''' <summary>
    ''' Closes without importing and returns DialogResult Cancel.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Records an error for the cell and returns it. Alert equality compares only row and column,
    ''' so any earlier error for the same cell is removed first and each cell keeps at most one
    ''' error.
    ''' </summary>
    Private Function SetErreur(ByVal cell As DataGridViewCell, ByVal message As String) As Alert
        Dim alert As New Alert
        alert.colonne = dgvData.Columns(cell.ColumnIndex).Name
        alert.message = message
        alert.ligne = cell.RowIndex
        alert.type = typeAlert.Erreur
        If listErreurs.Contains(alert) Then
            listErreurs.Remove(alert)
        End If
        listErreurs.Add(alert)
        Return alert
    End Function

    ''' <summary>
    ''' Warning version of SetErreur. It keeps at most one warning per cell in listAvertissement.
    ''' </summary>
    Private Function SetAvertissement(ByVal cell As DataGridViewCell, ByVal message As String) As Alert
        Dim alert As New Alert
        alert.colonne = dgvData.Columns(cell.ColumnIndex).Name
        alert.message = message
        alert.ligne = cell.RowIndex
        alert.type = typeAlert.Avertissement
        If listAvertissement.Contains(alert) Then
            listAvertissement.Remove(alert)
        End If
        listAvertissement.Add(alert)
        Return alert
    End Function

    ''' <summary>
    ''' Paints each warning cell yellow and puts the message in its tooltip. It does not touch
    ''' ErrorText, so warnings show no error icon.
    ''' </summary>
    Private Sub afficherAvertissement()
        If dgvData.InvokeRequired Then
            Dim d As New affichage(AddressOf afficherAvertissement)
            dgvData.Invoke(d)
        Else
            Dim rows As DataGridViewRowCollection = dgvData.Rows
            For Each alert As Alert In listAvertissement

                rows(alert.ligne).Cells(alert.colonne).Style.BackColor = Color.Yellow
                rows(alert.ligne).Cells(alert.colonne).ToolTipText = alert.message
            Next
            rows = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Parameterless delegate shared by every helper that calls itself again through Invoke.
    ''' </summary>
    Private Delegate Sub affichage()
    ''' <summary>
    ''' Updates the two counter labels: bold and coloured when a list is not empty, plain text
    ''' otherwise. It enables the import button only when there are no errors.
    ''' </summary>
    Private Sub Notifier()
        If Me.InvokeRequired Then
            Dim d As New affichage(AddressOf Notifier)
            Me.Invoke(d)
        Else

            If listAvertissement.Count > 0 Then
                lblNbAvertissement.Font = New Font("Microsoft Sans Serif", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                lblNbAvertissement.BackColor = Color.Yellow
                lblNbAvertissement.Text = String.Format("Avertissements : {0}", listAvertissement.Count)
            Else
                lblNbAvertissement.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                lblNbAvertissement.ForeColor = Color.Black
                lblNbAvertissement.BackColor = Me.BackColor
                lblNbAvertissement.Text = "Avertissements : 0"
            End If
            If listErreurs.Count > 0 Then
                lblNbErreurs.Font = New Font("Microsoft Sans Serif", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                lblNbErreurs.BackColor = Color.Red
                lblNbErreurs.Text = String.Format("Erreurs : {0}", listErreurs.Count)
            Else
                lblNbErreurs.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                lblNbErreurs.ForeColor = Color.Black
                lblNbErreurs.BackColor = Me.BackColor
                lblNbErreurs.Text = "Erreurs : 0"
            End If
            btnImporter.Enabled = (listErreurs.Count = 0)
        End If
    End Sub

    ''' <summary>
    ''' For each error, appends "column : message" as a new line to the row's ErrorText, and colours
    ''' and annotates the cell. It relies on initGridView having cleared the row texts first.
    ''' </summary>
    Private Sub afficherErreurs()
        If dgvData.InvokeRequired Then
            Dim d As New affichage(AddressOf afficherErreurs)
            dgvData.Invoke(d)
        Else
            Dim rows As DataGridViewRowCollection = dgvData.Rows
            For Each alert As Alert In listErreurs
                Dim row As DataGridViewRow = rows(alert.ligne)
                ' Several errors in one row add up to several lines in the row's error text.
                row.ErrorText &= alert.colonne & " : " & alert.message & vbCrLf
                rows(alert.ligne).Cells(alert.colonne).Style.BackColor = Color.LightCoral
                rows(alert.ligne).Cells(alert.colonne).ErrorText = alert.message
                rows(alert.ligne).Cells(alert.colonne).ToolTipText = alert.message
            Next
            rows = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Runs the per-column check on a row the user has just added. That row is at RowCount - 2,
    ''' because the last row is the new-row placeholder.
    ''' </summary>
    Private Sub dgvData_UserAddedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgvData.UserAddedRow
        For i As Short = 0 To CShort(dgvData.Columns.Count - 1)
            dgvData_CellEndEdit(Nothing, New DataGridViewCellEventArgs(i, dgvData.RowCount - 2))
        Next
    End Sub

    Private Delegate Sub majvalueDelegate(ByVal cell As DataGridViewCell, ByVal champ As String, ByVal value As String)
    ''' <summary>
    ''' Sets either the cell's Value or its Tag, chosen by champ; any other champ does nothing. When
    ''' called from another thread, the value is sent as a string through Invoke, so Tags set during
    ''' the analysis hold the id as text.
    ''' </summary>
    Private Sub majvalue(ByVal cell As DataGridViewCell, ByVal champ As String, ByVal value As Object)
        If dgvData.InvokeRequired Then
            Dim d As New majvalueDelegate(AddressOf majvalue)
            dgvData.Invoke(d, cell, champ, value.ToString())
        Else
            If champ = "Value" Then
                cell.Value = value
            ElseIf champ = "Tag" Then
                cell.Tag = value
            End If
        End If
    End Sub

    Private Delegate Sub afficherMsgBoxDelegate(ByVal msg As String)
    ''' <summary>
    ''' Shows a message box on the form's thread, so the worker threads can report exceptions.
    ''' </summary>
    Private Sub afficherMsgBox(ByVal msg As String)
        If Me.InvokeRequired Then
            Dim d As New afficherMsgBoxDelegate(AddressOf afficherMsgBox)
            Me.Invoke(d, msg)
        Else
            MsgBox(msg, MsgBoxStyle.OkOnly, "Importation des virements")
        End If


    End Sub

    ''' <summary>
    ''' Checks one edited cell with the same check the analysis uses for that column, chosen by
    ''' column name and by Tag. It then updates the cell's colour, the row's error text and the
    ''' alert lists.
    ''' </summary>
    Private Sub dgvData_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvData.CellEndEdit
        Try
            Dim cell As DataGridViewCell = dgvData.Rows(e.RowIndex).Cells(e.ColumnIndex)
            Dim colName As String = dgvData.Columns(e.ColumnIndex).Name

            Dim alert As Alert = Nothing

            ' In supplier mode the account check also does the supplier lookup. In the other modes
            ' the status and id are looked up here.
            If colName = "NumCompte" Then
                If Me.Tag = "Fournisseurs" Then
                    alert = VerifierNumCompteFournisseur(cell)
                Else
                    alert = VerifierNumCompte(cell)
                    ' The status and id follow the new account, as the analysis sets them.
                    Dim da As New GenerationVirements.DsGestionVirementsTableAdapters.QueriesTableAdapter
                    Dim id As Nullable(Of Integer) = If(Me.Tag = "Tiers", da.getIdTiers(cell.Value.ToString()), da.GetIdSalarie(cell.Value.ToString()))
                    If id.HasValue Then dgvData.Rows(e.RowIndex).Cells(If(Me.Tag = "Tiers", "NomTiers", "NomEtPrenom")).Tag = id.Value
                    dgvData.Rows(e.RowIndex).Cells("Statut").Value = If(id.HasValue, "Existant", "Nouveau")
                End If
            ElseIf colName = "NomEtPrenom" Then
                alert = VerifierNomEtPrenom(cell)
            ElseIf colName = "Matricule" Then
                alert = VerifierMatricule(cell)
            ElseIf colName = "CIN" Then
                alert = VerifierCIN(cell)
            ElseIf colName = "NomTiers" Then
                alert = VerifierNomTiers(cell)
            ElseIf colName = "IdNational" Then
                alert = VerifierIdNational(cell)
            ElseIf colName = "Montant" Then
                alert = VerifierMontant(cell)
            ElseIf colName = "DateEcheance" Then
                alert = VerifierDateEcheance(cell)
            ElseIf colName = "NumRemise" Then
                If Me.Tag = "Fournisseurs" Then
                    alert = VerifierNumRemiseFournisseur(cell)
                Else
                    alert = VerifierNumRemise(cell)
                End If
            ElseIf colName = "ReferenceInterne" Then
                If Me.Tag = "Fournisseurs" Then
                    alert = VerifierReferenceInterneFournisseur(cell)
                Else
                    alert = VerifierReferenceInterne(cell)
                End If
            ElseIf colName = "ReferenceCommerciale" Then
                alert = VerifierReferencecommercialeFournisseur(cell)
            ElseIf colName = "Salaire" Then
                alert = VerifierMontant(cell)
            End If

            ' When the check passes, the cell's marks are cleared and the row's error text is
            ' rebuilt from the cells that still have errors. Then any alert for this cell is
            ' removed from both lists.
            If alert Is Nothing Then
                cell.ErrorText = ""
                cell.Style.BackColor = Color.White
                cell.ToolTipText = ""
                Dim msg As String = ""
                Dim row1 As DataGridViewRow = dgvData.Rows(e.RowIndex)
                For i = 0 To dgvData.Columns.Count - 1
                    cell = row1.Cells(i)
                    If cell.ErrorText <> "" Then
                        msg &= cell.ErrorText & vbCrLf
                    End If
                Next
                row1.ErrorText = msg

                ' A new Alert with only row and column is enough to match, because Equals ignores
                ' the message and the type.
                alert = New Alert
                alert.colonne = colName
                alert.ligne = e.RowIndex
                listAvertissement.Remove(alert)
                listErreurs.Remove(alert)
            Else
                Dim rows As DataGridViewRowCollection = dgvData.Rows
                ' SetAvertissement has already added the warning, and removing the matching entry
                ' from listErreurs stops an old error from still counting toward blocking the
                ' import.
                If alert.type = typeAlert.Avertissement Then
                    rows(alert.ligne).Cells(alert.colonne).Style.BackColor = Color.Yellow
                    rows(alert.ligne).Cells(alert.colonne).ToolTipText = alert.message
                    ' A warning replaces an error the cell had.
                    rows(alert.ligne).Cells(alert.colonne).ErrorText = ""
                    listErreurs.Remove(alert)
                Else

                    rows(alert.ligne).Cells(alert.colonne).Style.BackColor = Color.LightCoral
                    rows(alert.ligne).Cells(alert.colonne).ErrorText = alert.message
                    rows(alert.ligne).Cells(alert.colonne).ToolTipText = alert.message
                End If


                ' The row's error text is rebuilt from all of its cells, so it shows every current
                ' cell error, one per line.
                Dim msg As String = ""
                Dim row1 As DataGridViewRow = dgvData.Rows(e.RowIndex)
                For i = 0 To dgvData.Columns.Count - 1
                    cell = row1.Cells(i)
                    If cell.ErrorText <> "" Then
                        msg &= cell.ErrorText & vbCrLf
                    End If
                Next
                row1.ErrorText = msg
                rows = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Source & " : " & ex.Message, MsgBoxStyle.OkOnly, "Importation des virements")
        End Try


        ' Runs even after an exception, so the counters and the import button follow the current
        ' lists.
        Notifier()
        btnImporter.Enabled = (listErreurs.Count = 0)
    End Sub

    ''' <summary>
    ''' One entry per cell, in each list. The analysis fills them; edits and row deletions update
    ''' them; Notifier and the painting methods read them.
    ''' </summary>
    Private listErreurs As New List(Of Alert)
    Private listAvertissement As New List(Of Alert)

    ''' <summary>
    ''' A cell-level finding: message, row index, column name and kind.
    ''' </summary>
    Private Class Alert
        Public message As String
        Public ligne As Integer
        Public colonne As String
        Public type As typeAlert
        ''' <summary>
        ''' Two alerts are equal when they point to the same row and column. List Contains and
        ''' Remove rely on this to find an alert for a cell whatever its message or kind.
        ''' </summary>
        Public Overrides Function Equals(ByVal o As Object) As Boolean
            If o Is Nothing Then
                Return False
            End If

            If TypeOf o Is Alert Then
                Dim a As Alert = CType(o, Alert)
                Return a.ligne = Me.ligne And a.colonne = Me.colonne
            End If
            Return False
        End Function
    End Class

    ''' <summary>
    ''' Runs the analysis as soon as the form is shown, so the grid opens already checked.
    ''' </summary>
    Private Sub VisualiseurVirement_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.btnAnalyser_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Removes the alerts of the row being deleted from both lists. Then it moves later rows'
    ''' alerts up one index, so they keep pointing to the same data after the grid closes the gap.
    ''' For example, deleting row 2 moves an alert on row 5 to row 4.
    ''' </summary>
    Private Sub dgvData_UserDeletingRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles dgvData.UserDeletingRow
        'Nettoyage des anciens erreurs.
        Dim al As New Alert
        al.ligne = e.Row.Index
        For Each col As DataGridViewColumn In dgvData.Columns
            al.colonne = col.Name
            listErreurs.Remove(al)
            listAvertissement.Remove(al)
        Next
        ' The loop variable reuses al. Each alert in the lists is changed in place, and the lists
        ' themselves are not changed here.
        For Each al In listAvertissement
            If al.ligne > e.Row.Index Then
                al.ligne -= 1
            End If
        Next
        For Each al In listErreurs
            If al.ligne > e.Row.Index Then
                al.ligne -= 1
            End If
        Next

        Notifier()
    End Sub

    ''' <summary>
    ''' Stops the grid from throwing when a cell value cannot be shown or parsed. Checking values is
    ''' left to the Verifier methods.
    ''' </summary>
    Private Sub dgvData_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvData.DataError
        e.ThrowException = False

    End Sub
End Class
