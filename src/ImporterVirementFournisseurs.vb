Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Imports System.Data.OleDb

Public Class ImporterVirementFournisseurs
    Private listFeuils() As String
    ''' <summary>
    ''' Result table, rebuilt from scratch on each Suivant click and bound to the viewer's data
    ''' source.
    ''' </summary>
    Private dtRes As New DataTable
    ''' <summary>
    ''' Extension of the chosen file, including the dot; it selects the CSV or Excel path in Suivant
    ''' and on closing, and stays Nothing until a file is picked.
    ''' </summary>
    Private extension As String
    ''' <summary>
    ''' Not assigned in this form; Suivant passes it to the viewer as rowLotVcom.
    ''' </summary>
    Public rowLotVFournisseur As DsGestionVirements.LotVirementVcomRow
    Private Sub btnParcourir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParcourir.Click
        ' The sheet list is cleared on every accepted choice so sheets from a previous workbook
        ' never remain.
        If OpenExcel.ShowDialog = MsgBoxResult.Ok Then
            cmbSheets.Items.Clear()
            txtPathFile.Text = OpenExcel.FileName
            extension = New IO.FileInfo(OpenExcel.FileName).Extension

            ' For a CSV there is no sheet to choose, so the column lists are filled here straight
            ' from the header line.
            If extension.Equals(".csv", StringComparison.OrdinalIgnoreCase) Then
                Me.cmbSheets.Enabled = False
                Dim path As String = OpenExcel.FileName, temp As String(), delimiter As String = ";"

                Using MyReader As New TextFieldParser(path)
                    MyReader.SetDelimiters(delimiter)
                    ' The header line fills the lists, so for the required columns SelectedIndex
                    ' equals the field position in each data line.
                    ' An empty file has no header line, and so no columns.
                    temp = If(MyReader.ReadFields(), New String() {})
                    For Each obj As Control In Me.GbColonne.Controls
                        If TypeOf obj Is ComboBox Then
                            Dim cmb As ComboBox = obj
                            cmb.Items.Clear()
                            cmb.Items.AddRange(temp)
                            ' Lists tagged "f" are optional fields; the leading empty item lets
                            ' the user leave them unmapped and shifts every real column one place
                            ' down.
                            If cmb.Tag = "f" Then
                                cmb.Items.Insert(0, "")
                            End If
                            ParametresEtTypes.GetTexteParametre(cmb)
                        End If
                    Next
                    ParametresEtTypes.ActiverControles(GbColonne)
                End Using

            ElseIf extension.Equals(".xls", StringComparison.CurrentCultureIgnoreCase) Then
                ' Nothing means the sheet names could not be read, which is reported and leaves
                ' the form unchanged.
                Dim sheetnames = ParametresEtTypes.GetExcelSheetNames(OpenExcel.FileName)
                If sheetnames Is Nothing Then
                    MsgBox("Impossible de chercher les feilles.")
                    Return
                End If
                cmbSheets.Items.AddRange(sheetnames)

                ' A workbook with no sheets disables and empties both group boxes so no stale
                ' column mapping survives.
                If sheetnames.Length > 0 Then
                    ParametresEtTypes.ActiverControles(GbClasseur)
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
        ' Clearing columns and rows first means a second click after Cancel starts from an empty
        ' table instead of appending, so every column is added again below.
        dtRes.Columns.Clear()
        dtRes.Clear()
        If Not dtRes.Columns.Contains("NomFournisseur") Then dtRes.Columns.Add("NomFournisseur", Type.GetType("System.String"))
        If Not dtRes.Columns.Contains("NumCompte") Then dtRes.Columns.Add("NumCompte", Type.GetType("System.String"))
        If Not dtRes.Columns.Contains("Montant") Then dtRes.Columns.Add("Montant", Type.GetType("System.String"))
        If Not dtRes.Columns.Contains("DateEcheance") Then dtRes.Columns.Add("DateEcheance", Type.GetType("System.String"))
        If Not dtRes.Columns.Contains("NumRemise") Then dtRes.Columns.Add("NumRemise", Type.GetType("System.String"))
        If Not dtRes.Columns.Contains("ReferenceInterne") Then dtRes.Columns.Add("ReferenceInterne", Type.GetType("System.String"))
        If Not dtRes.Columns.Contains("ReferenceCommerciale") Then dtRes.Columns.Add("ReferenceCommerciale", Type.GetType("System.String"))
        Dim initialLocation As Point = Me.Location
        Dim dtAdapt As OleDbDataAdapter = Nothing
        Dim dt As New DataTable
        Try
            If extension.Equals(".csv", StringComparison.OrdinalIgnoreCase) Then
                Dim path As String = txtPathFile.Text, nameFournisseur As String, numCompte As String, montant As String, dateEcheance As String, numRemise As String, refInterne As String, refCommercial As String, delimiter As String = ";"

                Using MyReader As New TextFieldParser(path)
                    MyReader.SetDelimiters(delimiter)
                    ' The first line is the header and is read only to skip it.
                    Dim temp As String() = MyReader.ReadFields()
                    While Not MyReader.EndOfData

                        temp = MyReader.ReadFields
                        ' Required lists have no empty item, so SelectedIndex is the field
                        ' position directly.
                        nameFournisseur = ParametresEtTypes.SansAccent(temp(Me.CmbColumnNomFournisseur.SelectedIndex).ToString().Trim(" "))

                        numCompte = temp(Me.CmbColumnNumCompte.SelectedIndex).ToString()
                        ' Keeps only the digit characters of the account, e.g. "FR76 3000-1"
                        ' becomes "7630001".
                        Dim num As String = ""
                        For i As Integer = 0 To numCompte.Length - 1
                            If IsNumeric(numCompte(i)) Then num &= numCompte(i)
                        Next
                        numCompte = num

                        montant = temp(Me.CmbColumnMontant.SelectedIndex).ToString().Trim(" ")
                        dateEcheance = temp(Me.CmbColumnDateEcheance.SelectedIndex).ToString().Trim(" ")

                        ' Les listes optionnelles commencent par un élément vide
                        If Not String.IsNullOrEmpty(Me.CmbColumnNumRemise.Text) Then
                            ' Subtracting one undoes the shift from the empty first item: a header
                            ' field at position 2 sits at index 3 in the list.
                            numRemise = temp(Me.CmbColumnNumRemise.SelectedIndex - 1).ToString().Trim(" ")
                        Else
                            numRemise = ""
                        End If

                        If Not String.IsNullOrEmpty(Me.CmbColumnRefInterne.Text) Then
                            refInterne = ParametresEtTypes.SansAccent(temp(Me.CmbColumnRefInterne.SelectedIndex - 1).ToString().Trim(" "))
                        Else
                            refInterne = ""
                        End If
                        refCommercial = ParametresEtTypes.SansAccent(temp(Me.CmbColumnRefCommercial.SelectedIndex).ToString().Trim(" "))

                        If Not String.IsNullOrEmpty(Me.CmbColumnRefCommercial.Text) Then
                            refCommercial = ParametresEtTypes.SansAccent(temp(Me.CmbColumnRefCommercial.SelectedIndex).ToString().Trim(" "))
                        Else
                            refCommercial = ""
                        End If

                        ' A line is kept when any of the four required values is non-empty; a line
                        ' holding only references, or only separators, is skipped.
                        If nameFournisseur.Length > 0 Or _
                            numCompte.Length > 0 Or _
                            montant.Length > 0 Or _
                            dateEcheance.Length > 0 Then
                            dtRes.Rows.Add(nameFournisseur, numCompte, montant, dateEcheance, numRemise, refInterne, refCommercial)
                        End If
                    End While
                End Using

            ElseIf extension.Equals(".xls", StringComparison.OrdinalIgnoreCase) Then
                ' Opens the workbook through the Jet OLE DB provider with Excel 8.0 properties,
                ' which reads .xls files.
                Dim connexion = String.Format("Provider=Microsoft.Jet.OLEDB.4.0;Data Source={0};Extended Properties=Excel 8.0;", txtPathFile.Text)
                ' The selected sheet name is used as the table name, so the first row of the sheet
                ' supplies the column names.
                dtAdapt = New OleDbDataAdapter(String.Format("select * from [{0}]", cmbSheets.Text), connexion)
                dtAdapt.Fill(dt)

                Dim nameFournisseur As String, numCompte As String, montant As String, dateEcheance As String, numRemise As String, refInterne As String, refCommercial As String

                For Each row As DataRow In dt.Rows
                    ' Excel columns are looked up by the chosen header text rather than by
                    ' position, so no offset for the empty item is needed here.
                    nameFournisseur = ParametresEtTypes.SansAccent(row(Me.CmbColumnNomFournisseur.Text).ToString().Trim(" "))
                    numCompte = row(Me.CmbColumnNumCompte.Text).ToString()
                    Dim num As String = ""
                    For i As Integer = 0 To numCompte.Length - 1
                        If IsNumeric(numCompte(i)) Then num &= numCompte(i)
                    Next
                    numCompte = num
                    montant = row(Me.CmbColumnMontant.Text).ToString().Trim(" ")
                    dateEcheance = row(Me.CmbColumnDateEcheance.Text).ToString().Trim(" ")

                    ' An empty optional choice skips the lookup entirely, since no column has an
                    ' empty name to look up.
                    If Not String.IsNullOrEmpty(Me.CmbColumnNumRemise.Text) Then
                        numRemise = row(Me.CmbColumnNumRemise.Text).ToString().Trim(" ")
                    Else
                        numRemise = ""
                    End If

                    If Not String.IsNullOrEmpty(Me.CmbColumnRefInterne.Text) Then
                        refInterne = ParametresEtTypes.SansAccent(row(Me.CmbColumnRefInterne.Text).ToString().Trim(" "))
                    Else
                        refInterne = ""
                    End If

                    If Not String.IsNullOrEmpty(Me.CmbColumnRefCommercial.Text) Then
                        refCommercial = ParametresEtTypes.SansAccent(row(Me.CmbColumnRefCommercial.Text).ToString().Trim(" "))
                    Else
                        refCommercial = ""
                    End If

                    If nameFournisseur.Length > 0 Or _
                            numCompte.Length > 0 Or _
                            montant.Length > 0 Or _
                            dateEcheance.Length > 0 Then
                        dtRes.Rows.Add(nameFournisseur, numCompte, montant, dateEcheance, numRemise, refInterne, refCommercial)
                    End If
                Next
            End If

            ' The viewer gets only the supplier lot row; the salaried and third-party lot rows are
            ' cleared so it works on the supplier lot alone.
            Dim visualiseur As VisualiseurVirement = New VisualiseurVirement
            visualiseur.Tag = "Fournisseurs"
            visualiseur.DsGestionVirements = DsGestionVirements
            visualiseur.rowLotVSalarie = Nothing
            visualiseur.rowLotVTiers = Nothing
            visualiseur.rowLotVcom = Me.rowLotVFournisseur
            visualiseur.dgvData.AutoGenerateColumns = True
            visualiseur.DataBindingSource.DataSource = dtRes

            ' Moves this form off screen, above and left of the origin, while the viewer is open,
            ' instead of hiding it.
            Me.Top = 0 - Me.Size.Height
            Me.Left = 0 - Me.Size.Width
            Dim reponse As MsgBoxResult = visualiseur.ShowDialog()
            visualiseur.Dispose()
            ' Ok ends the import and closes this form; Cancel brings it back to where it was so
            ' the mapping can be changed and Suivant clicked again.
            If reponse = MsgBoxResult.Ok Then
                Me.Close()
            ElseIf reponse = MsgBoxResult.Cancel Then
                Me.Location = initialLocation
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Me.Location = initialLocation
        Finally
            ' dt is created before the Try, so it is never Nothing here; the Excel rows are
            ' released whichever path was taken.
            If dt IsNot Nothing Then dt.Dispose()
        End Try
    End Sub
    Private Sub cmbSheets_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSheets.SelectedIndexChanged
        ' Guards against the event firing while the list is being cleared or refilled with no
        ' selection.
        If cmbSheets.Items.Count <> 0 And cmbSheets.SelectedIndex <> -1 Then
            Dim temp As String() = ParametresEtTypes.GetExcelColumns(txtPathFile.Text, cmbSheets.Text)

            For Each obj As Control In Me.GbColonne.Controls
                If TypeOf obj Is ComboBox Then
                    Dim cmb As ComboBox = obj
                    cmb.Items.Clear()
                    cmb.Items.AddRange(temp)
                    ' Same layout as for a CSV: optional lists get an empty first item, so
                    ' positions in them are one higher than in the required lists.
                    If cmb.Tag = "f" Then
                        cmb.Items.Insert(0, "")
                    End If
                    ParametresEtTypes.GetTexteParametre(cmb)
                End If
            Next
            ParametresEtTypes.ActiverControles(GbColonne)

        End If

    End Sub

    Private Sub Column_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles CmbColumnNomFournisseur.SelectedIndexChanged, CmbColumnNumCompte.SelectedIndexChanged, CmbColumnMontant.SelectedIndexChanged, _
        CmbColumnDateEcheance.SelectedIndexChanged, CmbColumnNumRemise.SelectedIndexChanged, CmbColumnRefInterne.SelectedIndexChanged, CmbColumnRefCommercial.SelectedIndexChanged
        ' The optional lists count as chosen when their empty item is selected, since it sits at
        ' index 0; only a list with no selection at all, index -1, keeps Suivant disabled.
        If CmbColumnNomFournisseur.SelectedIndex >= 0 And _
           CmbColumnNumCompte.SelectedIndex >= 0 And _
           CmbColumnMontant.SelectedIndex >= 0 And _
           CmbColumnDateEcheance.SelectedIndex >= 0 And _
           CmbColumnNumRemise.SelectedIndex >= 0 And _
           CmbColumnRefInterne.SelectedIndex >= 0 And _
           CmbColumnRefCommercial.SelectedIndex >= 0 Then
            Me.btnSuivant.Enabled = True
        Else
            Me.btnSuivant.Enabled = False
        End If
    End Sub
    Private Sub ImporterVirementFournisseurs_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' If no file was ever chosen, extension is Nothing and this call throws; the empty
            ' Catch absorbs it so the form still closes.
            If extension.Equals(".xls", StringComparison.OrdinalIgnoreCase) Then ParametresEtTypes.SetTexteParametre(Me.cmbSheets)
            For Each obj As Control In Me.GbColonne.Controls
                If TypeOf obj Is ComboBox Then
                    ' Only non-empty choices are passed on, so an unmapped optional list adds no
                    ' setting.
                    If Not String.IsNullOrEmpty(obj.Text) Then
                        ParametresEtTypes.SetTexteParametre(obj)
                    End If
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

End Class
