Imports System.Data.OleDb
Imports System.IO
Imports BibGenerationVirements

Public Class ImporterVirementSalaries
    ''' <summary>
    ''' Sheet names of the chosen .xls workbook, filled when a file is browsed.
    ''' </summary>
    Private listFeuils() As String
    ''' <summary>
    ''' Result table built on each Next click and bound to the viewer; its columns are added once
    ''' and only its rows are cleared between clicks.
    ''' </summary>
    Private dtRes As New DataTable
    ''' <summary>
    ''' Extension of the chosen file, dot included; it stays Nothing until a file has been browsed.
    ''' </summary>
    Private extension As String
    ''' <summary>
    ''' Batch row passed on as is to the viewer dialog.
    ''' </summary>
    Public rowLotVSalarie As DsGestionVirements.LotVirementSalaireRow

    Private Sub btnParcourir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParcourir.Click
        If OpenExcel.ShowDialog() = MsgBoxResult.Ok Then
            cmbSheets.Items.Clear()
            txtPathFile.Text = OpenExcel.FileName

            ' The CSV test ignores case, so a file ending in ".CSV" takes the same branch.
            extension = New FileInfo(OpenExcel.FileName).Extension

            If extension.Equals(".csv", StringComparison.OrdinalIgnoreCase) Then
                cmbSheets.Enabled = False
                Dim csvFile As String = OpenExcel.FileName

                Dim fieldSeperator As String = ";"
                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(csvFile)

                    MyReader.SetDelimiters(fieldSeperator)
                    ' An empty file has no header line, and so no columns.
                    Dim strings As String() = If(MyReader.ReadFields(), New String() {})

                    'Chargement des headers  
                    For Each ctrll As Control In GbColonne.Controls
                        If TypeOf ctrll Is ComboBox Then
                            Dim cmb As ComboBox = ctrll
                            cmb.Items.Clear()
                            cmb.Items.AddRange(strings)
                            ' Combos tagged "f" get a blank first entry so an optional column can
                            ' be left unset; the CSV reading code therefore subtracts one from
                            ' their index.
                            If cmb.Tag = "f" Then
                                cmb.Items.Insert(0, "")
                            End If
                            ' Restores the remembered choice, so it must come after the items are
                            ' reloaded or the stored text would not match any entry.
                            ParametresEtTypes.GetTexteParametre(cmb)
                        End If
                    Next
                    ParametresEtTypes.ActiverControles(GbColonne)
                End Using


            ElseIf extension.Equals(".xls", StringComparison.CurrentCultureIgnoreCase) Then

                listFeuils = ParametresEtTypes.GetExcelSheetNames(OpenExcel.FileName)
                ' Nothing means the sheet list could not be read; the handler stops here without
                ' filling the sheet combo.
                If listFeuils Is Nothing Then
                    MsgBox("Impossible de chercher les feilles.")
                    Exit Sub

                End If

                cmbSheets.Items.AddRange(listFeuils)
                ' A workbook with no sheets disables and empties both groups, so no stale columns
                ' stay mappable.
                If listFeuils.Length > 0 Then
                    'Activer les controles du groupe Classeur'
                    ParametresEtTypes.ActiverControles(GbClasseur)
                    ParametresEtTypes.GetTexteParametre(cmbSheets)
                Else
                    ParametresEtTypes.desActiverControles(GbClasseur)
                    ParametresEtTypes.ViderControles(GbClasseur)

                    ParametresEtTypes.desActiverControles(GbColonne)
                    ParametresEtTypes.ViderControles(GbColonne)
                End If


            End If
        End If
    End Sub

    Private Sub btnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuivant.Click
        ' Clear drops only rows, so a repeated Next starts from an empty table with the same five
        ' string columns.
        dtRes.Clear()
        'Colonne du table resultat 'NomEtPrenom','CIN','Matricule', 'NumCompte' et 'Salaire'
        If Not dtRes.Columns.Contains("NomEtPrenom") Then
            dtRes.Columns.Add("NomEtPrenom", Type.GetType("System.String"))
        End If
        If Not dtRes.Columns.Contains("CIN") Then
            dtRes.Columns.Add("CIN", Type.GetType("System.String"))
        End If
        If Not dtRes.Columns.Contains("Matricule") Then
            dtRes.Columns.Add("Matricule", Type.GetType("System.String"))
        End If
        If Not dtRes.Columns.Contains("NumCompte") Then
            dtRes.Columns.Add("NumCompte", Type.GetType("System.String"))
        End If
        If Not dtRes.Columns.Contains("Salaire") Then
            dtRes.Columns.Add("Salaire", Type.GetType("System.String"))
        End If

        Dim initialLocation As Point = Me.Location
        Dim adapter As OleDbDataAdapter = Nothing
        Dim dtSource As New DataTable
        Try
            If extension.Equals(".csv", StringComparison.OrdinalIgnoreCase) Then
                Dim csvFile As String = txtPathFile.Text
                Dim fieldSeperator As String = ";"
                ProgressBarChargement.Visible = True
                LabelChargement.Visible = True

                Dim csvArray() As String = File.ReadAllLines(csvFile)
                ' One less than the line count to leave out the header; for example, a 51-line
                ' file gives a maximum of 50, one step per data row.
                Dim count As Integer = csvArray.Length - 1
                ProgressBarChargement.Maximum = count
                ProgressBarChargement.Value = 0
                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(csvFile)
                    'I've chosen to use the column seperator ";", you could just as easily use a 
                    'comma as well as any other.
                    MyReader.SetDelimiters(fieldSeperator)
                    Dim currentRow As String()
                    ' The header line is read here and not used, so the loop starts at the first
                    ' data row.
                    Dim strings As String() = MyReader.ReadFields()
                    Dim NomEtPrenom As String
                    Dim CIN As String
                    Dim Matricule As String
                    Dim NumCompte As String
                    Dim Salaire As String


                    While Not MyReader.EndOfData

                        ProgressBarChargement.Value += 1

                        currentRow = MyReader.ReadFields()


                        ' Name, account and salary use SelectedIndex as the field position, while
                        ' CIN and matricule subtract one for their blank first entry.
                        NomEtPrenom = ParametresEtTypes.SansAccent(currentRow(CmbColumnNomSalarie.SelectedIndex).Trim(" "c))
                        If Not String.IsNullOrEmpty(CmbColumnCIN.Text) Then
                            'La premiere entree de la liste est vide
                            CIN = currentRow(CmbColumnCIN.SelectedIndex - 1).Trim(" "c)
                        Else
                            CIN = ""
                        End If

                        If Not String.IsNullOrEmpty(CmbColumnMatricule.Text) Then
                            Matricule = ParametresEtTypes.SansAccent(currentRow(CmbColumnMatricule.SelectedIndex - 1).Trim(" "c))
                        Else
                            Matricule = ""
                        End If

                        'Numéro de compte : suppression des lettres s présentes
                        NumCompte = currentRow(CmbColumnNumCompte.SelectedIndex).Trim(" "c)
                        Dim strNumCompte As String = ""
                        ' Keeps only digit characters: "s 0012 345" becomes "0012345", since
                        ' letters and inner spaces are dropped.
                        For i As Integer = 0 To NumCompte.Length - 1
                            If IsNumeric(NumCompte(i)) Then
                                strNumCompte += NumCompte(i)
                            End If

                        Next
                        NumCompte = strNumCompte


                        Salaire = currentRow(CmbColumnSalaire.SelectedIndex).Trim(" "c)

                        ' A row is kept if name, salary or account is non-empty; a row holding
                        ' only a CIN or matricule is dropped.
                        If (NomEtPrenom.Length > 0) Or (Salaire.Length > 0) Or (NumCompte.Length > 0) Then

                            dtRes.Rows.Add(New String() {NomEtPrenom, CIN, Matricule, NumCompte, Salaire})
                        End If
                    End While
                End Using

            ElseIf extension.Equals(".xls", StringComparison.OrdinalIgnoreCase) Then

                Dim strConnexionToExcel As String
                ' Reads the .xls workbook through the Jet OLE DB provider, and the sheet name from
                ' cmbSheets is used in brackets as the table to select from.
                strConnexionToExcel = String.Format("Provider=Microsoft.Jet.OLEDB.4.0;Data Source={0};Extended Properties=Excel 8.0;", txtPathFile.Text)

                adapter = New OleDbDataAdapter(String.Format("select * from [{0}]", cmbSheets.Text), strConnexionToExcel)
                adapter.Fill(dtSource)

                For Each drSource As DataRow In dtSource.Rows

                    ' Excel columns are looked up by header name from the combo text, so no
                    ' blank-entry offset applies here; DBNull cells become empty strings through
                    ' ToString.
                    Dim NomEtPrenom As String = ParametresEtTypes.SansAccent(drSource(CmbColumnNomSalarie.Text).ToString().Trim(" "c))

                    Dim CIN As String
                    If Not String.IsNullOrEmpty(CmbColumnCIN.Text) Then
                        CIN = drSource(CmbColumnCIN.Text).ToString().Trim(" "c)
                    Else
                        CIN = ""
                    End If


                    Dim Matricule As String
                    If Not String.IsNullOrEmpty(CmbColumnMatricule.Text) Then
                        Matricule = ParametresEtTypes.SansAccent(drSource(CmbColumnMatricule.Text).ToString().Trim(" "c))
                    Else
                        Matricule = ""
                    End If

                    'Numéro de compte : suppression des lettres s présentes
                    Dim NumCompte As String = drSource(CmbColumnNumCompte.Text).ToString().Trim(" "c)

                    Dim strNumCompte As String = ""
                    ' Same digit-only filter as in the CSV branch.
                    For i As Integer = 0 To NumCompte.Length - 1
                        If IsNumeric(NumCompte(i)) Then
                            strNumCompte += NumCompte(i)
                        End If

                    Next
                    NumCompte = strNumCompte

                    Dim Salaire As String = drSource(CmbColumnSalaire.Text).ToString().Trim(" "c)


                    ' Same keep rule as the CSV branch, so both sources produce identical row sets
                    ' for identical data.
                    If (NomEtPrenom.Length > 0) Or (Salaire.Length > 0) Or (NumCompte.Length > 0) Then

                        dtRes.Rows.Add(New String() {NomEtPrenom, CIN, Matricule, NumCompte, Salaire})
                    End If
                Next
            End If

            'Masquer l'affichage 
            ProgressBarChargement.Visible = False
            LabelChargement.Visible = False

            ' The viewer receives the shared dataset, the salary batch row and the "Salaries" tag,
            ' with the other two batch rows set to Nothing, and is bound to dtRes.
            Dim frm As New VisualiseurVirement
            frm.Tag = "Salaries"
            frm.DsGestionVirements = Me.DsGestionVirements
            frm.rowLotVSalarie = rowLotVSalarie
            frm.rowLotVTiers = Nothing
            frm.rowLotVcom = Nothing
            frm.dgvData.AutoGenerateColumns = True
            frm.DataBindingSource.DataSource = dtRes

            'Modifier la localisation de la fenetre are mise a jour des donnees 
            Me.Top = 0 - Me.Size.Height
            ' Moving the form left and up by its own size puts it off-screen while the modal
            ' viewer is open; initialLocation keeps where to bring it back.
            Me.Left = 0 - Me.Size.Width

            ' Ok closes this form, and Cancel returns it to its saved location.
            Dim res As MsgBoxResult = frm.ShowDialog
            frm.Dispose()
            If res = MsgBoxResult.Ok Then
                Me.Close()
            ElseIf res = MsgBoxResult.Cancel Then
                Me.Location = initialLocation

            End If

        Catch ex As Exception
            ' On any failure the progress display is hidden, the message is shown and the form
            ' returns to where it was.
            ProgressBarChargement.Visible = False
            LabelChargement.Visible = False
            MsgBox(ex.Message)
            Me.Location = initialLocation

        Finally
            ' dtSource is disposed whichever branch ran or failed.
            If Not dtSource Is Nothing Then
                dtSource.Dispose()
            End If
        End Try
    End Sub

    Private Sub cmbSheets_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSheets.SelectedIndexChanged
        ' Runs only when a real sheet is selected, since clearing the items also fires this event
        ' with index -1.
        If (Not cmbSheets.Items.Count = 0) And (Not cmbSheets.SelectedIndex = -1) Then

            ' Column header names of the selected sheet, used as the entries of every mapping
            ' combo.
            Dim listeDesColonnes As String() = ParametresEtTypes.GetExcelColumns(txtPathFile.Text, cmbSheets.Text)


            'Chargement des headers 
            For Each ctrll As Control In GbColonne.Controls
                If TypeOf ctrll Is ComboBox Then
                    Dim cmb As ComboBox = ctrll
                    cmb.Items.Clear()
                    cmb.Items.AddRange(listeDesColonnes)
                    If cmb.Tag = "f" Then
                        cmb.Items.Insert(0, "")
                    End If

                    'Chargement du choix memorise par le user
                    ParametresEtTypes.GetTexteParametre(cmb)

                End If
            Next
            ParametresEtTypes.ActiverControles(GbColonne)
        End If
    End Sub

    Private Sub Column_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbColumnNomSalarie.SelectedIndexChanged, CmbColumnNumCompte.SelectedIndexChanged, CmbColumnSalaire.SelectedIndexChanged, CmbColumnMatricule.SelectedIndexChanged, CmbColumnCIN.SelectedIndexChanged
        ' Only name, account and salary are required; CIN and matricule may stay unset without
        ' blocking Next.
        If CmbColumnNomSalarie.SelectedIndex >= 0 And CmbColumnNumCompte.SelectedIndex >= 0 And CmbColumnSalaire.SelectedIndex >= 0 Then
            btnSuivant.Enabled = True
        Else
            btnSuivant.Enabled = False
        End If
    End Sub

    Private Sub ImporterVirementSalaries_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Any exception is caught and ignored, so saving preferences does not stop the form from
        ' closing.
        Try

            ' The sheet choice is only saved for .xls files, because the sheet combo is unused for
            ' CSV.
            If extension.Equals(".xls", StringComparison.OrdinalIgnoreCase) Then
                'Sauvegarde de la feuille choisi
                ParametresEtTypes.SetTexteParametre(cmbSheets)
            End If
            'memoriser les choix des champs
            For Each ctrll As Control In GbColonne.Controls
                If TypeOf ctrll Is ComboBox Then
                    ' Empty combos are not saved, so a previously stored choice for that column is
                    ' kept.
                    If Not String.IsNullOrEmpty(ctrll.Text) Then
                        ParametresEtTypes.SetTexteParametre(ctrll)
                    End If
                End If
            Next
        Catch ex As Exception

        End Try

    End Sub
End Class
