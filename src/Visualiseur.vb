' Shows rows of one kind, chosen by the form's Tag ("Tiers", "Salaries", "Fournisseurs" or
' "Agents"), in a grid, checks each cell against presence and length rules, and copies the rows
' into the matching table of DsGestionVirements. Checking runs on a background thread started from
' Load and from the analyse button. The per-column Verifier functions record Alert entries in an
' error list or a warning list, and the grid is repainted from those lists when the pass ends. A
' cell edit re-checks only that cell on the UI thread and updates the lists in place. Import runs
' on a second thread, and Notifier enables its button only while the error list is empty. Helpers
' that touch controls test InvokeRequired and re-call themselves on the UI thread through the
' private delegates.
Imports System.Threading
Public Class Visualiseur

    ''' <summary>
    ''' Severity of an Alert. Entries of type Erreur keep the import button disabled; Avertissement
    ''' entries only colour the cell yellow and are counted.
    ''' </summary>
    Public Enum typeAlert
        Avertissement
        Erreur
    End Enum
    ''' <summary>
    ''' Holds at most one error per grid cell, because SetErreur first removes any entry with the
    ''' same row and column. It is filled by the analysis thread and by cell edits, and it drives
    ''' afficherErreurs, the error counter and whether import is allowed.
    ''' </summary>
    Private listErreurs As New List(Of Alert)
    ''' <summary>
    ''' Holds at most one warning per grid cell, kept the same way by SetAvertissement. It is
    ''' painted by afficherAvertissement and counted by Notifier, but it never blocks import.
    ''' </summary>
    Private listAvertissement As New List(Of Alert)
    ''' <summary>
    ''' Created once with the form and started only from btnImporter_Click. FormClosing checks
    ''' IsAlive on it to refuse closing during an import.
    ''' </summary>
    Private importationThread As New Thread(AddressOf importation)

    ''' <summary>
    ''' Set to Nothing by finProgression, so a non-Nothing value means an analysis was started and
    ''' has not reached its end. FormClosing relies on this to offer to abort it.
    ''' </summary>
    Private analysethread As Thread = Nothing


#Region "Propriétés d'ihm avancés"

#Region "Delegates"
    ''' <summary>
    ''' Each delegate matches the signature of one helper, so that helper can pass itself to Invoke
    ''' when it is called from a worker thread.
    ''' </summary>
    Private Delegate Sub ajoutSalarieDelegate(ByVal dt As DsGestionVirements.SalarieDataTable, ByVal rowsal As DsGestionVirements.SalarieRow)
    Private Delegate Sub ajoutTiersDelegate(ByVal dt As DsGestionVirements.TiersDataTable, ByVal rowTiers As DsGestionVirements.TiersRow)
    Private Delegate Sub ajoutFournisseurDelegate(ByVal dt As DsGestionVirements.FournisseurDataTable, ByVal rowFournisseur As DsGestionVirements.FournisseurRow)
    Private Delegate Sub ajoutAgentDelegate(ByVal dt As DsGestionVirements.AgentsDataTable, ByVal rowAgent As DsGestionVirements.AgentsRow)
    Private Delegate Sub updateProgresseDelegate(ByVal i As Integer)
    ''' <summary>
    ''' Shared by every parameterless UI helper: prepareProgression, finProgression, finImportation,
    ''' afficherErreurs, afficherAvertissement, Notifier and initGridView.
    ''' </summary>
    Private Delegate Sub affichage()
    Private Delegate Sub afficherMsgBoxDelegate(ByVal msg As String)
    Private Delegate Sub majValeurDelegate(ByVal cell As DataGridViewCell, ByVal valeur As Object)
#End Region

    ''' <summary>
    ''' Picks the analysis routine from the Tag and runs it on a new thread, so the form stays
    ''' responsive on large grids. Any other Tag value starts nothing. Load also calls this handler
    ''' directly, which is why the data is checked as soon as the form opens.
    ''' </summary>
    Private Sub btnAnalyser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalyser.Click
        If Me.Tag = "Tiers" Then
            Me.analysethread = New Thread(AddressOf analyserTiers)
            Me.analysethread.Start()
        ElseIf Me.Tag = "Salaries" Then
            Me.analysethread = New Thread(AddressOf analyserSalarie)
            Me.analysethread.Start()
        ElseIf Me.Tag = "Fournisseurs" Then
            Me.analysethread = New Thread(AddressOf analyserFournisseur)
            Me.analysethread.Start()
        ElseIf Me.Tag = "Agents" Then
            Me.analysethread = New Thread(AddressOf analyserAgents)
            Me.analysethread.Start()
        End If
    End Sub

    ''' <summary>
    ''' Checks the name, national id and account number of every row. For each analysis the order is
    ''' the same: reset both lists, run the checks row by row, re-enable the grid, clear old
    ''' styling, paint errors and then warnings, and refresh the counters.
    ''' </summary>
    Private Sub analyserTiers()
        Dim cell As DataGridViewCell
        Try
            ' Both lists are emptied so that alerts from an earlier pass, or from edits, do not
            ' survive into the new counts.
            Me.listAvertissement.Clear()
            Me.listErreurs.Clear()
            With Me.dgvData.Rows
                ' Disables the grid and the analyse button while the lists are filled from this
                ' thread, so no CellEndEdit can change them at the same time.
                Me.prepareProgression()
                ' Every row is data: the grid has no placeholder row for new entries, since Mono
                ' saves blank rows from it. With no data rows the loop does not run.
                For i As Integer = 0 To .Count - 1
                    Me.updateProgresse(i)
                    cell = .Item(i).Cells("NomTiers")
                    ' The returned Alert is not needed here, because each check has already
                    ' registered its own alert in a list.
                    Me.VerifierNomTiers(cell)
                    cell = .Item(i).Cells("IdNational")
                    Me.VerifierIdNational(cell)
                    cell = .Item(i).Cells("NumCompte")
                    Me.VerifierNumCompte(cell)
                Next
                ' Re-enables the grid and clears analysethread before the repaint, so FormClosing
                ' no longer sees a running analysis.
                Me.finProgression()
                ' Must run before the two painters. afficherErreurs appends to the row's
                ' ErrorText, and without this reset the texts from earlier passes would pile up.
                Me.initGridView()
                Me.afficherErreurs()
                Me.afficherAvertissement()
                ' Updates both counters and enables import only when listErreurs ended up empty.
                Me.Notifier()
            End With
        Catch ex As Exception
            ' Any exception ends the pass and is shown through afficherMsgBox, which marshals the
            ' box to the UI thread.
            Me.afficherMsgBox(ex.Source & " : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' An empty name is an error. A name longer than 35 characters is also an error: with 36
    ''' characters the second branch fires. Otherwise the cell passes and Nothing is returned.
    ''' </summary>
    Private Function VerifierNomTiers(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return Me.SetErreur(cell, "Nom Tiers invalide")
        ElseIf Len(cell.Value) > 35 Then
            Return Me.SetErreur(cell, "Dépacement de capacité 35 caracères maximum.")
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' For tiers an empty national id is only a warning. Past 30 characters it becomes an error.
    ''' </summary>
    Private Function VerifierIdNational(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return Me.SetAvertissement(cell, "Id National vide")
        ElseIf Len(cell.Value) > 30 Then
            Return Me.SetErreur(cell, "Dépacement de capacité 30 caracères maximum.")
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Runs the same row-by-row pass over every supplier column. Each column is checked on its own,
    ''' so one row can gather many alerts, at most one per cell in each list.
    ''' </summary>
    Private Sub analyserFournisseur()
        Dim cell As DataGridViewCell
        Try
            Me.listAvertissement.Clear()
            Me.listErreurs.Clear()
            With Me.dgvData.Rows
                Me.prepareProgression()
                For i As Integer = 0 To .Count - 1
                    Me.updateProgresse(i)
                    cell = .Item(i).Cells("NomFournisseur")
                    Me.VerifierNomFournisseur(cell)
                    cell = .Item(i).Cells("IDNational")
                    Me.VerifierIdNationalFournisseur(cell)
                    cell = .Item(i).Cells("NumCompte")
                    Me.VerifierNumCompte(cell)
                    cell = .Item(i).Cells("Banque")
                    Me.VerifierBanque(cell)
                    cell = .Item(i).Cells("Telephone")
                    Me.VerifierTelephone(cell)
                    cell = .Item(i).Cells("Fax")
                    Me.VerifierFax(cell)
                    cell = .Item(i).Cells("CapitalSocial")
                    Me.VerifierCapitalSocial(cell)
                    cell = .Item(i).Cells("AdresseLigne1")
                    Me.VerifierAdresseLigne(cell, 1)
                    cell = .Item(i).Cells("AdresseLigne2")
                    Me.VerifierAdresseLigne(cell, 2)
                    cell = .Item(i).Cells("SiegeSocial")
                    Me.VerifierSiegeSocial(cell)
                    cell = .Item(i).Cells("NomMandataire1")
                    Me.VerifierNomMandataire1(cell)
                    cell = .Item(i).Cells("FonctionMandataire1")
                    Me.VerifierFonctionMandataire1(cell)
                    cell = .Item(i).Cells("TelMandataire1")
                    Me.VerifierTelMandataire1(cell)
                    cell = .Item(i).Cells("FaxMandataire1")
                    Me.VerifierFaxMandataire1(cell)
                    cell = .Item(i).Cells("EmailMandataire1")
                    Me.VerifierEmailMandataire1(cell)
                    cell = .Item(i).Cells("CINMandataire1")
                    Me.VerifierCINMandataire1(cell)
                    cell = .Item(i).Cells("NomMandataire2")
                    Me.VerifierNomMandataire2(cell)
                    cell = .Item(i).Cells("FonctionMandataire2")
                    Me.VerifierFonctionMandataire2(cell)
                    cell = .Item(i).Cells("TelMandataire2")
                    Me.VerifierTelMandataire2(cell)
                    cell = .Item(i).Cells("FaxMandataire2")
                    Me.VerifierFaxMandataire2(cell)
                    cell = .Item(i).Cells("EmailMandataire2")
                    Me.VerifierEmailMandataire2(cell)
                    cell = .Item(i).Cells("CINMandataire2")
                    Me.VerifierCINMandataire2(cell)
                Next
                Me.finProgression()
                Me.initGridView()
                Me.afficherErreurs()
                Me.afficherAvertissement()
                Me.Notifier()
            End With
        Catch ex As Exception
            Me.afficherMsgBox(ex.Source & " : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' An empty name is an error. The limit is 35 characters.
    ''' </summary>
    Private Function VerifierNomFournisseur(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return Me.SetErreur(cell, "Nom Fournisseur invalide")
        ElseIf Len(cell.Value) > 35 Then
            Return Me.SetErreur(cell, "Dépacement de capacité 35 caracères maximum.")
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Unlike VerifierIdNational, an empty id is an error for suppliers, and the limit is 25
    ''' characters instead of 30. CellEndEdit chooses between the two by the Tag.
    ''' </summary>
    Private Function VerifierIdNationalFournisseur(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return Me.SetErreur(cell, "Id National invalide")
        ElseIf Len(cell.Value) > 25 Then
            Return Me.SetErreur(cell, "Dépacement de capacité 25 caracères maximum.")
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' The bank field is required, with a limit of 35 characters.
    ''' </summary>
    Private Function VerifierBanque(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return Me.SetErreur(cell, "Banque domiciliation invalide")
        ElseIf Len(cell.Value) > 35 Then
            Return Me.SetErreur(cell, "Dépacement de capacité 35 caracères maximum.")
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' The phone field is required, with a limit of 20 characters. VerifierFax applies the same
    ''' rules to the fax column.
    ''' </summary>
    Private Function VerifierTelephone(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return Me.SetErreur(cell, "Numéro de téléphone invalide")
        ElseIf Len(cell.Value) > 20 Then
            Return Me.SetErreur(cell, "Dépacement de capacité 20 caracères maximum.")
        Else
            Return Nothing
        End If
    End Function

    Private Function VerifierFax(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return Me.SetErreur(cell, "numéro de fax invalide")
        ElseIf Len(cell.Value) > 20 Then
            Return Me.SetErreur(cell, "Dépacement de capacité 20 caracères maximum.")
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' The cell is tested in three steps: empty gives a warning, a value that IsNumeric rejects
    ''' gives an error, and only a numeric value reaches the length test.
    ''' </summary>
    Private Function VerifierCapitalSocial(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return Me.SetAvertissement(cell, "le Capital social est vide")
        ElseIf Not IsNumeric(cell.Value.ToString()) And cell.Value.ToString().Length > 0 Then
            Return Me.SetErreur(cell, "le capital social est invalide (non numérique).")
        ElseIf Len(cell.Value) > 15 Then
            Return Me.SetErreur(cell, "Dépacement de capacité 15 caracères maximum.")
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Both address lines are required, and each is limited to 35 characters.
    ''' </summary>
    Private Function VerifierAdresseLigne(ByVal cell As DataGridViewCell, ByVal i As Short) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return Me.SetErreur(cell, "AdresseLigne" & i & " invalide")
        ElseIf Len(cell.Value) > 35 Then
            Return Me.SetErreur(cell, "Dépacement de capacité 35 caracères maximum.")
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' An empty registered office is only a warning. The limit is 35 characters.
    ''' </summary>
    Private Function VerifierSiegeSocial(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return Me.SetAvertissement(cell, "SiegeSocial vide")
        ElseIf Len(cell.Value) > 35 Then
            Return Me.SetErreur(cell, "Dépacement de capacité 35 caracères maximum.")
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' For the first representative, the name, function, phone and email are required (empty gives
    ''' an error). Fax and CIN are optional (empty gives a warning).
    ''' </summary>
    Private Function VerifierNomMandataire1(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return Me.SetErreur(cell, "Nom Mandataire 1 invalide")
        ElseIf Len(cell.Value) > 35 Then
            Return Me.SetErreur(cell, "Dépacement de capacité 35 caracères maximum.")
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' The limit for the function is 18 characters, tighter than the 35 used for names.
    ''' </summary>
    Private Function VerifierFonctionMandataire1(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return Me.SetErreur(cell, "Fonction Mandataire 1 invalide")
        ElseIf Len(cell.Value) > 18 Then
            Return Me.SetErreur(cell, "Dépacement de capacité 18 caracères maximum.")
        Else
            Return Nothing
        End If
    End Function

    Private Function VerifierTelMandataire1(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return Me.SetErreur(cell, "numéro de Téléphone Mandataire 1 invalide")
        ElseIf Len(cell.Value) > 20 Then
            Return Me.SetErreur(cell, "Dépacement de capacité 20 caracères maximum.")
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' This field is optional: an empty value is only a warning. The limit is 20 characters.
    ''' </summary>
    Private Function VerifierFaxMandataire1(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return Me.SetAvertissement(cell, "numéro de Fax Mandataire 1 vide")
        ElseIf Len(cell.Value) > 20 Then
            Return Me.SetErreur(cell, "Dépacement de capacité 20 caracères maximum.")
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Email fields allow up to 64 characters here. The Agents check VerifierEmail allows 60.
    ''' </summary>
    Private Function VerifierEmailMandataire1(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return Me.SetErreur(cell, "Email Mandataire 1 invalide")
        ElseIf Len(cell.Value) > 64 Then
            Return Me.SetErreur(cell, "Dépacement de capacité 64 caracères maximum.")
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' The CIN of a representative is optional, with a limit of 13 characters. The employee and
    ''' agent check VerifierCIN allows 14.
    ''' </summary>
    Private Function VerifierCINMandataire1(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return Me.SetAvertissement(cell, "le CIN Mandataire 1 vide")
        ElseIf Len(cell.Value) > 13 Then
            Return Me.SetErreur(cell, "Dépacement de capacité 13 caracères maximum.")
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Every field of the second representative is optional. Empty gives a warning, and only
    ''' overlong values give errors, using the same limits as the first representative.
    ''' </summary>
    Private Function VerifierNomMandataire2(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return Me.SetAvertissement(cell, "Nom Mandataire 2 vide")
        ElseIf Len(cell.Value) > 35 Then
            Return Me.SetErreur(cell, "Dépacement de capacité 35 caracères maximum.")
        Else
            Return Nothing
        End If
    End Function

    Private Function VerifierFonctionMandataire2(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return Me.SetAvertissement(cell, "Fonction Mandataire 2 vide")
        ElseIf Len(cell.Value) > 18 Then
            Return Me.SetErreur(cell, "Dépacement de capacité 18 caracères maximum.")
        Else
            Return Nothing
        End If
    End Function

    Private Function VerifierTelMandataire2(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return Me.SetAvertissement(cell, "numéro de Téléphone Mandataire 2 vide")
        ElseIf Len(cell.Value) > 20 Then
            Return Me.SetErreur(cell, "Dépacement de capacité 20 caracères maximum.")
        Else
            Return Nothing
        End If
    End Function

    Private Function VerifierFaxMandataire2(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return Me.SetAvertissement(cell, "numéro de Fax Mandataire 2 vide")
        ElseIf Len(cell.Value) > 20 Then
            Return Me.SetErreur(cell, "Dépacement de capacité 20 caracères maximum.")
        Else
            Return Nothing
        End If
    End Function

    Private Function VerifierEmailMandataire2(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return Me.SetAvertissement(cell, "Email Mandataire 2 vide")
        ElseIf Len(cell.Value) > 64 Then
            Return Me.SetErreur(cell, "Dépacement de capacité 64 caracères maximum.")
        Else
            Return Nothing
        End If
    End Function

    Private Function VerifierCINMandataire2(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return Me.SetAvertissement(cell, "le CIN Mandataire 2 vide")
        ElseIf Len(cell.Value) > 13 Then
            Return Me.SetErreur(cell, "Dépacement de capacité 13 caracères maximum.")
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Checks the name, CIN, matricule and account number of every employee row, in the same pass
    ''' structure as analyserTiers.
    ''' </summary>
    Private Sub analyserSalarie()
        Dim cell As DataGridViewCell
        Try
            Me.listAvertissement.Clear()
            Me.listErreurs.Clear()
            With Me.dgvData.Rows
                Me.prepareProgression()
                For i As Integer = 0 To .Count - 1
                    Me.updateProgresse(i)
                    cell = .Item(i).Cells("NomEtPrenom")
                    Me.VerifierNomEtPrenom(cell)
                    cell = .Item(i).Cells("CIN")
                    ' With a Tag of "Salaries", VerifierCIN and VerifierMatricule turn an empty
                    ' value into a warning instead of an error.
                    Me.VerifierCIN(cell)
                    cell = .Item(i).Cells("Matricule")
                    Me.VerifierMatricule(cell)
                    cell = .Item(i).Cells("NumCompte")
                    Me.VerifierNumCompte(cell)
                Next
                Me.finProgression()
                Me.initGridView()
                Me.afficherErreurs()
                Me.afficherAvertissement()
                Me.Notifier()
            End With
        Catch ex As Exception
            Me.afficherMsgBox(ex.Source & " : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The full name is required, with a limit of 35 characters.
    ''' </summary>
    Private Function VerifierNomEtPrenom(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return Me.SetErreur(cell, "Nom et prénom invalide")
        ElseIf Len(cell.Value) > 35 Then
            Return Me.SetErreur(cell, "Dépacement de capacité 35 caracères maximum.")
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Checks every agent column. Montant is tested before CodeOp because the operation code rules
    ''' read the amount.
    ''' </summary>
    Private Sub analyserAgents()
        Dim cell, cellMontant As DataGridViewCell
        Try
            Me.listAvertissement.Clear()
            Me.listErreurs.Clear()
            With Me.dgvData.Rows
                Me.prepareProgression()
                For i As Integer = 0 To .Count - 1
                    Me.updateProgresse(i)
                    cell = .Item(i).Cells("Matricule")
                    Me.VerifierMatricule(cell)
                    cell = .Item(i).Cells("Nom")
                    Me.VerifierNom(cell)
                    cell = .Item(i).Cells("Prenom")
                    Me.VerifierPrenom(cell)
                    cell = .Item(i).Cells("DateNaissance")
                    Me.VerifierDateNaissance(cell)
                    cell = .Item(i).Cells("LieuNaissance")
                    Me.VerifierLieuNaissance(cell)
                    cell = .Item(i).Cells("Nationalite")
                    Me.VerifierNationalite(cell)
                    cell = .Item(i).Cells("CIN")
                    Me.VerifierCIN(cell)
                    cell = .Item(i).Cells("Adresse")
                    Me.VerifierAdresse(cell)
                    cell = .Item(i).Cells("Mail")
                    Me.VerifierEmail(cell)
                    cell = .Item(i).Cells("Tel")
                    Me.VerifierTel(cell)
                    cell = .Item(i).Cells("Fonction")
                    Me.VerifierFonction(cell)
                    ' Kept separately because the same cell is passed to VerifierCodeOp as the
                    ' amount to compare against.
                    cellMontant = .Item(i).Cells("Montant")
                    ' CodeOp is skipped when the amount cannot be parsed. Val on an invalid amount
                    ' would make the code-versus-amount rules give misleading results.
                    If Me.VerifierMontant(cellMontant) Is Nothing Then
                        cell = .Item(i).Cells("CodeOp")
                        Me.VerifierCodeOp(cell, cellMontant)
                    End If
                Next
                Me.finProgression()
                Me.initGridView()
                Me.afficherErreurs()
                Me.afficherAvertissement()
                Me.Notifier()
            End With
        Catch ex As Exception
            Me.afficherMsgBox(ex.Source & " : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' An empty date is an error. Otherwise the text is parsed with CDate in the current culture
    ''' and written back in short-date form, so the imported text follows one format.
    ''' </summary>
    Private Function VerifierDateNaissance(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return Me.SetErreur(cell, "Date Naissance vide")
        Else
            Try
                ' CDate throws on text it cannot parse, and the catch turns that into the
                ' "invalide" error.
                Dim dateNaissance As Date = CDate(cell.Value.ToString())
                ' Goes through majValeur because this can run on the analysis thread. Invoke
                ' waits, so the cell holds the new text before the function returns.
                Me.majValeur(cell, dateNaissance.ToShortDateString())
            Catch ex As Exception
                Return Me.SetErreur(cell, "Date Naissance invalide")
            End Try
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' The phone number is required, with a limit of 15 characters.
    ''' </summary>
    Private Function VerifierTel(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return Me.SetErreur(cell, "Téléphone vide")
        ElseIf Len(cell.Value) > 15 Then
            Return Me.SetErreur(cell, "Dépacement de capacité,15 caracères maximum.")
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' The function field is optional: empty gives a warning. The limit is 15 characters.
    ''' </summary>
    Private Function VerifierFonction(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return Me.SetAvertissement(cell, "Fonction vide")
        ElseIf Len(cell.Value) > 15 Then
            Return Me.SetErreur(cell, "Dépacement de capacité,15 caracères maximum.")
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Email is optional for agents: empty gives a warning. The limit is 60 characters.
    ''' </summary>
    Private Function VerifierEmail(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return Me.SetAvertissement(cell, "Email vide")
        ElseIf Len(cell.Value) > 60 Then
            Return Me.SetErreur(cell, "Dépacement de capacité,60 caracères maximum.")
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' The address is optional: empty gives a warning. The limit is 50 characters.
    ''' </summary>
    Private Function VerifierAdresse(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return Me.SetAvertissement(cell, "Adresse vide")
        ElseIf Len(cell.Value) > 50 Then
            Return Me.SetErreur(cell, "Dépacement de capacité,50 caracères maximum.")
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Nationality is required, with a limit of 15 characters.
    ''' </summary>
    Private Function VerifierNationalite(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return Me.SetErreur(cell, "Nationalité vide")
        ElseIf Len(cell.Value) > 15 Then
            Return Me.SetErreur(cell, "Dépacement de capacité,15 caracères maximum.")
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Place of birth is required, with a limit of 20 characters.
    ''' </summary>
    Private Function VerifierLieuNaissance(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return Me.SetErreur(cell, "Lieu de naissance vide")
        ElseIf Len(cell.Value) > 20 Then
            Return Me.SetErreur(cell, "Dépacement de capacité,20 caracères maximum.")
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' The last name is required, with a limit of 15 characters. VerifierPrenom applies the same
    ''' rules to the first name.
    ''' </summary>
    Private Function VerifierNom(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return Me.SetErreur(cell, "Nom invalide")
        ElseIf Len(cell.Value) > 15 Then
            Return Me.SetErreur(cell, "Dépacement de capacité,15 caracères maximum.")
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Validates the one-letter operation code against the amount in cMontant. The code must be one
    ''' of C, O, X, R, N, P or L. Only R may carry an amount, and R must carry one. When an R has no
    ''' amount, the returned error points at the amount cell, not at the code cell.
    ''' </summary>
    Private Function VerifierCodeOp(ByVal cell As DataGridViewCell, ByVal cMontant As DataGridViewCell) As Alert
        Dim listCodes As New List(Of String)
        With listCodes
            .AddRange(New String() {"C", "O", "X", "R", "N", "P", "L"})
        End With
        ' The uppercased text is written back before any test, so a typed "r" is stored as "R".
        ' The equality tests below depend on that, because they compare with "R" without
        ' uppercasing.
        Me.majValeur(cell, cell.Value.ToString().ToUpper())
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return Me.SetErreur(cell, "Code opération invalide")
        ElseIf Len(cell.Value) > 1 Then
            Return Me.SetErreur(cell, "Dépacement de capacité,1 caracère maximum.")
        ElseIf Not listCodes.Contains(cell.Value.ToString().ToUpper()) Then
            Return Me.SetErreur(cell, "Code opération invalide")
        ElseIf cell.Value <> "R" And Val(cMontant.Value) > 0 Then
            Return Me.SetErreur(cell, "Code opération inadequat au rechargement ")
        ElseIf cell.Value = "R" And Val(cMontant.Value) = 0 Then
            Return Me.SetErreur(cMontant, "Veuillez renseigner un montant pour le rechargement")
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' The first name is required, with a limit of 15 characters.
    ''' </summary>
    Private Function VerifierPrenom(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            Return Me.SetErreur(cell, "Prénom invalide")
        ElseIf Len(cell.Value) > 15 Then
            Return Me.SetErreur(cell, "Dépacement de capacité,15 caracères maximum.")
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Normalises the amount and reports only values that cannot be parsed. An empty amount becomes
    ''' 0, and any parsable number is written back in the form Double.ToString gives it.
    ''' </summary>
    Private Function VerifierMontant(ByVal cell As DataGridViewCell) As Alert
        ' Blank or whitespace-only input is stored as 0. The next line then parses "0" and the
        ' cell ends up holding "0".
        If String.IsNullOrEmpty(cell.Value.ToString().Trim()) Then Me.majValeur(cell, 0)
        Try
            ' CDbl follows the current culture. For example, "0150" parses to 150 and is rewritten
            ' as "150", and "abc" throws and gives "Montant incorrect".
            Dim montant As Double = CDbl(cell.Value.ToString())
            ' Writing back through majValeur keeps the analysis thread off the control, and the
            ' Invoke completes before the next step runs.
            Me.majValeur(cell, montant.ToString())
        Catch ex As Exception
            Return Me.SetErreur(cell, "Montant incorrect")
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Shared by the Agents and Salaries grids. The Tag decides whether an empty CIN is an error
    ''' (Agents) or a warning. The limit is 14 characters.
    ''' </summary>
    Private Function VerifierCIN(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            If Me.Tag = "Agents" Then
                Return Me.SetErreur(cell, "CIN vide")
            Else
                Return Me.SetAvertissement(cell, "CIN vide")
            End If
        ElseIf Len(cell.Value) > 14 Then
            Return Me.SetErreur(cell, "Dépacement de capacité 14 caracères maximum.")
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Also shared by both grids. An empty matricule is an error only for Agents, and a value
    ''' longer than 5 characters is always an error.
    ''' </summary>
    Private Function VerifierMatricule(ByVal cell As DataGridViewCell) As Alert
        If String.IsNullOrEmpty(cell.Value.ToString()) Then
            If Me.Tag = "Agents" Then
                Return Me.SetErreur(cell, "Matricule vide")
            Else
                Return Me.SetAvertissement(cell, "Matricule vide")
            End If
        ElseIf Len(cell.Value) > 5 Then
            Return Me.SetErreur(cell, "Dépacement de capacité 5 caracères maximum.")
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' The account text is checked by ParametresEtTypes.verifierRib. A False result and an
    ''' exception from that call give the same error.
    ''' </summary>
    Private Function VerifierNumCompte(ByVal cell As DataGridViewCell) As Alert
        Try
            If Not ParametresEtTypes.verifierRib(cell.Value.ToString()) Then
                Return Me.SetErreur(cell, "Numéro de compte incorrect.")
            End If
        Catch ex As Exception
            Return Me.SetErreur(cell, "Numéro de compte incorrect.")
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Called at the start of each analysis and each import. Maximum is the grid's row count (it has
    ''' no placeholder row), so the bar stops just short of the end. With 11 rows the last index
    ''' reported is 10, shown as 91%. The grid and the analyse button stay disabled until
    ''' finProgression runs.
    ''' </summary>
    Private Sub prepareProgression()
        If Me.ProgressBarChargement.InvokeRequired Then
            Dim d As New affichage(AddressOf prepareProgression)
            Me.ProgressBarChargement.Invoke(d)
        Else
            Me.dgvData.Enabled = False
            Me.PanelProgress.Visible = True
            Me.lblProgresse.Text = String.Format("{0}%", 0)
            Me.ProgressBarChargement.Maximum = Me.dgvData.Rows.Count
            Me.ProgressBarChargement.Value = 0
            Me.btnAnalyser.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Reports row index i both as a percentage and as the bar's value. The summary on
    ''' prepareProgression explains why the bar never reaches its maximum.
    ''' </summary>
    Private Sub updateProgresse(ByVal i As Integer)
        If Me.ProgressBarChargement.InvokeRequired Then
            Dim d As New updateProgresseDelegate(AddressOf updateProgresse)
            Me.ProgressBarChargement.Invoke(d, i)
        Else
            ' CInt rounds half to even. With 8 rows, i = 1 gives 12.5 and is shown as 12%, and i =
            ' 3 gives 37.5 and is shown as 38%.
            Me.lblProgresse.Text = String.Format("{0}%", CInt(i * 100 / Me.ProgressBarChargement.Maximum))
            Me.ProgressBarChargement.Value = i
        End If
    End Sub

    ''' <summary>
    ''' Undoes prepareProgression and clears analysethread. importation calls it too, which also
    ''' clears that field after an import.
    ''' </summary>
    Private Sub finProgression()
        If Me.ProgressBarChargement.InvokeRequired Then
            Dim d As New affichage(AddressOf finProgression)
            Me.ProgressBarChargement.Invoke(d)
        Else
            Me.dgvData.Enabled = True
            Me.PanelProgress.Visible = False
            Me.btnAnalyser.Enabled = True
            ' From this point FormClosing no longer asks whether to stop an analysis.
            Me.analysethread = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Runs only after a successful import. It reports success and closes the form with
    ''' DialogResult OK, the value that FormClosing lets through while the import thread is still
    ''' alive.
    ''' </summary>
    Private Sub finImportation()
        If Me.dgvData.InvokeRequired Then
            Dim d As New affichage(AddressOf finImportation)
            Me.dgvData.Invoke(d)
        Else
            MsgBox("Importation effectué avec succès", MsgBoxStyle.OkOnly, "PELNONIX Génération de virements")
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The row is built on the import thread, but AddSalarieRow runs on the UI thread through
    ''' Invoke. The table is then changed only by the thread that owns the form. The three helpers
    ''' below work the same way for their own tables.
    ''' </summary>
    Private Sub ajouterSalarie(ByVal dt As DsGestionVirements.SalarieDataTable, ByVal rowsal As DsGestionVirements.SalarieRow)
        If Me.InvokeRequired Then
            Dim d As New ajoutSalarieDelegate(AddressOf ajouterSalarie)
            Me.Invoke(d, dt, rowsal)
        Else
            dt.AddSalarieRow(rowsal)
        End If
    End Sub

    ''' <summary>
    ''' Adds an agents row on the UI thread, in the same way as ajouterSalarie.
    ''' </summary>
    Private Sub ajouterAgent(ByVal dt As DsGestionVirements.AgentsDataTable, ByVal rowAgent As DsGestionVirements.AgentsRow)
        If Me.InvokeRequired Then
            Dim d As New ajoutAgentDelegate(AddressOf ajouterAgent)
            Me.Invoke(d, dt, rowAgent)
        Else
            dt.AddAgentsRow(rowAgent)
        End If
    End Sub

    ''' <summary>
    ''' Adds a tiers row on the UI thread, in the same way as ajouterSalarie.
    ''' </summary>
    Private Sub ajouterTiers(ByVal dt As DsGestionVirements.TiersDataTable, ByVal rowTiers As DsGestionVirements.TiersRow)
        If Me.InvokeRequired Then
            Dim d As New ajoutTiersDelegate(AddressOf ajouterTiers)
            Me.Invoke(d, dt, rowTiers)
        Else
            dt.AddTiersRow(rowTiers)
        End If
    End Sub

    ''' <summary>
    ''' Adds a supplier row on the UI thread, in the same way as ajouterSalarie.
    ''' </summary>
    Private Sub ajouterFournisseur(ByVal dt As DsGestionVirements.FournisseurDataTable, ByVal rowFournisseur As DsGestionVirements.FournisseurRow)
        If Me.InvokeRequired Then
            Dim d As New ajoutFournisseurDelegate(AddressOf ajouterFournisseur)
            Me.Invoke(d, dt, rowFournisseur)
        Else
            dt.AddFournisseurRow(rowFournisseur)
        End If
    End Sub

    ''' <summary>
    ''' Copies every grid row, as text, into the DsGestionVirements table that matches the Tag.
    ''' Progress is updated after each row. A failure in one branch shows its message and marks the
    ''' import as failed, and the rows added before the failure stay in the table.
    ''' </summary>
    Private Sub importation()
        ' Starts True and is set to False only in a catch. It decides between closing with success
        ' and staying open.
        Dim reussie As Boolean = True
        If Me.Tag = "Tiers" Then
            Try
                ' This is the dataset's own table, so each added row goes directly into the data
                ' the form returns.
                Dim dt As DsGestionVirements.TiersDataTable = Me.DsGestionVirements.Tiers
                Me.prepareProgression()
                Dim i As Integer = 0
                For Each row As DataGridViewRow In Me.dgvData.Rows
                    ' Skips the grid's new-entry row when one is present, since it holds no
                    ' imported data.
                    If Not row.IsNewRow Then
                        Me.updateProgresse(i)
                        i += 1

                        Dim rowTiers As DsGestionVirements.TiersRow = dt.NewTiersRow
                        ' dt.Count is read before the add, so the numbers follow on from what the
                        ' table already holds. With 3 existing rows, the next row gets 4.
                        rowTiers.NumTiers = dt.Count + 1
                        rowTiers.NomTiers = row.Cells("NomTiers").Value.ToString()
                        rowTiers.IdNational = row.Cells("IdNational").Value.ToString()
                        rowTiers.NumCompte = row.Cells("NumCompte").Value.ToString()

                        ' Adding goes through ajouterTiers, so the table is touched on the UI
                        ' thread while the loop itself stays on this worker.
                        Me.ajouterTiers(dt, rowTiers)
                    End If
                Next

            Catch ex As Exception
                Me.afficherMsgBox(ex.Source & " : " & ex.Message)
                reussie = False
            End Try
        ElseIf Me.Tag = "Salaries" Then
            Try
                Dim dt As DsGestionVirements.SalarieDataTable = Me.DsGestionVirements.Salarie
                Me.prepareProgression()
                Dim i As Integer = 0
                For Each row As DataGridViewRow In Me.dgvData.Rows
                    If Not row.IsNewRow Then
                        Me.updateProgresse(i)
                        i += 1

                        Dim rowsal As DsGestionVirements.SalarieRow = dt.NewSalarieRow

                        rowsal.NumSalarie = dt.Count + 1
                        rowsal.NomEtPrenom = row.Cells("NomEtPrenom").Value.ToString()
                        rowsal.CIN = row.Cells("CIN").Value.ToString()
                        rowsal.Matricule = row.Cells("Matricule").Value.ToString()
                        rowsal.NumCompte = row.Cells("NumCompte").Value.ToString()

                        Me.ajouterSalarie(dt, rowsal)
                    End If
                Next
            Catch ex As Exception
                Me.afficherMsgBox(ex.Source & " : " & ex.Message)
                reussie = False
            End Try
        ElseIf Me.Tag = "Agents" Then
            Try
                Dim dt As DsGestionVirements.AgentsDataTable = Me.DsGestionVirements.Agents
                Me.prepareProgression()
                Dim i As Integer = 0
                For Each row As DataGridViewRow In Me.dgvData.Rows
                    If Not row.IsNewRow Then
                        Me.updateProgresse(i)
                        i += 1

                        Dim rowAgent As DsGestionVirements.AgentsRow = dt.NewAgentsRow

                        ' Agent rows get no running number. Every cell, including the normalised
                        ' date and amount, is copied as the text the grid shows.
                        rowAgent.Matricule = row.Cells("Matricule").Value.ToString()
                        rowAgent.Nom = row.Cells("Nom").Value.ToString()
                        rowAgent.Prenom = row.Cells("Prenom").Value.ToString()
                        rowAgent.DateNaissance = row.Cells("DateNaissance").Value.ToString()
                        rowAgent.LieuNaissance = row.Cells("LieuNaissance").Value.ToString()
                        rowAgent.Nationalite = row.Cells("Nationalite").Value.ToString()
                        rowAgent.CIN = row.Cells("CIN").Value.ToString()
                        rowAgent.Adresse = row.Cells("Adresse").Value.ToString()
                        rowAgent.Email = row.Cells("Mail").Value.ToString()
                        rowAgent.Tel = row.Cells("Tel").Value.ToString()
                        rowAgent.Fonction = row.Cells("Fonction").Value.ToString()
                        rowAgent.CodeOp = row.Cells("CodeOp").Value.ToString()
                        rowAgent.Montant = row.Cells("Montant").Value.ToString()
                        Me.ajouterAgent(dt, rowAgent)
                    End If
                Next

            Catch ex As Exception

                Me.afficherMsgBox(ex.Source & " : " & ex.Message)
                reussie = False
            End Try

        ElseIf Me.Tag = "Fournisseurs" Then
            Try
                Dim dt As DsGestionVirements.FournisseurDataTable = Me.DsGestionVirements.Fournisseur
                Me.prepareProgression()
                Dim i As Integer = 0
                For Each row As DataGridViewRow In Me.dgvData.Rows
                    If Not row.IsNewRow Then
                        Me.updateProgresse(i)
                        i += 1
                        Dim rowFournisseur As DsGestionVirements.FournisseurRow = dt.NewFournisseurRow

                        ' Suppliers are numbered like tiers and employees, as the current row
                        ' count plus one.
                        rowFournisseur.NumFournisseur = dt.Count + 1
                        rowFournisseur.NomFournisseur = row.Cells("NomFournisseur").Value.ToString()
                        rowFournisseur.IDNational = row.Cells("IDNational").Value.ToString()
                        rowFournisseur.NumCompte = row.Cells("NumCompte").Value.ToString()
                        rowFournisseur.Banque = row.Cells("Banque").Value.ToString()
                        rowFournisseur.Telephone = row.Cells("Telephone").Value.ToString()
                        rowFournisseur.Fax = row.Cells("Fax").Value.ToString()
                        rowFournisseur.CapitalSocial = row.Cells("CapitalSocial").Value.ToString()
                        rowFournisseur.AdresseLigne1 = row.Cells("AdresseLigne1").Value.ToString()
                        rowFournisseur.AdresseLigne2 = row.Cells("AdresseLigne2").Value.ToString()
                        rowFournisseur.SiegeSocial = row.Cells("SiegeSocial").Value.ToString()
                        rowFournisseur.NomMandataire1 = row.Cells("NomMandataire1").Value.ToString()
                        rowFournisseur.FonctionMandataire1 = row.Cells("FonctionMandataire1").Value.ToString()
                        rowFournisseur.TelMandataire1 = row.Cells("TelMandataire1").Value.ToString()
                        rowFournisseur.FaxMandataire1 = row.Cells("FaxMandataire1").Value.ToString()
                        rowFournisseur.EmailMandataire1 = row.Cells("EmailMandataire1").Value.ToString()
                        rowFournisseur.CINMandataire1 = row.Cells("CINMandataire1").Value.ToString()
                        rowFournisseur.NomMandataire2 = row.Cells("NomMandataire2").Value.ToString()
                        rowFournisseur.FonctionMandataire2 = row.Cells("FonctionMandataire2").Value.ToString()
                        rowFournisseur.TelMandataire2 = row.Cells("TelMandataire2").Value.ToString()
                        rowFournisseur.FaxMandataire2 = row.Cells("FaxMandataire2").Value.ToString()
                        rowFournisseur.EmailMandataire2 = row.Cells("EmailMandataire2").Value.ToString()
                        rowFournisseur.CINMandataire2 = row.Cells("CINMandataire2").Value.ToString()

                        Me.ajouterFournisseur(dt, rowFournisseur)
                    End If
                Next

            Catch ex As Exception
                Me.afficherMsgBox(ex.Source & " : " & ex.Message)
                reussie = False
            End Try

        End If
        ' Called whether or not the import succeeded, so the grid and the analyse button are
        ' re-enabled in both cases.
        Me.finProgression()
        ' After a failure the form stays open, so the error is not followed by the success message.
        If reussie Then Me.finImportation()
    End Sub


    ''' <summary>
    ''' The button is disabled before the start, so a second click cannot reach Start while the
    ''' import is running.
    ''' </summary>
    Private Sub btnImporter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImporter.Click
        Me.btnImporter.Enabled = False
        Me.importationThread.Start()
    End Sub

    ''' <summary>
    ''' Guards both worker threads. Closing is refused during an import, and during an analysis the
    ''' user chooses between stopping it or staying on the form.
    ''' </summary>
    Private Sub Visualiseur_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is refused while the import thread is alive, also while it waits inside Invoke.
        ' The Close issued from finImportation comes with DialogResult OK and goes through.
        If importationThread.IsAlive AndAlso Me.DialogResult <> Windows.Forms.DialogResult.OK Then
            MsgBox("le processus d'importation en cours..", MsgBoxStyle.OkOnly, "Importation de virement de salaire")
            e.Cancel = True
        End If
        ' A non-Nothing value means an analysis is still between its start and finProgression.
        If Not Me.analysethread Is Nothing Then
            Dim result As MsgBoxResult = MsgBox("le processus d'analyse de données en cours, [OK] pour arrêter l'analyse et quitter", MsgBoxStyle.OkCancel, "Importation des données")
            If result = MsgBoxResult.Ok Then
                ' The analysis may have ended while the box was open.
                If Me.analysethread IsNot Nothing Then Me.analysethread.Abort()
            ElseIf result = MsgBoxResult.Cancel Then
                ' Keeps the form open and lets the analysis continue.
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adjusts headers and column sizing for the columns this Tag's grid has, then starts the first
    ''' analysis.
    ''' </summary>
    Private Sub Visualiseur_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        If Me.dgvData.Columns.Contains("IdNational") Then
            Me.dgvData.Columns("IdNational").HeaderText = "ID National"
        End If

        If Me.dgvData.Columns.Contains("NomTiers") Then
            Me.dgvData.Columns("NomTiers").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            Me.dgvData.Columns("NomTiers").HeaderText = "Nom de Tiers"
        End If

        If Me.dgvData.Columns.Contains("NomEtPrenom") Then
            Me.dgvData.Columns("NomEtPrenom").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            Me.dgvData.Columns("NomEtPrenom").HeaderText = "Nom et prénom"
        End If

        ' Both branches widen NumCompte to fit its content. Only the Agents grid is left
        ' unchanged.
        If Me.Tag = "Fournisseurs" Then
            Me.dgvData.Columns("NumCompte").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        ElseIf Me.Tag <> "Agents" Then
            Me.dgvData.Columns("NumCompte").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        End If

        ' Only the Agents grid gets these accented or longer header captions.
        If Me.Tag = "Agents" Then
            Me.dgvData.Columns("Prenom").HeaderText = "Prénom"
            Me.dgvData.Columns("Matricule").HeaderText = "Matricule"
            Me.dgvData.Columns("Tel").HeaderText = "Téléphone"
        End If

        ' Called with Nothing arguments. The handler reads only the Tag, so the sender and event
        ' arguments are not needed.
        btnAnalyser_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Leaves without importing. FormClosing still runs, so a running analysis still triggers its
    ''' prompt.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#Region "gestion erreur validation "

    ''' <summary>
    ''' Builds an error for the cell and stores it in listErreurs, replacing any error already
    ''' stored for the same row and column. It returns the Alert so that CellEndEdit can paint it.
    ''' </summary>
    Private Function SetErreur(ByVal cell As DataGridViewCell, ByVal message As String) As Alert
        Dim alert As New Alert
        ' The column name is stored instead of the index, and the painters look cells up by this
        ' name.
        alert.colonne = Me.dgvData.Columns(cell.ColumnIndex).Name
        alert.message = message
        alert.ligne = cell.RowIndex
        alert.type = typeAlert.Erreur
        ' Alert.Equals compares only row and column, so this removes the older error for the cell
        ' whatever its message was.
        If Me.listErreurs.Contains(alert) Then
            Me.listErreurs.Remove(alert)
        End If
        Me.listErreurs.Add(alert)

        Return alert
    End Function

    ''' <summary>
    ''' Works like SetErreur but stores into listAvertissement. A cell can therefore hold one
    ''' warning, with the same replace-by-position rule.
    ''' </summary>
    Private Function SetAvertissement(ByVal cell As DataGridViewCell, ByVal message As String) As Alert
        Dim alert As New Alert
        alert.colonne = Me.dgvData.Columns(cell.ColumnIndex).Name
        alert.message = message
        alert.ligne = cell.RowIndex
        alert.type = typeAlert.Avertissement
        If Me.listAvertissement.Contains(alert) Then
            Me.listAvertissement.Remove(alert)
        End If

        Me.listAvertissement.Add(alert)

        Return alert

    End Function

    ''' <summary>
    ''' Colours each warned cell yellow and puts the message in its tooltip. It runs after
    ''' afficherErreurs in the analysis pass.
    ''' </summary>
    Private Sub afficherAvertissement()

        If Me.dgvData.InvokeRequired Then
            Dim d As New affichage(AddressOf afficherAvertissement)
            Me.dgvData.Invoke(d)
        Else
            Dim liste As DataGridViewRowCollection = Me.dgvData.Rows
            For Each al As Alert In Me.listAvertissement
                ' ligne is a grid row index, kept current across deletions by
                ' dgvData_UserDeletingRow, so the lookup lands on the right row.
                liste.Item(al.ligne).Cells(al.colonne).Style.BackColor = Color.Yellow
                liste.Item(al.ligne).Cells(al.colonne).ToolTipText = al.message
            Next

        End If

    End Sub

    ''' <summary>
    ''' Shows the two counts. A non-zero count is shown in bold on a coloured background and zero in
    ''' regular type, and import is enabled only when there are no errors.
    ''' </summary>
    Private Sub Notifier()

        If Me.InvokeRequired Then
            Dim d As New affichage(AddressOf Notifier)
            Me.Invoke(d)
        Else

            ' Warnings are only counted here. They never affect btnImporter.
            If Me.listAvertissement.Count > 0 Then
                Me.lblNbAvertissement.Font = New Font("Microsoft Sans Serif", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                Me.lblNbAvertissement.BackColor = Color.Yellow
                Me.lblNbAvertissement.Text = String.Format("Avertissements : {0}", Me.listAvertissement.Count)
            Else
                Me.lblNbAvertissement.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Me.lblNbAvertissement.ForeColor = Color.Black
                Me.lblNbAvertissement.BackColor = Me.BackColor
                Me.lblNbAvertissement.Text = "Avertissements : 0"
            End If

            If Me.listErreurs.Count > 0 Then
                Me.lblNbErreurs.Font = New Font("Microsoft Sans Serif", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                Me.lblNbErreurs.BackColor = Color.Red
                Me.lblNbErreurs.Text = String.Format("Erreurs : {0}", Me.listErreurs.Count)
            Else
                Me.lblNbErreurs.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                Me.lblNbErreurs.ForeColor = Color.Black
                Me.lblNbErreurs.BackColor = Me.BackColor
                Me.lblNbErreurs.Text = "Erreurs : 0"
            End If

            ' This single assignment is what gates import after every analysis, edit and row
            ' deletion.
            Me.btnImporter.Enabled = Me.listErreurs.Count = 0
        End If
    End Sub

    ''' <summary>
    ''' Paints every stored error. It also appends a "column : message" line to the row's ErrorText,
    ''' which is why initGridView must clear that text before each pass.
    ''' </summary>
    Private Sub afficherErreurs()
        If Me.dgvData.InvokeRequired Then
            Dim d As New affichage(AddressOf afficherErreurs)
            Me.dgvData.Invoke(d)
        Else

            Dim liste As DataGridViewRowCollection = Me.dgvData.Rows
            For Each al As Alert In Me.listErreurs
                Dim row As DataGridViewRow = liste.Item(al.ligne)

                ' For example, two errors on row 4, in NomTiers and NumCompte, give that row two
                ' lines, one for each column.
                row.ErrorText &= al.colonne & " : " & al.message & vbCrLf
                liste.Item(al.ligne).Cells(al.colonne).Style.BackColor = Color.LightCoral
                liste.Item(al.ligne).Cells(al.colonne).ErrorText = al.message
                liste.Item(al.ligne).Cells(al.colonne).ToolTipText = al.message
            Next
        End If
    End Sub

    ''' <summary>
    ''' Shows a message box on the UI thread. Worker threads go through this helper to report their
    ''' exceptions.
    ''' </summary>
    Private Sub afficherMsgBox(ByVal msg As String)
        If Me.InvokeRequired Then
            Dim d As New afficherMsgBoxDelegate(AddressOf afficherMsgBox)
            Me.Invoke(d, msg)
        Else
            MsgBox(msg, MsgBoxStyle.OkOnly, "PELNONIX Génération de virements")
        End If
    End Sub

    ''' <summary>
    ''' Checks every column of the row the user just created, so that required-field errors appear
    ''' at once without waiting for an edit.
    ''' </summary>
    Private Sub dgvData_UserAddedRow(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgvData.UserAddedRow
        For i As Int16 = 0 To Me.dgvData.Columns.Count - 1
            ' The new row sits just above the fresh entry row. With RowCount 5, index 3 is the row
            ' that is checked. sender is Nothing because CellEndEdit does not read it.
            Me.dgvData_CellEndEdit(Nothing, New DataGridViewCellEventArgs(i, Me.dgvData.RowCount() - 2))
        Next
    End Sub

    ''' <summary>
    ''' Resets every row and cell to the unmarked state, with a white background and no error or
    ''' tooltip text, so a new analysis starts from a blank grid.
    ''' </summary>
    Private Sub initGridView()
        If Me.dgvData.InvokeRequired Then
            Dim d As New affichage(AddressOf initGridView)
            Me.dgvData.Invoke(d)
        Else
            For Each row As DataGridViewRow In Me.dgvData.Rows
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
    ''' Writes a cell's value on the UI thread; the Verifier functions also run on the analysis
    ''' thread.
    ''' </summary>
    Private Sub majValeur(ByVal cell As DataGridViewCell, ByVal valeur As Object)
        If Me.dgvData.InvokeRequired Then
            Dim d As New majValeurDelegate(AddressOf majValeur)
            Me.dgvData.Invoke(d, cell, valeur)
        Else
            cell.Value = valeur
        End If
    End Sub

    ''' <summary>
    ''' Re-checks only the edited cell and updates its styling, the row's error text and both lists.
    ''' The CodeOp and Montant pair also re-checks the partner cell and clears it when the pair now
    ''' agrees.
    ''' </summary>
    Private Sub dgvData_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvData.CellEndEdit
        Try

            Dim aRetirer As Alert, autreCellule As DataGridViewCell
            ' e.RowIndex and e.ColumnIndex come either from the grid or from dgvData_UserAddedRow.
            Dim cell As DataGridViewCell = dgvData.Rows(e.RowIndex).Cells(e.ColumnIndex)

            Dim colone As String = dgvData.Columns(e.ColumnIndex).Name
            Dim alert As Alert = Nothing
            ' Columns not listed below leave alert at Nothing, so editing them always clears the
            ' cell's marks and its list entries.
            If colone = "NumCompte" Then

                alert = VerifierNumCompte(cell)
            ElseIf colone = "NomEtPrenom" Then

                alert = Me.VerifierNomEtPrenom(cell)
            ElseIf colone = "Prenom" Then
                alert = Me.VerifierPrenom(cell)
            ElseIf colone = "Nom" Then
                alert = Me.VerifierNom(cell)
            ElseIf colone = "DateNaissance" Then
                alert = Me.VerifierDateNaissance(cell)
            ElseIf colone = "LieuNaissance" Then
                alert = Me.VerifierLieuNaissance(cell)
            ElseIf colone = "Nationalite" Then
                alert = Me.VerifierNationalite(cell)
            ElseIf colone = "Adresse" Then
                alert = Me.VerifierAdresse(cell)
            ElseIf colone = "Mail" Then
                alert = Me.VerifierEmail(cell)
            ElseIf colone = "Tel" Then
                alert = Me.VerifierTel(cell)
            ElseIf colone = "Fonction" Then
                alert = Me.VerifierFonction(cell)
            ElseIf colone = "CodeOp" Then
                ' A code edit also depends on the amount, so the amount cell is passed in as the
                ' value to compare against.
                autreCellule = dgvData.Rows(e.RowIndex).Cells("Montant")
                alert = Me.VerifierCodeOp(cell, autreCellule)
                ' Once the code is accepted, the amount is re-checked. A valid amount then lifts
                ' any error the amount cell still shows from an earlier check.
                If (alert Is Nothing) Then
                    alert = Me.VerifierMontant(autreCellule)
                    ' Both conditions are needed: the amount must be valid, and the amount cell
                    ' must still carry an error, before it is cleared.
                    If (alert Is Nothing) And (autreCellule.ErrorText <> "") Then
                        autreCellule.ErrorText = ""
                        autreCellule.Style.BackColor = Color.White
                        autreCellule.ToolTipText = ""

                        Dim errText As String = ""
                        Dim row As DataGridViewRow = dgvData.Rows(e.RowIndex)

                        ' The row text is rebuilt from the cells' own error texts, so it lists
                        ' messages without the column prefix that afficherErreurs adds.
                        For i As Integer = 0 To dgvData.Columns.Count - 1

                            autreCellule = row.Cells(i)
                            If autreCellule.ErrorText <> "" Then errText += autreCellule.ErrorText + vbCrLf

                        Next
                        row.ErrorText = errText
                        aRetirer = New Alert
                        aRetirer.colonne = "Montant"
                        ' After the loop, autreCellule holds the row's last cell, which has the
                        ' same row index as the edited row.
                        aRetirer.ligne = autreCellule.RowIndex
                        Me.listAvertissement.Remove(aRetirer)
                        Me.listErreurs.Remove(aRetirer)
                    End If

                End If

            ElseIf colone = "Montant" Then
                ' The mirror of the CodeOp branch: the amount is checked first, then the code
                ' against it, and a stale code error is cleared when both pass.
                autreCellule = dgvData.Rows(e.RowIndex).Cells("CodeOp")
                alert = Me.VerifierMontant(cell)
                If (alert Is Nothing) Then

                    ' A valid amount can make a code valid or invalid. For example, setting the
                    ' amount back to 0 makes "C" acceptable again.
                    alert = Me.VerifierCodeOp(autreCellule, cell)
                    If (alert Is Nothing) And (autreCellule.ErrorText <> "") Then
                        autreCellule.ErrorText = ""
                        autreCellule.Style.BackColor = Color.White
                        autreCellule.ToolTipText = ""

                        Dim errText As String = ""
                        Dim row As DataGridViewRow = dgvData.Rows(e.RowIndex)

                        For i As Integer = 0 To dgvData.Columns.Count - 1

                            autreCellule = row.Cells(i)
                            If autreCellule.ErrorText <> "" Then errText += autreCellule.ErrorText + vbCrLf

                        Next
                        row.ErrorText = errText
                        aRetirer = New Alert
                        aRetirer.colonne = "CodeOp"
                        ' autreCellule is again the row's last cell, so this is the edited row's
                        ' index.
                        aRetirer.ligne = autreCellule.RowIndex
                        Me.listAvertissement.Remove(aRetirer)
                        Me.listErreurs.Remove(aRetirer)
                    End If
                End If

            ElseIf colone = "Matricule" Then
                alert = Me.VerifierMatricule(cell)
            ElseIf colone = "CIN" Then
                alert = Me.VerifierCIN(cell)
            ElseIf colone = "NomTiers" Then
                alert = Me.VerifierNomTiers(cell)
            ElseIf colone = "NomFournisseur" Then
                alert = Me.VerifierNomFournisseur(cell)
            ElseIf colone = "Telephone" Then
                alert = Me.VerifierTelephone(cell)
            ElseIf colone = "Fax" Then
                alert = Me.VerifierFax(cell)
            ElseIf colone = "Banque" Then
                alert = Me.VerifierBanque(cell)
            ElseIf colone = "CapitalSocial" Then
                alert = Me.VerifierCapitalSocial(cell)
            ElseIf colone = "AdresseLigne1" Then
                alert = Me.VerifierAdresseLigne(cell, 1)
            ElseIf colone = "AdresseLigne2" Then
                alert = Me.VerifierAdresseLigne(cell, 2)
            ElseIf colone = "SiegeSocial" Then
                alert = Me.VerifierSiegeSocial(cell)
            ElseIf colone = "NomMandataire1" Then
                alert = Me.VerifierNomMandataire1(cell)
            ElseIf colone = "FonctionMandataire1" Then
                alert = Me.VerifierFonctionMandataire1(cell)
            ElseIf colone = "TelMandataire1" Then
                alert = Me.VerifierTelMandataire1(cell)
            ElseIf colone = "FaxMandataire1" Then
                alert = Me.VerifierFaxMandataire1(cell)
            ElseIf colone = "EmailMandataire1" Then
                alert = Me.VerifierEmailMandataire1(cell)
            ElseIf colone = "CINMandataire1" Then
                alert = Me.VerifierCINMandataire1(cell)
            ElseIf colone = "NomMandataire2" Then
                alert = Me.VerifierNomMandataire2(cell)
            ElseIf colone = "FonctionMandataire2" Then
                alert = Me.VerifierFonctionMandataire2(cell)
            ElseIf colone = "TelMandataire2" Then
                alert = Me.VerifierTelMandataire2(cell)
            ElseIf colone = "FaxMandataire2" Then
                alert = Me.VerifierFaxMandataire2(cell)
            ElseIf colone = "EmailMandataire2" Then
                alert = Me.VerifierEmailMandataire2(cell)
            ElseIf colone = "CINMandataire2" Then
                alert = Me.VerifierCINMandataire2(cell)
            ElseIf colone = "IdNational" Then
                ' The same column name is checked by different rules. Suppliers require the id and
                ' allow 25 characters; other grids only warn when it is empty and allow 30.
                If Me.Tag = "Fournisseurs" Then
                    alert = Me.VerifierIdNationalFournisseur(cell)
                Else
                    alert = Me.VerifierIdNational(cell)
                End If

            End If

            If alert IsNot Nothing AndAlso alert.colonne <> colone Then
                ' The CodeOp and Montant pair flagged the other cell, so the edited cell passed its
                ' own check and loses any error it had.
                cell.ErrorText = ""
                cell.Style.BackColor = Color.White
                cell.ToolTipText = ""
                aRetirer = New Alert
                aRetirer.colonne = colone
                aRetirer.ligne = e.RowIndex
                Me.listAvertissement.Remove(aRetirer)
                Me.listErreurs.Remove(aRetirer)
            End If

            ' The cell passed, so its marks and both list entries are removed. The row text is
            ' then rebuilt from whatever errors the other cells still hold.
            If alert Is Nothing Then
                cell.ErrorText = ""
                cell.Style.BackColor = Color.White
                cell.ToolTipText = ""

                ' The rebuilt text joins the remaining cell errors, one per line.
                Dim errText As String = ""
                Dim row As DataGridViewRow = dgvData.Rows(e.RowIndex)

                For i As Integer = 0 To dgvData.Columns.Count - 1

                    cell = row.Cells(i)
                    If cell.ErrorText <> "" Then errText += cell.ErrorText + vbCrLf

                Next
                row.ErrorText = errText
                ' A fresh Alert with only the row and column is enough for Remove, because Equals
                ' ignores the message and type.
                alert = New Alert
                alert.colonne = colone
                alert.ligne = e.RowIndex
                Me.listAvertissement.Remove(alert)
                Me.listErreurs.Remove(alert)

            Else
                ' The alert's own row and column are used for painting, since the CodeOp and
                ' Montant pair can point at the other cell.
                With dgvData.Rows
                    ' A warning clears the cell's error, so the row's error text and the error list
                    ' no longer count it.
                    If alert.type = typeAlert.Avertissement Then
                        .Item(alert.ligne).Cells(alert.colonne).Style.BackColor = Color.Yellow
                        .Item(alert.ligne).Cells(alert.colonne).ToolTipText = alert.message
                        .Item(alert.ligne).Cells(alert.colonne).ErrorText = ""
                        Me.listErreurs.Remove(alert)
                    Else
                        ' An error paints the cell the same way afficherErreurs does. The row's
                        ' text is rebuilt just below.
                        .Item(alert.ligne).Cells(alert.colonne).Style.BackColor = Color.LightCoral
                        .Item(alert.ligne).Cells(alert.colonne).ErrorText = alert.message
                        .Item(alert.ligne).Cells(alert.colonne).ToolTipText = alert.message
                    End If
                    ' Rebuilt after either kind of alert, so the row header shows only errors that
                    ' remain on the cells.
                    Dim errText As String = ""
                    Dim row As DataGridViewRow = dgvData.Rows(e.RowIndex)

                    For i As Integer = 0 To dgvData.Columns.Count - 1

                        cell = row.Cells(i)
                        If cell.ErrorText <> "" Then errText += cell.ErrorText + vbCrLf

                    Next
                    row.ErrorText = errText
                End With
            End If
        Catch ex As Exception
            ' A failing check shows the exception here. The counters are still refreshed below.
            MsgBox(ex.Source & " : " & ex.Message)

        End Try

        ' Refreshes the counts and the import button for every edit, whether or not it produced an
        ' alert.
        Me.Notifier()
        Me.btnImporter.Enabled = Me.listErreurs.Count = 0
    End Sub

    ''' <summary>
    ''' Keeps both lists consistent with the grid when a row is deleted. The row's own alerts are
    ''' dropped, and every later alert moves up by one row.
    ''' </summary>
    Private Sub dgvData_UserDeletingRow(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles dgvData.UserDeletingRow
        Dim alert As New Alert
        alert.ligne = e.Row.Index
        ' One Alert object is reused with each column name. Equals matches on row and column, so
        ' each pass removes that cell's entry from both lists.
        For Each col As DataGridViewColumn In Me.dgvData.Columns
            alert.colonne = col.Name
            Me.listErreurs.Remove(alert)
            Me.listAvertissement.Remove(alert)
        Next

        ' For example, deleting row 2 moves an alert on row 5 to row 4, so it still points at the
        ' same data after the grid shifts.
        For Each al As Alert In Me.listAvertissement
            If al.ligne > e.Row.Index Then
                al.ligne -= 1
            End If
        Next
        For Each al As Alert In Me.listErreurs
            If al.ligne > e.Row.Index Then
                al.ligne -= 1
            End If
        Next

        ' The counts and the import button reflect the removed alerts immediately.
        Me.Notifier()
    End Sub

#End Region


#End Region

#Region "Ihm Generale"

    ''' <summary>
    ''' Records one finding on one grid cell. The row index and column name locate the cell, the
    ''' message becomes its tooltip or error text, and the type selects the list and colour.
    ''' </summary>
    Private Class Alert
        Public message As String
        ''' <summary>
        ''' A grid row index. It is mutable so that dgvData_UserDeletingRow can shift it when rows
        ''' above are removed.
        ''' </summary>
        Public ligne As Integer
        Public colonne As String
        Public type As typeAlert

        ''' <summary>
        ''' Two alerts are equal when they share a row and column, whatever their message or type.
        ''' Contains and Remove on the lists therefore work by cell position, and a bare Alert with
        ''' only those two fields can remove an entry.
        ''' </summary>
        Public Overrides Function Equals(ByVal o As Object) As Boolean
            If o Is Nothing Then Return False
            If TypeOf o Is Alert Then
                Dim other As Alert = DirectCast(o, Alert)
                Return other.ligne = Me.ligne And other.colonne = Me.colonne
            End If
            Return False
        End Function

    End Class
#End Region

End Class
