' Imports employee rows (name, CIN, matricule, account number) from a semicolon-separated CSV or
' an .xls workbook into a DataTable, then shows them in a Visualiseur dialog. Choosing a file
' fills the sheet list (.xls) or the column combos (.csv). For .xls, choosing a sheet fills the
' column combos. Once the name and account columns are chosen, Next reads every row, normalises
' the values and hands the table over. The chosen sheet and column texts are saved on closing and
' reapplied through GetTexteParametre when the combos are refilled.
Imports System.IO
Imports System.Data
Imports System.Data.OleDb
Imports System.Collections.Generic
Imports BibGenerationVirements.ParametresEtTypes
Imports Microsoft.VisualBasic.FileIO


''' <summary>
''' Permet d'importer des salariés 
''' </summary>
Public Class ImporterSalaries

#Region "CHAMPS PRIVES"

    ''' <summary>
    ''' Sheet names from the last .xls chosen, used to fill cmbSheets.
    ''' </summary>
    Dim listFeuils() As String
    ''' <summary>
    ''' Result table kept across Next clicks; its rows are cleared on each click and it is bound to
    ''' the viewer.
    ''' </summary>
    Dim dtRes As New DataTable
    ''' <summary>
    ''' Extension of the chosen file; it picks the CSV or the Excel path in Next and on closing.
    ''' </summary>
    Dim extension As String
#End Region


#Region "EVENEMENT CONTROLES"
    ''' <summary>
    ''' proceder vers selection du fichier excel
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btnParcourir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParcourir.Click

        'action sur click du bouton parcourir  pour sélectionner le fichier excel
        If Me.OpenExcel.ShowDialog() = MsgBoxResult.Ok Then
            ' Clearing the list also resets its selection, so old sheet names never remain with a
            ' new file.
            Me.cmbSheets.Items.Clear()
            Me.txtPathFile.Text = Me.OpenExcel.FileName
            extension = New IO.FileInfo(OpenExcel.FileName).Extension
            ' Only .xls and .csv are handled; any other extension leaves the sheet list empty and
            ' the column combos unchanged.
            If extension.Equals(".xls", StringComparison.CurrentCultureIgnoreCase) Then
                listFeuils = ParametresEtTypes.GetExcelSheetNames(Me.OpenExcel.FileName)
                ' Nothing back from GetExcelSheetNames means the workbook could not be read, so
                ' the import stops here.
                If listFeuils Is Nothing Then
                    MsgBox("Impossible de chercher les feilles.")
                    Return
                Else
                    Me.cmbSheets.Items.AddRange(listFeuils)

                    If listFeuils.Length > 0 Then
                        ParametresEtTypes.ActiverControles(GbClasseur)

                        ParametresEtTypes.GetTexteParametre(cmbSheets)
                        ' A single sheet is selected automatically, which runs
                        ' cmbSheets_SelectedIndexChanged and fills the column combos at once.
                        If Me.cmbSheets.Items.Count = 1 Then Me.cmbSheets.SelectedIndex = 0
                    Else
                        ' With no sheets, both group boxes are disabled and emptied so no stale
                        ' columns can be used.
                        ParametresEtTypes.desActiverControles(GbClasseur)
                        ParametresEtTypes.ViderControles(GbClasseur)

                        ParametresEtTypes.desActiverControles(GbColonne)
                        ParametresEtTypes.ViderControles(GbColonne)
                    End If
                End If
            ElseIf extension.Equals(".csv", StringComparison.OrdinalIgnoreCase) Then
                ' A CSV has no sheets, so the sheet list stays disabled and the columns come
                ' straight from the header line.
                Me.cmbSheets.Enabled = False
                Dim chm As String = Me.OpenExcel.FileName
                Dim delimiteur As String = ";"

                Using MyReader As New TextFieldParser(chm)
                    MyReader.SetDelimiters(delimiteur)
                    ' Combo order follows this header, and the CSV import relies on that same
                    ' order to index each data row.
                    ' An empty file has no header line, and so no columns.
                    Dim cols() As String = If(MyReader.ReadFields(), New String() {})

                    'importer les titres des colones dans les combo BOX
                    For Each ctrl As Control In GbColonne.Controls
                        If TypeOf (ctrl) Is ComboBox Then
                            Dim cmbTmp As ComboBox = CType(ctrl, ComboBox)

                            cmbTmp.Items.Clear()
                            cmbTmp.Items.AddRange(cols)
                            ' Combos tagged "f" get a blank first item, so choosing no column is
                            ' allowed. This shifts their item indexes by one from the CSV field
                            ' indexes.
                            If cmbTmp.Tag = "f" Then cmbTmp.Items.Insert(0, "")

                            ParametresEtTypes.GetTexteParametre(cmbTmp)
                        End If
                    Next

                    ParametresEtTypes.ActiverControles(GbColonne)
                End Using
            End If
        End If
    End Sub

    ''' <summary>
    ''' Quand modifier fiche, vider les colonnes déjà attribuées
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub cmbSheets_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSheets.SelectedIndexChanged

        ' Skips the event raised when the list is cleared or nothing is selected, since there is
        ' then no sheet to read columns from.
        If Me.cmbSheets.Items.Count() <> 0 And Me.cmbSheets.SelectedIndex <> -1 Then

            'importer les titres des colones dans les combo BOX
            Dim cols() As String = ParametresEtTypes.GetExcelColumns(txtPathFile.Text, cmbSheets.Text)

            For Each ctrl As Control In GbColonne.Controls
                If TypeOf (ctrl) Is ComboBox Then
                    Dim cmbTmp As ComboBox = CType(ctrl, ComboBox)

                    cmbTmp.Items.Clear()
                    cmbTmp.Items.AddRange(cols)
                    If cmbTmp.Tag = "f" Then cmbTmp.Items.Insert(0, "")

                    ParametresEtTypes.GetTexteParametre(cmbTmp)
                End If
            Next

            ParametresEtTypes.ActiverControles(GbColonne)
        End If

    End Sub

    ''' <summary>
    ''' bouton suivant pour quitter la form et lancer l'ajout
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuivant.Click

        ' Rows from an earlier attempt are removed. The columns are only added when missing,
        ' because the same table is reused.
        dtRes.Clear()
        If Not dtRes.Columns.Contains("NomEtPrenom") Then dtRes.Columns.Add("NomEtPrenom", Type.GetType("System.String"))
        If Not dtRes.Columns.Contains("CIN") Then dtRes.Columns.Add("CIN", Type.GetType("System.String"))
        If Not dtRes.Columns.Contains("Matricule") Then dtRes.Columns.Add("Matricule", Type.GetType("System.String"))
        If Not dtRes.Columns.Contains("NumCompte") Then dtRes.Columns.Add("NumCompte", Type.GetType("System.String"))


        Dim initialLocation As Point = Me.Location
        Dim ad As OleDb.OleDbDataAdapter = Nothing
        Dim emp As New Data.DataTable

        Try

            'créer un adaptator pour le fichier excel



            If extension.Equals(".csv", StringComparison.OrdinalIgnoreCase) Then
                Dim chm As String = Me.txtPathFile.Text
                Dim delimiteur As String = ";"

                Using MyReader As New TextFieldParser(chm)
                    MyReader.SetDelimiters(delimiteur)
                    ' The first record is the header line and is read only to skip it.
                    Dim currentRow() As String = MyReader.ReadFields()

                    'Loop through all lines in the file. 
                    While Not MyReader.EndOfData
                        currentRow = MyReader.ReadFields

                        ' CSV rows are indexed by the combo position, which matches the header
                        ' order because the combo was filled from it.
                        Dim nomprenom As String = ParametresEtTypes.SansAccent(currentRow(CmbColumnNom.SelectedIndex)).ToString.Trim(" ")
                        Dim cin As String
                        If Not String.IsNullOrEmpty(CmbColumnCIN.Text) Then

                            ' The minus one undoes the blank item inserted for "f" combos. For
                            ' example, with header "Nom;CIN;Compte" the CIN combo holds "", Nom,
                            ' CIN, Compte; choosing CIN gives index 2, so field 1 is read.
                            cin = ParametresEtTypes.SansAccent(currentRow(CmbColumnCIN.SelectedIndex - 1).ToString.Trim(" "))
                        Else
                            cin = ""
                        End If
                        Dim matricule As String
                        If Not String.IsNullOrEmpty(CmbColumnMatricule.Text) Then
                            matricule = ParametresEtTypes.SansAccent(currentRow(CmbColumnMatricule.SelectedIndex - 1).ToString.Trim(" "))
                        Else
                            matricule = ""
                        End If
                        ' Unlike CIN and Matricule, the account column uses SelectedIndex
                        ' directly, with no one-item shift.
                        Dim numcompt As String = ParametresEtTypes.SansAccent(currentRow(CmbColumnNumCompte.SelectedIndex).ToString.Trim(" "))
                        Dim numcomptres As String = ""
                        ' Keeps only the characters IsNumeric accepts, so "FR76 300-12" becomes
                        ' "7630012".
                        For i As Integer = 0 To numcompt.Length - 1
                            If IsNumeric(numcompt(i)) Then
                                numcomptres = numcomptres & numcompt(i)
                            End If
                        Next
                        numcompt = numcomptres
                        ' A row is kept if either the name or the account is non-empty, so fully
                        ' blank lines are skipped.
                        If nomprenom.Length > 0 Or numcompt.Length > 0 Then dtRes.Rows.Add(New String() {nomprenom, cin, matricule, numcompt})
                    End While
                End Using


            ElseIf extension.Equals(".xls", StringComparison.OrdinalIgnoreCase) Then

                ' Reads the sheet through the Jet OLEDB provider as an Excel 8.0 workbook.
                Dim cnnchaine As String = String.Format("Provider=Microsoft.Jet.OLEDB.4.0;Data Source={0};Extended Properties=Excel 8.0;", Me.txtPathFile.Text)
                ' The sheet name from cmbSheets is used as the table name in the query.
                ad = New OleDb.OleDbDataAdapter(String.Format("select * from [{0}]", Me.cmbSheets.Text), cnnchaine)
                ad.Fill(emp)
                Dim nomprenom As String
                Dim cin As String
                Dim matricule As String
                Dim numcompt As String


                For Each dr As DataRow In emp.Rows
                    ' Excel values are looked up by column name from the combo text, so the blank
                    ' first item needs no index correction here.
                    nomprenom = ParametresEtTypes.SansAccent(dr(CmbColumnNom.Text).ToString.Trim(" "))
                    If Not String.IsNullOrEmpty(CmbColumnCIN.Text) Then
                        cin = ParametresEtTypes.SansAccent(dr(CmbColumnCIN.Text).ToString.Trim(" "))
                    Else
                        cin = ""
                    End If
                    If Not String.IsNullOrEmpty(CmbColumnMatricule.Text) Then
                        matricule = ParametresEtTypes.SansAccent(dr(CmbColumnMatricule.Text).ToString.Trim(" "))
                    Else
                        matricule = ""
                    End If
                    numcompt = ParametresEtTypes.SansAccent(dr(CmbColumnNumCompte.Text).ToString.Trim(" "))
                    Dim numcomptres As String = ""
                    ' Same digit-only filter as the CSV path.
                    For i As Integer = 0 To numcompt.Length - 1
                        If IsNumeric(numcompt(i)) Then
                            numcomptres = numcomptres & numcompt(i)

                        End If
                    Next
                    numcompt = numcomptres
                    If nomprenom.Length > 0 Or numcompt.Length > 0 Then dtRes.Rows.Add(New String() {nomprenom, cin, matricule, numcompt})
                Next
            End If

            ' The viewer is bound to dtRes itself, not to a copy.
            Dim frmV As New Visualiseur
            frmV.Tag = "Salaries"
            frmV.DsGestionVirements = Me.DsGestionVirements
            frmV.dgvData.AutoGenerateColumns = True
            frmV.DataBindingSource.DataSource = dtRes

            ' The form is moved off screen while the viewer is open, instead of being hidden.
            Me.Top = 0 - Me.Size.Height
            Me.Left = 0 - Me.Size.Width

            Dim res As MsgBoxResult = frmV.ShowDialog()
            frmV.Dispose()
            ' OK means the viewer accepted the data, so this form closes. Cancel brings it back to
            ' where it was.
            If res = MsgBoxResult.Ok Then ' ok cmd
                Me.Close()
            ElseIf res = MsgBoxResult.Cancel Then
                Me.Location = initialLocation
            End If

        Catch ex As Exception
            ' Any read or binding error is shown to the user and the form is returned to its
            ' original position.
            MsgBox(ex.Message)
            Me.Location = initialLocation
        Finally
            ' Disposes the table filled from Excel.
            If Not emp Is Nothing Then emp.Dispose()
        End Try


    End Sub

    ''' <summary>
    ''' Cheker si les 2 champ nom et num compte sont choisi 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub Column_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles CmbColumnNom.SelectedIndexChanged, _
    CmbColumnNumCompte.SelectedIndexChanged, _
    CmbColumnCIN.SelectedIndexChanged, _
    CmbColumnMatricule.SelectedIndexChanged
        ' Next is enabled only while both the name and the account columns are chosen; CIN and
        ' Matricule are optional.
        If Me.CmbColumnNom.SelectedIndex >= 0 And Me.CmbColumnNumCompte.SelectedIndex >= 0 Then
            Me.btnSuivant.Enabled = True
        Else
            Me.btnSuivant.Enabled = False
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Saves the user's choices so they can be reapplied through GetTexteParametre the next time
    ''' the combos are filled.
    ''' </summary>
    Private Sub ImporterSalaries_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Only an .xls file has a sheet selection worth saving.
            If extension.Equals(".xls", StringComparison.OrdinalIgnoreCase) Then
                ParametresEtTypes.SetTexteParametre(cmbSheets)
            End If
            For Each ctrl As Control In GbColonne.Controls
                If TypeOf (ctrl) Is ComboBox Then
                    ' Empty combo texts are not saved, so a blank choice never overwrites a stored
                    ' value.
                    If Not String.IsNullOrEmpty(ctrl.Text) Then
                        ParametresEtTypes.SetTexteParametre(ctrl)
                    End If
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub
End Class
