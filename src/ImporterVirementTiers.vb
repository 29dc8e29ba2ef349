Imports System.IO
Imports System.Data
Imports System.Data.OleDb
Imports Microsoft.Office.Interop

Public Class ImporterVirementTiers
    Private listFeuils As String()
    ''' <summary>
    ''' Result table passed to the viewer; the same instance is reused, so btnSuivant_Click empties
    ''' its columns and rows on every click before refilling it.
    ''' </summary>
    Private dtRes As DataTable = New DataTable
    ''' <summary>
    ''' File extension with its leading dot, such as ".csv"; it stays Nothing until a file is
    ''' chosen.
    ''' </summary>
    Private extension As String
    ''' <summary>
    ''' Lot row supplied by the caller and forwarded unchanged to the viewer.
    ''' </summary>
    Public rowLotVTiers As DsGestionVirements.LotVirementTiersRow

    Private Sub btnParcourir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParcourir.Click
        ' MsgBoxResult.Ok and DialogResult.OK share the value 1, so this test matches an OK from
        ' the file dialog.
        If OpenExcel.ShowDialog = MsgBoxResult.Ok Then
            cmbSheets.Items.Clear()

            txtPathFile.Text = OpenExcel.FileName
            extension = New FileInfo(OpenExcel.FileName).Extension

            ' Matching ignores case, so ".CSV" counts as CSV; an extension that is neither .csv
            ' nor .xls leaves the combos as they were.
            If extension.Equals(".csv", StringComparison.OrdinalIgnoreCase) Then
                ' A CSV file has no sheets, so the sheet combo is unused on this path.
                cmbSheets.Enabled = False

                Dim InFile As String = OpenExcel.FileName
                Dim Delimiter As String = ";"

                ' Parse the file using the FileIO.TextFieldParser() object.
                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(InFile)

                    MyReader.SetDelimiters(Delimiter)

                    ' The first CSV record is taken as the header row. Its field names become the
                    ' column choices, so a CSV mapping is the position of the field in that
                    ' header.
                    ' An empty file has no header line, and so no columns.
                    Dim lesChamps As String() = If(MyReader.ReadFields, New String() {})
                    Dim ctr As Control
                    For Each ctr In GbColonne.Controls
                        If TypeOf ctr Is ComboBox Then
                            Dim cmb As ComboBox = ctr
                            cmb.Items.Clear()
                            cmb.Items.AddRange(lesChamps)
                            ' Tag "f" marks an optional column; its blank first item shifts every
                            ' header by one position. With header "Nom;Compte;Montant", picking
                            ' "Compte" there gives SelectedIndex 2 but field 1, hence the "- 1"
                            ' used when reading CSV rows.
                            If cmb.Tag = "f" Then
                                cmb.Items.Insert(0, "")
                            End If
                            ParametresEtTypes.GetTexteParametre(cmb)
                        End If
                    Next
                    'Activ colonne
                    ActiverControles(GbColonne)

                End Using
            ElseIf extension.Equals(".xls", StringComparison.CurrentCultureIgnoreCase) Then
                ' Nothing signals that the sheet list could not be read, and the import stops
                ' there.
                Dim lesSheets As String() = GetExcelSheetNames(OpenExcel.FileName)

                If lesSheets Is Nothing Then
                    MsgBox("Impossible de chercher les feilles.")
                    Exit Sub
                Else : cmbSheets.Items.AddRange(lesSheets)
                End If

                ' A workbook with no sheets disables and clears both group boxes, so no stale
                ' columns stay selectable.
                If lesSheets.Length > 0 Then
                    ActiverControles(GbClasseur)
                    ' When the stored sheet name matches a listed sheet, the combo selects it and
                    ' SelectedIndexChanged loads that sheet's columns.
                    cmbSheets.Text = My.Settings.TiersFeuille

                Else
                    desActiverControles(GbClasseur)
                    ViderControles(GbClasseur)

                    desActiverControles(GbColonne)
                    ViderControles(GbColonne)
                End If
            End If
        End If
    End Sub

    Private Sub btnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuivant.Click
        ' Clearing first means the Contains checks below always add all seven columns, in the
        ' order the Rows.Add calls rely on.
        dtRes.Columns.Clear()
        dtRes.Clear()
        If Not dtRes.Columns.Contains("NomTiers") Then
            dtRes.Columns.Add("NomTiers", Type.GetType("System.String"))
        End If

        If Not dtRes.Columns.Contains("IdNational") Then
            dtRes.Columns.Add("IdNational", Type.GetType("System.String"))
        End If

        If Not dtRes.Columns.Contains("NumCompte") Then
            dtRes.Columns.Add("NumCompte", Type.GetType("System.String"))
        End If

        If Not dtRes.Columns.Contains("Montant") Then
            dtRes.Columns.Add("Montant", Type.GetType("System.String"))
        End If

        If Not dtRes.Columns.Contains("DateEcheance") Then
            dtRes.Columns.Add("DateEcheance", Type.GetType("System.String"))
        End If

        If Not dtRes.Columns.Contains("NumRemise") Then
            dtRes.Columns.Add("NumRemise", Type.GetType("System.String"))
        End If

        If Not dtRes.Columns.Contains("ReferenceInterne") Then
            dtRes.Columns.Add("ReferenceInterne", Type.GetType("System.String"))
        End If

        ' Saved because the form is moved off-screen while the viewer is open and must come back
        ' on Cancel or on an error.
        Dim initialLocation As Point = Me.Location

        Dim adapter As OleDb.OleDbDataAdapter = Nothing

        Dim dt As New DataTable
        Try

            If extension.Equals(".csv", StringComparison.OrdinalIgnoreCase) Then
                Dim InFile As String = txtPathFile.Text
                Dim Delimiter As String = ";"

                ' Parse the file using the FileIO.TextFieldParser() object.
                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(InFile)


                    MyReader.SetDelimiters(Delimiter)

                    ' The header line is read and discarded so the loop starts at the first data
                    ' line.
                    Dim lesChamps As String() = MyReader.ReadFields
                    Dim nomTiers, refIdNational, refNumCompte, valMontant, dateEcheance, numRemise, RefInterne As String
                    While Not MyReader.EndOfData
                        lesChamps = MyReader.ReadFields
                        ' Required combos have no blank item, so SelectedIndex is the field
                        ' position itself. A line with fewer fields throws, and the Catch stops
                        ' the whole import with a message.
                        nomTiers = ParametresEtTypes.SansAccent(lesChamps(CmbColumnNomTiers.SelectedIndex).ToString.Trim(" "c))

                        ' Les listes optionnelles commencent par un élément vide
                        If Not String.IsNullOrEmpty(CmbColumnIdNational.Text) Then
                            refIdNational = lesChamps(CmbColumnIdNational.SelectedIndex - 1).ToString.Trim(" "c)
                        Else : refIdNational = ""
                        End If

                        ' The account number is not trimmed, because only its digits are kept: "12
                        ' 34-5" becomes "12345".
                        refNumCompte = lesChamps(CmbColumnNumCompte.SelectedIndex).ToString
                        Dim numCompte As String = ""
                        For i As Integer = 0 To refNumCompte.Length - 1
                            If IsNumeric(refNumCompte.Chars(i)) Then
                                numCompte += refNumCompte.Chars(i)
                            End If
                        Next
                        refNumCompte = numCompte

                        valMontant = lesChamps(CmbColumnMontant.SelectedIndex).ToString.Trim(" "c)
                        dateEcheance = lesChamps(CmbColumnDateEcheance.SelectedIndex).ToString.Trim(" "c)
                        If Not String.IsNullOrEmpty(CmbColumnNumRemise.Text) Then
                            numRemise = lesChamps(CmbColumnNumRemise.SelectedIndex - 1).ToString.Trim(" "c)
                        Else : numRemise = ""
                        End If

                        If Not String.IsNullOrEmpty(CmbColumnRefInterne.Text) Then
                            RefInterne = lesChamps(CmbColumnRefInterne.SelectedIndex - 1).ToString.Trim(" "c)
                        Else : RefInterne = ""
                        End If

                        ' A line is kept when any of the four required values is non-empty, so
                        ' fully blank lines are dropped. An account made only of letters counts as
                        ' empty here.
                        If (nomTiers.Length > 0) Or (refNumCompte.Length > 0) Or (valMontant.Length > 0) Or (dateEcheance.Length > 0) Then
                            dtRes.Rows.Add(nomTiers, refIdNational, refNumCompte, valMontant, dateEcheance, numRemise, RefInterne)
                        End If
                    End While

                End Using
            ElseIf extension.Equals(".xls", StringComparison.OrdinalIgnoreCase) Then
                'Autre extension 
                Dim strConnectionString As String = String.Format("Provider=Microsoft.Jet.OLEDB.4.0;" & _
                                     "Data Source={0};Extended Properties=" & _
                                     "Excel 8.0;", Me.txtPathFile.Text)

                ' The selected sheet name becomes the table name. Jet reads the first sheet row as
                ' column names by default, which is why the values below are looked up by combo
                ' text rather than position.
                adapter = New OleDbDataAdapter(String.Format("select * from [{0}]", cmbSheets.Text), strConnectionString)
                adapter.Fill(dt)

                Dim nomTiers, refIdNational, refNumCompte, valMontant, dateEcheance, numRemise, RefInterne As String

                For Each ligne As DataRow In dt.Rows
                    ' Lookup is by column name, so optional combos need no index shift; a blank
                    ' optional choice skips the lookup entirely. An unknown name throws and is
                    ' caught below.
                    nomTiers = SansAccent(ligne(CmbColumnNomTiers.Text).ToString.Trim(" "c))
                    If Not String.IsNullOrEmpty(CmbColumnIdNational.Text) Then
                        refIdNational = ligne(CmbColumnIdNational.Text).ToString.Trim(" "c)
                    Else : refIdNational = ""
                    End If
                    refNumCompte = ligne(CmbColumnNumCompte.Text).ToString
                    Dim numCompte As String = ""
                    For i As Integer = 0 To refNumCompte.Length - 1
                        If IsNumeric(refNumCompte.Chars(i)) Then
                            numCompte += refNumCompte.Chars(i)
                        End If
                    Next
                    refNumCompte = numCompte

                    valMontant = ligne(CmbColumnMontant.Text).ToString.Trim(" "c)


                    dateEcheance = ligne(CmbColumnDateEcheance.Text).ToString.Trim(" "c)

                    If Not String.IsNullOrEmpty(CmbColumnNumRemise.Text) Then
                        numRemise = ligne(CmbColumnNumRemise.Text).ToString.Trim(" "c)
                    Else : numRemise = ""
                    End If

                    If Not String.IsNullOrEmpty(CmbColumnRefInterne.Text) Then
                        RefInterne = ligne(CmbColumnRefInterne.Text).ToString.Trim(" "c)
                    Else : RefInterne = ""
                    End If

                    If (nomTiers.Length > 0) Or (refNumCompte.Length > 0) Or (valMontant.Length > 0) Or (dateEcheance.Length > 0) Then
                        dtRes.Rows.Add(nomTiers, refIdNational, refNumCompte, valMontant, dateEcheance, numRemise, RefInterne)
                    End If
                Next
            End If


            ' Only the third-party lot row is given; the salary and commission rows are cleared,
            ' and the Tag tells the viewer which kind of lot this is.
            Dim frm As New VisualiseurVirement
            frm.Tag = "Tiers"
            frm.DsGestionVirements = DsGestionVirements
            frm.rowLotVSalarie = Nothing
            frm.rowLotVcom = Nothing
            frm.rowLotVTiers = rowLotVTiers
            frm.dgvData.AutoGenerateColumns = True
            frm.DataBindingSource.DataSource = dtRes

            ' Moves the form off-screen by its own size instead of hiding it, so it stays open
            ' behind the modal viewer.
            Me.Top = 0 - Me.Size.Height
            Me.Left = 0 - Me.Size.Width
            Dim res As MsgBoxResult = frm.ShowDialog()
            frm.Dispose()
            ' Only OK closes this form, and only Cancel restores its position.
            If res = MsgBoxResult.Ok Then
                Me.Close()
            ElseIf res = MsgBoxResult.Cancel Then
                Me.Location = initialLocation
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Me.Location = initialLocation
        Finally
            ' dt is filled only on the .xls path but is created before the Try, so it is disposed
            ' on both paths.
            If Not dt Is Nothing Then
                dt.Dispose()
            End If
        End Try
    End Sub

    Private Sub cmbSheets_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSheets.SelectedIndexChanged
        ' Skips the event when the list is empty or nothing is selected, as after the Items.Clear
        ' in btnParcourir_Click.
        If (cmbSheets.Items.Count <> 0) And (cmbSheets.SelectedIndex <> -1) Then
            Dim cols As String()
            ' Columns come back as names, matching the by-name lookup used when reading workbook
            ' rows.
            cols = GetExcelColumns(txtPathFile.Text, cmbSheets.Text)
            Dim ctr As Control
            For Each ctr In GbColonne.Controls
                If TypeOf ctr Is ComboBox Then
                    Dim cmb As ComboBox = ctr
                    cmb.Items.Clear()
                    cmb.Items.AddRange(cols)
                    ' Same blank first item for optional columns as on the CSV path; a blank
                    ' choice leaves the combo text empty, which skips the column when reading.
                    If cmb.Tag = "f" Then
                        cmb.Items.Insert(0, "")
                    End If
                    ParametresEtTypes.GetTexteParametre(cmb)
                End If
            Next
            ActiverControles(GbColonne)
        End If
    End Sub



    Private Sub Column_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbColumnNumCompte.SelectedIndexChanged, CmbColumnNomTiers.SelectedIndexChanged, CmbColumnMontant.SelectedIndexChanged, CmbColumnRefInterne.SelectedIndexChanged, CmbColumnNumRemise.SelectedIndexChanged, CmbColumnIdNational.SelectedIndexChanged, CmbColumnDateEcheance.SelectedIndexChanged
        ' Only the four required columns gate Next. An optional combo set to its blank item has
        ' index 0, which is also valid.
        If (CmbColumnNomTiers.SelectedIndex >= 0) And (CmbColumnNumCompte.SelectedIndex >= 0) And (CmbColumnMontant.SelectedIndex >= 0) And (CmbColumnDateEcheance.SelectedIndex >= 0) Then
            btnSuivant.Enabled = True
        Else : btnSuivant.Enabled = False
        End If
    End Sub

    Private Sub ImporterVirementTiers_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' If no file was ever chosen, extension is Nothing and this call throws; the empty
            ' Catch absorbs it, so nothing is saved.
            If (extension.Equals(".xls", StringComparison.OrdinalIgnoreCase)) Then
                SetTexteParametre(cmbSheets)
            End If

            Dim ctr As Control
            For Each ctr In GbColonne.Controls
                If TypeOf ctr Is ComboBox Then
                    ' Combos left blank are not passed to SetTexteParametre.
                    If Not String.IsNullOrEmpty(ctr.Text) Then
                        SetTexteParametre(ctr)
                    End If
                End If
            Next

        Catch ex As Exception
        End Try

    End Sub
End Class
