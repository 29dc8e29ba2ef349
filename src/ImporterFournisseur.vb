' Imports supplier records into a 22-column string table, from either a sheet of a .xls workbook
' or a semicolon-delimited .csv file, and hands that table to a Visualiseur dialog for review.
' Browsing for a file records its extension, and the later steps use it to choose the CSV or Excel
' path. For Excel, picking a sheet loads its column names; for CSV, the header line supplies them
' at once. Either way the names fill the combos in GbColonne and its nested group boxes, and
' Suivant is enabled only once all twelve required mapping combos have a selection. Suivant then
' reads each data row through those mappings, skips rows that are empty in the checked fields, and
' shows the result.
Imports BibGenerationVirements

Public Class ImporterFournisseur
    Dim listFeuils() As String
    ''' <summary>
    ''' Result table built by btnSuivant_Click and bound to the viewer. It is kept as a field and
    ''' reset at the start of each Suivant click rather than recreated.
    ''' </summary>
    Dim dtRes As New DataTable

    ''' <summary>
    ''' Extension of the chosen file including the dot, e.g. ".csv". It stays Nothing until a file
    ''' is picked, and btnSuivant_Click and the closing handler branch on it.
    ''' </summary>
    Private extension As String

    ''' <summary>
    ''' Lets the user pick the source file and loads the names the mapping combos offer. For .xls,
    ''' the sheet list goes into cmbSheets and the column names arrive later through
    ''' cmbSheets_SelectedIndexChanged. For .csv, the header line is read here and the combos are
    ''' filled at once. Other extensions only update the path box and the extension field.
    ''' </summary>
    Private Sub btnParcourir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnParcourir.Click
        Dim resp As MsgBoxResult = OpenExcel.ShowDialog()
        If resp = MsgBoxResult.Ok Then
            ' Cleared before branching, so sheets from a previously chosen workbook never linger,
            ' even when the new file is a CSV.
            cmbSheets.Items.Clear()
            txtPathFile.Text = OpenExcel.FileName
            extension = New System.IO.FileInfo(OpenExcel.FileName).Extension()

            If extension.Equals(".xls", StringComparison.CurrentCultureIgnoreCase) Then
                Dim feuilles() As String = GetExcelSheetNames(OpenExcel.FileName)
                ' Nothing means the sheet names could not be read. That case is handled apart from
                ' a workbook with zero sheets, which takes the Else branch below.
                If feuilles Is Nothing Then
                    MsgBox("Impossible de chercher les feilles.")
                    Return
                ElseIf feuilles.Length > 0 Then
                    cmbSheets.Items.AddRange(feuilles)
                    ActiverControles(GbClasseur)
                    ' Pre-fills the sheet name from the TiersFeuille setting.
                    cmbSheets.Text = My.Settings.TiersFeuille
                Else
                    ' No sheets: both the sheet and column group boxes are disabled and emptied,
                    ' so no mapping left from an earlier file can be used.
                    desActiverControles(GbClasseur)
                    ViderControles(GbClasseur)

                    desActiverControles(GbColonne)
                    ViderControles(GbColonne)
                End If
            ElseIf extension.Equals(".csv", StringComparison.OrdinalIgnoreCase) Then
                ' A CSV has no sheets, so the sheet picker is disabled and the column names come
                ' straight from the file.
                cmbSheets.Enabled = False

                Dim flToOpen As String
                Dim strDelim As String
                ' Semicolon is the only separator recognised. A comma-separated file would yield
                ' one field per line and therefore a single column name.
                strDelim = ";"

                flToOpen = OpenExcel.FileName
                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(flToOpen)
                    MyReader.SetDelimiters(strDelim)
                    Dim currentRow As String()
                    ' An empty file has no header line, and so no columns.
                    currentRow = If(MyReader.ReadFields, New String() {})

                    ' Walks GbColonne and one level of nested group boxes; a combo nested deeper
                    ' would not be filled. Combos tagged "f" get an empty first item so they can
                    ' be left unmapped, which shifts their item indexes by one relative to the CSV
                    ' fields.
                    For Each cont As Control In GbColonne.Controls
                        If TypeOf (cont) Is ComboBox Then
                            Dim cmb As ComboBox = DirectCast(cont, ComboBox)
                            cmb.Items.Clear()
                            cmb.Items.AddRange(currentRow)
                            If cmb.Tag = "f" Then cmb.Items.Insert(0, "")
                            ' Called only after the new items are loaded. It pairs with
                            ' ParametresEtTypes.SetTexteParametre in the closing handler.
                            ParametresEtTypes.GetTexteParametre(cmb)
                        ElseIf TypeOf (cont) Is GroupBox Then
                            For Each contGb As Control In cont.Controls
                                If TypeOf (contGb) Is ComboBox Then
                                    Dim cmb As ComboBox = DirectCast(contGb, ComboBox)
                                    cmb.Items.Clear()
                                    cmb.Items.AddRange(currentRow)
                                    If cmb.Tag = "f" Then cmb.Items.Insert(0, "")
                                    ParametresEtTypes.GetTexteParametre(cmb)
                                End If
                            Next
                        End If

                    Next
                    ' GbColonne is enabled here, but btnSuivant stays under the control of
                    ' Column_SelectedIndexChanged.
                    ActiverControles(GbColonne)

                End Using
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds dtRes from the mapped columns and shows it in a Visualiseur. Required fields are read
    ''' unconditionally. The ten optional fields are read only when their combo text is non-empty;
    ''' otherwise they stay "". Rows are added by position, so the order of dtRes columns must match
    ''' the 22 slots of elts.
    ''' </summary>
    Private Sub btnSuivant_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSuivant.Click
        ' Columns and rows are reset so that a second click, e.g. after Cancel in the viewer,
        ' rebuilds the table instead of appending to it.
        dtRes.Columns.Clear()
        dtRes.Clear()
        dtRes.Columns.Add("NomFournisseur", Type.GetType("System.String"))
        dtRes.Columns.Add("IDNational", Type.GetType("System.String"))
        dtRes.Columns.Add("NumCompte", Type.GetType("System.String"))
        dtRes.Columns.Add("Banque", Type.GetType("System.String"))
        dtRes.Columns.Add("Telephone", Type.GetType("System.String"))
        dtRes.Columns.Add("Fax", Type.GetType("System.String"))
        dtRes.Columns.Add("CapitalSocial", Type.GetType("System.String"))
        dtRes.Columns.Add("AdresseLigne1", Type.GetType("System.String"))
        dtRes.Columns.Add("AdresseLigne2", Type.GetType("System.String"))
        dtRes.Columns.Add("SiegeSocial", Type.GetType("System.String"))
        dtRes.Columns.Add("NomMandataire1", Type.GetType("System.String"))
        dtRes.Columns.Add("FonctionMandataire1", Type.GetType("System.String"))
        dtRes.Columns.Add("TelMandataire1", Type.GetType("System.String"))
        dtRes.Columns.Add("FaxMandataire1", Type.GetType("System.String"))
        dtRes.Columns.Add("EmailMandataire1", Type.GetType("System.String"))
        dtRes.Columns.Add("CINMandataire1", Type.GetType("System.String"))
        dtRes.Columns.Add("NomMandataire2", Type.GetType("System.String"))
        dtRes.Columns.Add("FonctionMandataire2", Type.GetType("System.String"))
        dtRes.Columns.Add("TelMandataire2", Type.GetType("System.String"))
        dtRes.Columns.Add("FaxMandataire2", Type.GetType("System.String"))
        dtRes.Columns.Add("EmailMandataire2", Type.GetType("System.String"))
        dtRes.Columns.Add("CINMandataire2", Type.GetType("System.String"))
        Dim initialLocation As Point = Me.Location
        Dim ad As OleDb.OleDbDataAdapter = Nothing
        Dim dt As New DataTable
        Try

            'Récupération des données.
            If extension.Equals(".csv", StringComparison.OrdinalIgnoreCase) Then
                Dim idNational As String, numCompte As String, Banque As String, Telephone As String, Fax As String, _
                     adresseLigne1 As String, adresseLigne2 As String, _
                    nomM1 As String, fonctionM1 As String, telM1 As String, emailM1 As String
                Dim flToOpen As String = txtPathFile.Text
                Dim strDelim As String = ";"
                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(flToOpen)
                    MyReader.SetDelimiters(strDelim)
                    Dim currentRow As String()
                    ' Consumes the header line so the loop starts at the first data row. An empty
                    ' file leaves EndOfData true and no row is added.
                    currentRow = MyReader.ReadFields
                    While Not MyReader.EndOfData
                        currentRow = MyReader.ReadFields()
                        ' Required fields index the parsed row by the combo's SelectedIndex, which
                        ' equals the field position when the combo has no leading empty item. A
                        ' data row with fewer fields than the chosen index raises an exception
                        ' that the Catch reports.
                        Dim NomFournisseur As String = currentRow(CmbColumnNomFournisseur.SelectedIndex).ToString.Trim(" "c)
                        idNational = currentRow(CmbColumnIdNational.SelectedIndex).ToString.Trim(" "c)
                        numCompte = currentRow(CmbColumnNumCompte.SelectedIndex).ToString.Trim(" "c)
                        Dim strNum As String = ""
                        ' Keeps only the digit characters of the account number, e.g. "12 34-56"
                        ' becomes "123456".
                        For i As Integer = 0 To numCompte.Length - 1
                            If IsNumeric(numCompte.Chars(i)) Then strNum += numCompte.Chars(i)
                        Next
                        numCompte = strNum
                        Telephone = currentRow(CmbColumnTelephone.SelectedIndex).ToString.Trim(" "c)
                        Fax = currentRow(CmbColumnFax.SelectedIndex).ToString.Trim(" "c)
                        adresseLigne1 = currentRow(CmbColumnAdresseLigne1.SelectedIndex).ToString.Trim(" "c)
                        adresseLigne2 = currentRow(CmbColumnAdresseLigne2.SelectedIndex).ToString.Trim(" "c)
                        Banque = currentRow(CmbColumnBanque.SelectedIndex).ToString.Trim(" "c)

                        nomM1 = currentRow(CmbColumnM1Nom.SelectedIndex).ToString.Trim(" "c)
                        fonctionM1 = currentRow(CmbColumnM1Fonction.SelectedIndex).ToString.Trim(" "c)
                        telM1 = currentRow(CmbColumnM1Tel.SelectedIndex).ToString.Trim(" "c)
                        emailM1 = currentRow(CmbColumnM1Email.SelectedIndex).ToString.Trim(" "c)

                        ' A row is skipped when every checked field is empty. Telephone and the
                        ' optional fields are not part of the test, so a row holding only a
                        ' telephone number is dropped.
                        If NomFournisseur.Length > 0 Or _
                            idNational.Length > 0 Or _
                            numCompte.Length > 0 Or _
                            Fax.Length > 0 Or _
                             adresseLigne1.Length > 0 Or _
                              adresseLigne2.Length > 0 Or _
                               Banque.Length > 0 Or _
                               nomM1.Length > 0 Or _
                               fonctionM1.Length > 0 Or _
                               telM1.Length > 0 Or _
                               emailM1.Length > 0 Then
                            ' Slot order follows the dtRes columns: 6 is CapitalSocial, 9 is
                            ' SiegeSocial, 13 and 15 are the first mandataire's fax and CIN, and
                            ' 16 to 21 are the second mandataire. These slots start empty and are
                            ' filled below only when mapped.
                            Dim elts As String() = {NomFournisseur, idNational, numCompte, Banque, Telephone, Fax, "", _
                                                    adresseLigne1, adresseLigne2, "", nomM1, fonctionM1, telM1, "", _
                                                    emailM1, "", "", "", "", "", "", ""}

                            'Remplissage de la ligne
                            If Not String.IsNullOrEmpty(CmbColumnCapitalSocial.Text) Then elts(6) = currentRow(CmbColumnCapitalSocial.SelectedIndex - 1).ToString.Trim(" "c)
                            ' Optional combos subtract 1 from SelectedIndex to skip the empty
                            ' first item added for tag "f". With header "Nom;Siege", the items are
                            ' "", "Nom", "Siege", so choosing "Siege" gives index 2 and reads
                            ' field 1. Choosing the empty item gives empty Text, and the slot
                            ' stays "".
                            If Not String.IsNullOrEmpty(CmbColumnSiegeSocial.Text) Then elts(9) = currentRow(CmbColumnSiegeSocial.SelectedIndex - 1).ToString.Trim(" "c)
                            If Not String.IsNullOrEmpty(CmbColumnM1Fax.Text) Then elts(13) = currentRow(CmbColumnM1Fax.SelectedIndex - 1).ToString.Trim(" "c)
                            If Not String.IsNullOrEmpty(CmbColumnM1CIN.Text) Then elts(15) = currentRow(CmbColumnM1CIN.SelectedIndex - 1).ToString.Trim(" "c)

                            If Not String.IsNullOrEmpty(CmbColumnM2Nom.Text) Then elts(16) = currentRow(CmbColumnM2Nom.SelectedIndex - 1).ToString.Trim(" "c)
                            If Not String.IsNullOrEmpty(CmbColumnM2Fonction.Text) Then elts(17) = currentRow(CmbColumnM2Fonction.SelectedIndex - 1).ToString.Trim(" "c)
                            If Not String.IsNullOrEmpty(CmbColumnM2Tel.Text) Then elts(18) = currentRow(CmbColumnM2Tel.SelectedIndex - 1).ToString.Trim(" "c)
                            If Not String.IsNullOrEmpty(CmbColumnM2Fax.Text) Then elts(19) = currentRow(CmbColumnM2Fax.SelectedIndex - 1).ToString.Trim(" "c)
                            If Not String.IsNullOrEmpty(CmbColumnM2Email.Text) Then elts(20) = currentRow(CmbColumnM2Email.SelectedIndex - 1).ToString.Trim(" "c)
                            If Not String.IsNullOrEmpty(CmbColumnM2CIN.Text) Then elts(21) = currentRow(CmbColumnM2CIN.SelectedIndex - 1).ToString.Trim(" "c)

                            dtRes.Rows.Add(elts)
                        End If
                    End While
                End Using
            ElseIf extension.Equals(".xls", StringComparison.OrdinalIgnoreCase) Then
                Dim nomFournisseur As String, idNational As String, numCompte As String, Banque As String, Telephone As String, Fax As String, _
                     adresseLigne1 As String, adresseLigne2 As String, _
                    nomM1 As String, fonctionM1 As String, telM1 As String, emailM1 As String

                ' Jet 4.0 with Excel 8.0 reads the legacy .xls format. By default it treats the
                ' first sheet row as column names, which the lookups by combo text below rely on.
                Dim cnString As String = String.Format("Provider=Microsoft.Jet.OLEDB.4.0;Data Source={0};Extended Properties=Excel 8.0;", txtPathFile.Text)
                ' The sheet name from cmbSheets is used verbatim, inside brackets, as the table
                ' name.
                ad = New OleDb.OleDbDataAdapter(String.Format("select * from [{0}]", cmbSheets.Text), cnString)
                ad.Fill(dt)

                For Each ligne As DataRow In dt.Rows
                    ' Fields are looked up here by column name, so the empty "f" item needs no
                    ' index correction. A name absent from the sheet raises an exception that the
                    ' Catch reports.
                    nomFournisseur = ligne.Item(CmbColumnNomFournisseur.Text).ToString.Trim(" "c)
                    idNational = ligne.Item(CmbColumnIdNational.Text).ToString.Trim(" "c)
                    numCompte = ligne.Item(CmbColumnNumCompte.Text).ToString.Trim(" "c)
                    Dim strNum As String = ""
                    For i As Integer = 0 To numCompte.Length - 1
                        If IsNumeric(numCompte.Chars(i)) Then strNum += numCompte.Chars(i)
                    Next
                    numCompte = strNum
                    Telephone = ligne.Item(CmbColumnTelephone.Text).ToString.Trim(" "c)
                    Fax = ligne.Item(CmbColumnFax.Text).ToString.Trim(" "c)
                    adresseLigne1 = ligne.Item(CmbColumnAdresseLigne1.Text).ToString.Trim(" "c)
                    adresseLigne2 = ligne.Item(CmbColumnAdresseLigne2.Text).ToString.Trim(" "c)
                    Banque = ligne.Item(CmbColumnBanque.Text).ToString.Trim(" "c)
                    nomM1 = ligne.Item(CmbColumnM1Nom.Text).ToString.Trim(" "c)
                    fonctionM1 = ligne.Item(CmbColumnM1Fonction.Text).ToString.Trim(" "c)
                    telM1 = ligne.Item(CmbColumnM1Tel.Text).ToString.Trim(" "c)
                    emailM1 = ligne.Item(CmbColumnM1Email.Text).ToString.Trim(" "c)

                    ' Same emptiness test as the CSV path, with Telephone likewise excluded.
                    If nomFournisseur.Length > 0 Or _
                            idNational.Length > 0 Or _
                            numCompte.Length > 0 Or _
                            Fax.Length > 0 Or _
                             adresseLigne1.Length > 0 Or _
                              adresseLigne2.Length > 0 Or _
                               Banque.Length > 0 Or _
                               nomM1.Length > 0 Or _
                               fonctionM1.Length > 0 Or _
                               telM1.Length > 0 Or _
                               emailM1.Length > 0 Then

                        Dim elts As String() = {nomFournisseur, idNational, numCompte, Banque, Telephone, Fax, "", _
                                                    adresseLigne1, adresseLigne2, "", nomM1, fonctionM1, telM1, "", _
                                                    emailM1, "", "", "", "", "", "", ""}

                        'Remplissage de la ligne
                        If Not String.IsNullOrEmpty(CmbColumnCapitalSocial.Text) Then elts(6) = ligne.Item(CmbColumnCapitalSocial.Text).ToString.Trim(" "c)
                        ' Optional columns are read by name only when a column was chosen; an
                        ' empty Text leaves the slot as "".
                        If Not String.IsNullOrEmpty(CmbColumnSiegeSocial.Text) Then elts(9) = ligne.Item(CmbColumnSiegeSocial.Text).ToString.Trim(" "c)
                        If Not String.IsNullOrEmpty(CmbColumnM1Fax.Text) Then elts(13) = ligne.Item(CmbColumnM1Fax.Text).ToString.Trim(" "c)
                        If Not String.IsNullOrEmpty(CmbColumnM1CIN.Text) Then elts(15) = ligne.Item(CmbColumnM1CIN.Text).ToString.Trim(" "c)

                        If Not String.IsNullOrEmpty(CmbColumnM2Nom.Text) Then elts(16) = ligne.Item(CmbColumnM2Nom.Text).ToString.Trim(" "c)
                        If Not String.IsNullOrEmpty(CmbColumnM2Fonction.Text) Then elts(17) = ligne.Item(CmbColumnM2Fonction.Text).ToString.Trim(" "c)
                        If Not String.IsNullOrEmpty(CmbColumnM2Tel.Text) Then elts(18) = ligne.Item(CmbColumnM2Tel.Text).ToString.Trim(" "c)
                        If Not String.IsNullOrEmpty(CmbColumnM2Fax.Text) Then elts(19) = ligne.Item(CmbColumnM2Fax.Text).ToString.Trim(" "c)
                        If Not String.IsNullOrEmpty(CmbColumnM2Email.Text) Then elts(20) = ligne.Item(CmbColumnM2Email.Text).ToString.Trim(" "c)
                        If Not String.IsNullOrEmpty(CmbColumnM2CIN.Text) Then elts(21) = ligne.Item(CmbColumnM2CIN.Text).ToString.Trim(" "c)
                        dtRes.Rows.Add(elts)
                    End If


                Next

            End If

            'Affichage -- Fournisseur
            Dim v As New Visualiseur
            ' The viewer receives the Tag "Fournisseurs" and this form's DsGestionVirements. It
            ' displays dtRes through grid columns generated from its 22 column names.
            v.Tag = "Fournisseurs"
            v.DsGestionVirements = Me.DsGestionVirements
            v.dgvData.AutoGenerateColumns = True
            v.DataBindingSource.DataSource = dtRes
            ' Moves this form just past the top-left corner of the screen while the modal viewer
            ' is open. It is put back on Cancel or on error, and closed on OK.
            Me.Top = 0 - Me.Size.Height
            Me.Left = 0 - Me.Size.Width
            Dim resp As MsgBoxResult = v.ShowDialog()
            ' Forms shown with ShowDialog are not disposed when they close, so the viewer is
            ' disposed explicitly once its result has been read.
            v.Dispose()
            If resp = MsgBoxResult.Ok Then
                Me.Close()
            ElseIf resp = MsgBoxResult.Cancel Then
                Me.Location = initialLocation
            End If

        Catch ex As Exception
            ' Any failure in reading or mapping, e.g. an index past the end of a short CSV row, is
            ' reported with its message, and the form is put back in place.
            MsgBox(ex.Message)
            Me.Location = initialLocation
        Finally
            ' Only the Excel fill populates dt, and it is disposed here on every path. dtRes is
            ' not disposed, since it remains the form's field.
            If Not dt Is Nothing Then
                dt.Dispose()
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Loads the chosen sheet's column names via GetExcelColumns and fills the same combos as the
    ''' CSV path, with the same empty first item for tag "f". The guard ignores the event when the
    ''' list is empty or the selection is cleared (SelectedIndex -1). Unlike the CSV path, no saved
    ''' text is re-applied to the combos here.
    ''' </summary>
    Private Sub cmbSheets_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSheets.SelectedIndexChanged
        If cmbSheets.Items.Count <> 0 And cmbSheets.SelectedIndex <> -1 Then
            Dim columns() As String = GetExcelColumns(txtPathFile.Text, cmbSheets.Text)

            For Each c As Control In GbColonne.Controls
                If TypeOf (c) Is ComboBox Then
                    Dim tmpCMB As ComboBox = DirectCast(c, ComboBox)
                    tmpCMB.Items.Clear()
                    tmpCMB.Items.AddRange(columns)
                    If tmpCMB.Tag = "f" Then tmpCMB.Items.Insert(0, "")
                End If
                If TypeOf (c) Is GroupBox Then
                    For Each ct As Control In c.Controls
                        If TypeOf (ct) Is ComboBox Then
                            Dim tmpCMB As ComboBox = DirectCast(ct, ComboBox)
                            tmpCMB.Items.Clear()
                            tmpCMB.Items.AddRange(columns)
                            If tmpCMB.Tag = "f" Then tmpCMB.Items.Insert(0, "")
                        End If
                    Next
                End If

            Next
            ActiverControles(GbColonne)
        End If
    End Sub

    ''' <summary>
    ''' Shared handler for the twelve required mapping combos. Suivant is enabled only while each of
    ''' them has a selection, so the optional combos never affect it. When a combo's items are
    ''' cleared its SelectedIndex becomes -1, which disables the button again.
    ''' </summary>
    Private Sub Column_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles CmbColumnNomFournisseur.SelectedIndexChanged, CmbColumnIdNational.SelectedIndexChanged, _
        CmbColumnNumCompte.SelectedIndexChanged, CmbColumnAdresseLigne2.SelectedIndexChanged, CmbColumnAdresseLigne1.SelectedIndexChanged,
        CmbColumnFax.SelectedIndexChanged, CmbColumnTelephone.SelectedIndexChanged, CmbColumnBanque.SelectedIndexChanged,
        CmbColumnM1Fonction.SelectedIndexChanged, CmbColumnM1Nom.SelectedIndexChanged, CmbColumnM1Email.SelectedIndexChanged,
        CmbColumnM1Tel.SelectedIndexChanged

        If CmbColumnIdNational.SelectedIndex >= 0 _
                    And CmbColumnNomFournisseur.SelectedIndex >= 0 _
                    And CmbColumnNumCompte.SelectedIndex >= 0 _
                    And CmbColumnAdresseLigne2.SelectedIndex >= 0 _
                    And CmbColumnAdresseLigne1.SelectedIndex >= 0 _
                    And CmbColumnFax.SelectedIndex >= 0 _
                    And CmbColumnTelephone.SelectedIndex >= 0 _
                    And CmbColumnBanque.SelectedIndex >= 0 _
                    And CmbColumnM1Fonction.SelectedIndex >= 0 _
                    And CmbColumnM1Nom.SelectedIndex >= 0 _
                    And CmbColumnM1Email.SelectedIndex >= 0 _
                    And CmbColumnM1Tel.SelectedIndex >= 0 _
                    Then
            btnSuivant.Enabled = True
        Else
            btnSuivant.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Hands the sheet name (Excel only) and the mapping combos to
    ''' ParametresEtTypes.SetTexteParametre. Only combos placed directly in GbColonne with non-empty
    ''' text are passed; combos inside nested group boxes are not. The empty Catch lets the form
    ''' close whatever happens here, including before any file was chosen, while extension is still
    ''' Nothing.
    ''' </summary>
    Private Sub ImporterFournisseur_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If extension.Equals(".xls", StringComparison.OrdinalIgnoreCase) Then
                ParametresEtTypes.SetTexteParametre(cmbSheets)
            End If


            For Each cont As Control In GbColonne.Controls
                If TypeOf (cont) Is ComboBox Then
                    If Not String.IsNullOrEmpty(cont.Text) Then ParametresEtTypes.SetTexteParametre(cont)
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub
End Class
