' Lets the user pick an Excel .xls workbook or a semicolon-separated .csv file, map its columns
' onto a fixed set of agent fields, and preview the imported rows. Browsing fills the column combo
' boxes in GbColonne, straight from the CSV header line or, for a workbook, once a sheet is chosen
' in cmbSheets. The Suivant button turns on only when every required mapping has a selection. It
' then reads all data rows into dtRes and shows them in a Visualiseur dialog. The extension field,
' set when a file is chosen, picks the branch in the import and closing handlers, and the mapping
' choices are saved through ParametresEtTypes when the form closes.
Imports System.Data.OleDb
Imports BibGenerationVirements.BibGenerationVirements.Concepts

Public Class ImporterAgents
    Dim listFeuils As String()
    ''' <summary>
    ''' Result table shared between imports: its rows are cleared on each Suivant click, but its
    ''' columns are created only the first time and then kept.
    ''' </summary>
    Private dtRes As New DataTable
    ''' <summary>
    ''' Extension of the chosen file, including the dot, such as ".csv"; the import and closing
    ''' handlers branch on it.
    ''' </summary>
    Private extension As String

    Private Sub btnParcourir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnParcourir.Click
        ' DialogResult.OK and Cancel have the same numeric values as MsgBoxResult.Ok and Cancel,
        ' so the conversion compares correctly.
        Dim dlgRes As MsgBoxResult = OpenExcel.ShowDialog()
        If dlgRes = MsgBoxResult.Ok Then

            Me.cmbSheets.Items.Clear()
            Me.txtPathFile.Text = OpenExcel.FileName
            ' Stored before branching so that the import and closing handlers later follow the
            ' same format as this browse.
            extension = New IO.FileInfo(OpenExcel.FileName).Extension

            If extension.Equals(".xls", StringComparison.CurrentCultureIgnoreCase) Then
                Dim listeFeuils As String() = ParametresEtTypes.GetExcelSheetNames(OpenExcel.FileName)
                ' A Nothing result means the sheet names could not be read, so the user is told
                ' and no control is changed.
                If listeFeuils Is Nothing Then
                    MsgBox("Impossible de chercher les feuilles.")
                    Exit Sub
                End If
                cmbSheets.Items.AddRange(listeFeuils)
                ' A workbook with no sheets disables and empties both group boxes, so no stale
                ' mapping from an earlier file can be imported.
                If listeFeuils.Length > 0 Then
                    ParametresEtTypes.ActiverControles(Me.GbClasseur)
                    ' Counterpart of the SetTexteParametre calls made when the form closes,
                    ' applied here to the sheet list.
                    ParametresEtTypes.GetTexteParametre(Me.cmbSheets)
                    If Me.cmbSheets.Items.Count = 1 Then
                        ' Selecting the only sheet raises cmbSheets_SelectedIndexChanged, which
                        ' fills the column combos without a click from the user.
                        Me.cmbSheets.SelectedIndex = 0
                    End If
                Else
                    ParametresEtTypes.desActiverControles(Me.GbClasseur)
                    ParametresEtTypes.ViderControles(Me.GbClasseur)
                    ParametresEtTypes.desActiverControles(Me.GbColonne)
                    ParametresEtTypes.ViderControles(Me.GbColonne)
                End If
            ElseIf extension.Equals(".csv", StringComparison.OrdinalIgnoreCase) Then

                ' A CSV file has no sheets; its header line supplies the column names directly.
                cmbSheets.Enabled = False

                Dim Fichier As String = OpenExcel.FileName
                Dim SeparateurDeColon As String = ";"
                Dim fp As New FileIO.TextFieldParser(Fichier)
                Dim Liste() As String
                Using fp
                    fp.SetDelimiters(SeparateurDeColon)
                    ' An empty file has no header line, and so no columns.
                    Liste = If(fp.ReadFields, New String() {})

                    For Each ctl As Control In Me.GbColonne.Controls
                        If TypeOf ctl Is ComboBox Then
                            Dim cmb As ComboBox = DirectCast(ctl, ComboBox)
                            cmb.Items.Clear()
                            cmb.Items.AddRange(Liste)
                            ' Combos tagged "f" are optional mappings; the blank first entry lets
                            ' the user map nothing, and it shifts every real column one index
                            ' down.
                            If cmb.Tag = "f" Then
                                cmb.Items.Insert(0, "")
                            End If
                            ParametresEtTypes.GetTexteParametre(cmb)
                        End If
                    Next

                    ' The column combos are enabled here, but Suivant stays off until
                    ' Column_SelectedIndexChanged finds every required combo selected.
                    ParametresEtTypes.ActiverControles(Me.GbColonne)

                End Using
            End If


        End If
    End Sub

    Private Sub btnSuivant_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSuivant.Click
        dtRes.Clear()
        Dim dlgRes As MsgBoxResult

        ' dans cette partie, on crée la structure de la table des résultats temporaires

        If Not dtRes.Columns.Contains("Matricule") Then dtRes.Columns.Add("Matricule", Type.GetType("System.String"))
        If Not dtRes.Columns.Contains("CIN") Then dtRes.Columns.Add("CIN", Type.GetType("System.String"))
        If Not dtRes.Columns.Contains("Nom") Then dtRes.Columns.Add("Nom", Type.GetType("System.String"))
        If Not dtRes.Columns.Contains("Prenom") Then dtRes.Columns.Add("Prenom", Type.GetType("System.String"))
        If Not dtRes.Columns.Contains("CodeOp") Then dtRes.Columns.Add("CodeOp", Type.GetType("System.String"))
        If Not dtRes.Columns.Contains("Montant") Then dtRes.Columns.Add("Montant", Type.GetType("System.String"))
        If Not dtRes.Columns.Contains("Mail") Then dtRes.Columns.Add("Mail", Type.GetType("System.String"))
        If Not dtRes.Columns.Contains("Adresse") Then dtRes.Columns.Add("Adresse", Type.GetType("System.String"))
        If Not dtRes.Columns.Contains("DateNaissance") Then dtRes.Columns.Add("DateNaissance", Type.GetType("System.String"))
        If Not dtRes.Columns.Contains("Tel") Then dtRes.Columns.Add("Tel", Type.GetType("System.String"))
        If Not dtRes.Columns.Contains("LieuNaissance") Then dtRes.Columns.Add("LieuNaissance", Type.GetType("System.String"))
        If Not dtRes.Columns.Contains("Fonction") Then dtRes.Columns.Add("Fonction", Type.GetType("System.String"))
        If Not dtRes.Columns.Contains("Nationalite") Then dtRes.Columns.Add("Nationalite", Type.GetType("System.String"))
        ' Saved so the form can come back to where it was after it is moved off-screen while the
        ' preview is open.
        Dim initialLocation As Point = Me.Location
        Dim adp As OleDbDataAdapter = Nothing
        Dim dtView As New DataTable

        Try
            If extension.Equals(".csv", StringComparison.OrdinalIgnoreCase) Then

                Dim Fichier As String = Me.txtPathFile.Text
                Dim SeparateurDeColon As String = ";"
                Dim fp As New FileIO.TextFieldParser(Fichier)
                Dim Liste() As String
                Using fp
                    fp.SetDelimiters(SeparateurDeColon)
                    ' Reads and discards the header line, so the loop below sees only data rows.
                    Liste = fp.ReadFields
                    While Not fp.EndOfData
                        Liste = fp.ReadFields

                        Dim drTmp As DataRow = dtRes.NewRow

                        For Each ctl As Control In GbColonne.Controls
                            If TypeOf ctl Is ComboBox Then

                                Dim cmb As ComboBox = DirectCast(ctl, ComboBox)

                                ' Target field from the combo name after its first nine
                                ' characters: "CmbColumnNom" gives "Nom", so each combo must be
                                ' named after a dtRes column.
                                Dim nomColonne As String = Mid(cmb.Name, 10)

                                If cmb.Tag = "f" Then
                                    If Not String.IsNullOrEmpty(cmb.Text) Then
                                        ' Minus one undoes the blank entry at index 0: with header
                                        ' "A;B;C", picking "B" gives index 2 and so field 1.
                                        drTmp(nomColonne) = Liste(cmb.SelectedIndex - 1).ToString().Trim(" "c)
                                    Else
                                        drTmp(nomColonne) = ""
                                    End If
                                Else
                                    ' Required combos have no blank entry, so their index is the
                                    ' field index itself.
                                    drTmp(nomColonne) = Liste(cmb.SelectedIndex).ToString().Trim(" "c)
                                End If
                                ' Every mapped value is trimmed of spaces and then passed through
                                ' SansAccent before it is stored.
                                drTmp(nomColonne) = ParametresEtTypes.SansAccent(CStr(drTmp(nomColonne)))
                            End If
                        Next

                        ' Rows with both Nom and Prenom empty are dropped, which also skips blank
                        ' lines in the file.
                        If CStr(drTmp("Nom")).Length > 0 Or CStr(drTmp("Prenom")).Length > 0 Then
                            dtRes.Rows.Add(drTmp)
                        End If

                    End While
                End Using

            ElseIf extension.Equals(".xls", StringComparison.OrdinalIgnoreCase) Then

                Dim cs As String = String.Format("Provider=Microsoft.Jet.OLEDB.4.0;Data Source={0};Extended Properties=Excel 8.0;", Me.txtPathFile.Text)
                ' Removing "]" keeps the sheet name from closing the bracketed table name early.
                adp = New OleDbDataAdapter(String.Format("select * from [{0}]", Me.cmbSheets.Text.Replace("]", "")), cs)
                adp.Fill(dtView)

                For Each drView As DataRow In dtView.Rows

                    Dim dr As DataRow = dtRes.NewRow

                    For Each ctl As Control In Me.GbColonne.Controls
                        If TypeOf ctl Is ComboBox Then
                            Dim cmb As ComboBox = DirectCast(ctl, ComboBox)

                            Dim nomColonne As String = Mid(cmb.Name, 10)

                            If cmb.Tag = "f" Then
                                If Not String.IsNullOrEmpty(cmb.Text) Then
                                    ' Workbook rows are looked up by column name, so cmb.Text must
                                    ' match a column that Fill produced from the sheet.
                                    dr(nomColonne) = drView(cmb.Text).ToString().Trim(" "c)
                                Else
                                    dr(nomColonne) = ""
                                End If
                            Else
                                dr(nomColonne) = drView(cmb.Text).ToString().Trim(" "c)
                            End If
                            dr(nomColonne) = ParametresEtTypes.SansAccent(CStr(dr(nomColonne)))
                        End If
                    Next
                    ' Same filter as the CSV branch: a row needs a Nom or a Prenom to be kept.
                    If CStr(dr("Nom")).Length > 0 Or CStr(dr("Prenom")).Length > 0 Then
                        dtRes.Rows.Add(dr)
                    End If
                Next

            End If

            Dim frm As New Visualiseur
            ' The preview form receives the "Agents" tag, this form's dataset and dtRes as its
            ' bound source.
            frm.Tag = "Agents"
            frm.DsGestionVirements = Me.DsGestionVirements
            frm.dgvData.AutoGenerateColumns = True
            frm.DataBindingSource.DataSource = dtRes

            ' Moves this form off-screen, above and left of the origin, while the modal preview is
            ' shown.
            Me.Top = 0 - Me.Size.Height
            Me.Left = 0 - Me.Size.Width

            dlgRes = frm.ShowDialog()
            frm.Dispose()

            ' OK ends the import by closing this form; Cancel brings it back so the mapping can be
            ' changed and Suivant clicked again.
            If dlgRes = MsgBoxResult.Ok Then
                Me.Close()
            ElseIf dlgRes = MsgBoxResult.Cancel Then
                Me.Location = initialLocation

            End If

        Catch ex As Exception
            ' Any read or mapping error is shown to the user, and the form is put back on screen.
            MsgBox(ex.Message)
            Me.Location = initialLocation
        Finally
            If dtView IsNot Nothing Then
                dtView.Dispose()
            End If
        End Try
    End Sub

    Private Sub cmbSheets_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSheets.SelectedIndexChanged

        ' Clearing the items resets the selection to -1 and raises this event too, so the check
        ' skips reading columns when no sheet is chosen.
        If Me.cmbSheets.Items.Count <> 0 And Me.cmbSheets.SelectedIndex <> -1 Then
            Dim cols As String() = ParametresEtTypes.GetExcelColumns(Me.txtPathFile.Text, Me.cmbSheets.Text)

            For Each ctl As Control In Me.GbColonne.Controls
                If TypeOf ctl Is ComboBox Then
                    Dim cmb As ComboBox = DirectCast(ctl, ComboBox)
                    cmb.Items.Clear()
                    cmb.Items.AddRange(cols)
                    ' Same layout as the CSV branch: optional combos get a blank first entry,
                    ' which the import relies on.
                    If cmb.Tag = "f" Then
                        cmb.Items.Insert(0, "")
                    End If
                    ParametresEtTypes.GetTexteParametre(cmb)
                End If
            Next

            ParametresEtTypes.ActiverControles(Me.GbColonne)
        End If
    End Sub

    Private Sub Column_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbColumnCodeOp.SelectedIndexChanged, CmbColumnCIN.SelectedIndexChanged, CmbColumnMatricule.SelectedIndexChanged, CmbColumnNom.SelectedIndexChanged, CmbColumnPrenom.SelectedIndexChanged, CmbColumnMontant.SelectedIndexChanged, _
        CmbColumnMail.SelectedIndexChanged, CmbColumnDateNaissance.SelectedIndexChanged, CmbColumnLieuNaissance.SelectedIndexChanged, CmbColumnNationalite.SelectedIndexChanged, CmbColumnAdresse.SelectedIndexChanged, CmbColumnTel.SelectedIndexChanged, CmbColumnFonction.SelectedIndexChanged
        Dim btnActive As Boolean = True
        For Each ctl As Control In GbColonne.Controls
            If TypeOf ctl Is ComboBox Then
                Dim cmb As ComboBox = DirectCast(ctl, ComboBox)
                ' Only required (untagged) combos count, so an unmapped optional field never
                ' disables Suivant.
                If cmb.Tag <> "f" And cmb.SelectedIndex < 0 Then
                    btnActive = False
                End If
            End If
        Next
        btnSuivant.Enabled = btnActive
    End Sub


    Private Sub ImporterSalaries_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' The sheet choice is saved only for workbooks, since the sheet list stays empty for
            ' CSV files.
            If extension.Equals(".xls", StringComparison.OrdinalIgnoreCase) Then
                ParametresEtTypes.SetTexteParametre(Me.cmbSheets)
            End If

            For Each ctl As Control In GbColonne.Controls
                If TypeOf ctl Is ComboBox Then
                    ' Only combos with text are saved, and any exception in this handler is caught
                    ' and ignored so the form still closes.
                    If Not String.IsNullOrEmpty(ctl.Text) Then ParametresEtTypes.SetTexteParametre(ctl)
                End If
            Next
        Catch ex As Exception
        End Try

    End Sub

End Class
