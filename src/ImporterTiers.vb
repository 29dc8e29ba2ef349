' Imports rows from a semicolon-delimited CSV file or from one sheet of an .xls workbook into a
' three-column table (NomTiers, IdNational, NumCompte), then shows that table in a Visualiseur
' dialog. Browsing sets the file extension and fills the column combos. For a CSV the combos come
' straight from its header line. For a workbook they come through sheet selection and
' cmbSheets_SelectedIndexChanged. Column_SelectedIndexChanged enables Next once a name column and
' an account column are chosen. btnSuivant_Click then re-reads the file into dtRes, and closing
' passes the current choices to SetTexteParametre.
Imports Microsoft.VisualBasic.FileIO
Imports System.IO

Public Class ImporterTiers
    ''' <summary>
    ''' Sheet names of the last .xls chosen, or Nothing when GetExcelSheetNames returned nothing.
    ''' </summary>
    Dim listFeuils() As String
    ''' <summary>
    ''' Result table, emptied and rebuilt on each Next click and bound to the preview grid.
    ''' </summary>
    Dim dtRes As New DataTable
    ''' <summary>
    ''' Extension of the last browsed file, including its dot (for example ".csv"). Next and
    ''' FormClosing branch on it, and it stays Nothing until a file is chosen.
    ''' </summary>
    Dim extension As String

    Private Sub btnParcourir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParcourir.Click
        If OpenExcel.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Cleared on every pick so sheets of a previous workbook do not linger. For an
            ' extension other than .csv or .xls, only the path box changes.
            cmbSheets.Items.Clear()
            txtPathFile.Text = OpenExcel.FileName

            extension = New FileInfo(OpenExcel.FileName).Extension
            If extension.Equals(".csv", StringComparison.OrdinalIgnoreCase) Then
                ' A CSV has no sheets, so the column lists come directly from its first line.
                cmbSheets.Enabled = False
                Dim fichier As String = OpenExcel.FileName

                ' The same delimiter is hard-coded in btnSuivant_Click, and both must agree
                ' because the header positions chosen here are reused as field indexes there.
                Dim delimiteur As String = ";"

                Dim lecteur As TextFieldParser = New TextFieldParser(fichier)
                Try

                    lecteur.SetDelimiters(New String() {delimiteur})
                    Dim chaine() As String
                    ' The first line is the header. Its fields become the column choices.
                    ' An empty file has no header line, and so no columns.
                    chaine = If(lecteur.ReadFields, New String() {})

                    Dim cb As ComboBox
                    For Each ctr As Control In GbColonne.Controls
                        If TypeOf ctr Is ComboBox Then
                            cb = ctr
                            cb.Items.Clear()
                            cb.Items.AddRange(chaine)

                            ' Combos tagged "f" get an empty first entry so that column can be
                            ' left unchosen. This shifts every header one place down in that list,
                            ' which btnSuivant_Click undoes for IdNational.
                            If cb.Tag = "f" Then
                                cb.Items.Insert(0, "")
                            End If

                            ' Called only after the list is refilled, and paired with
                            ' SetTexteParametre in FormClosing.
                            GetTexteParametre(cb)

                        End If
                    Next
                    ' Activer les controles
                    ActiverControles(GbColonne)
                Finally

                    ' Runs even if reading the header throws, so the file handle is released.
                    If lecteur IsNot Nothing Then
                        lecteur.Dispose()
                    End If
                End Try
            ElseIf extension.Equals(".xls", StringComparison.CurrentCultureIgnoreCase) Then
                listFeuils = GetExcelSheetNames(OpenExcel.FileName)

                ' On Nothing the handler stops after the message, leaving the column combos as
                ' they were.
                If listFeuils Is Nothing Then
                    MsgBox("Impossible de chercher les feilles.")
                    Return
                End If

                cmbSheets.Items.AddRange(listFeuils)

                If listFeuils.Length > 0 Then
                    ' Activer les controles
                    ActiverControles(GbClasseur)
                    GetTexteParametre(cmbSheets)

                    ' Selecting the only sheet raises cmbSheets_SelectedIndexChanged, which loads
                    ' its columns without a user click.
                    If cmbSheets.Items.Count = 1 Then
                        cmbSheets.SelectedIndex = 0
                    End If
                Else
                    ' With no sheets, both the workbook group and the column group are turned off
                    ' and emptied through the helpers.
                    desActiverControles(GbClasseur)
                    ' Virer les controles
                    ViderControles(GbClasseur)
                    desActiverControles(GbColonne)
                    ' Virer les controles
                    ViderControles(GbColonne)
                End If
            End If
        End If
    End Sub

    Private Sub btnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuivant.Click
        ' Columns are dropped as well as rows, so the table is rebuilt from scratch. The column
        ' order here must match the argument order of the Rows.Add calls below.
        dtRes.Columns.Clear()
        dtRes.Clear()

        dtRes.Columns.Add("NomTiers", System.Type.GetType("System.String"))
        dtRes.Columns.Add("IdNational", System.Type.GetType("System.String"))
        dtRes.Columns.Add("NumCompte", System.Type.GetType("System.String"))

        ' Saved before the form is moved off-screen, so it can be put back afterwards.
        Dim initialLocation As Point = Me.Location
        Dim adapter As OleDb.OleDbDataAdapter = Nothing
        Dim integration As DataTable = New DataTable

        Try

            If extension.Equals(".csv", StringComparison.OrdinalIgnoreCase) Then
                Dim fichier As String = txtPathFile.Text

                Dim delimiteur As String = ";"

                Dim lecteur As TextFieldParser = New TextFieldParser(fichier)

                Dim ligne As String()
                Dim nomtiers As String
                Dim idNational As String
                Dim numCompte As String
                Dim chiffres As String
                Dim i As Integer

                Try

                    lecteur.SetDelimiters(New String() {delimiteur})

                    ' Passer la premiere ligne, des titres
                    ligne = lecteur.ReadFields
                    ' The header was consumed just above, so each pass handles one data record.
                    While Not lecteur.EndOfData

                        ligne = lecteur.ReadFields
                        ' Name and account are indexed by SelectedIndex directly, because header
                        ' position i is item i in these untagged lists. A record shorter than the
                        ' chosen index throws, and the outer Catch reports it and abandons the
                        ' import.
                        nomtiers = SansAccent(ligne(CmbColumnNomTiers.SelectedIndex)).ToString.Trim(" ")

                        If Not String.IsNullOrEmpty(CmbColumnIdNational.Text) Then
                            ' The -1 undoes the empty item at index 0. For example, choosing the
                            ' third header gives SelectedIndex 3, which reads field 2. This branch
                            ' runs only when a column is actually chosen.
                            idNational = SansAccent(ligne(CmbColumnIdNational.SelectedIndex - 1).ToString.Trim(" "))
                        Else
                            idNational = ""
                        End If

                        numCompte = SansAccent(ligne(CmbColumnNumCompte.SelectedIndex).ToString.Trim(" "))
                        chiffres = ""
                        ' Keeps only digit characters, so "FR76 3000-1" becomes "7630001".
                        For i = 0 To numCompte.Length - 1
                            If IsNumeric(numCompte(i)) Then
                                chiffres = chiffres & numCompte(i)
                            End If
                        Next

                        numCompte = chiffres
                        ' A row is kept when either the name or the digits are non-empty. An
                        ' IdNational value alone does not keep it.
                        If nomtiers.Length > 0 Or numCompte.Length > 0 Then
                            dtRes.Rows.Add(nomtiers, idNational, numCompte)
                        End If
                    End While
                Finally
                    If lecteur IsNot Nothing Then
                        lecteur.Dispose()
                    End If
                End Try

            ElseIf extension.Equals(".xls", StringComparison.OrdinalIgnoreCase) Then

                Dim nomtiers As String
                Dim idNational As String
                Dim numCompte As String
                Dim chiffres As String
                Dim strCon As String
                ' Jet 4.0 with Excel 8.0 properties reads .xls workbooks. The path is inserted as
                ' typed in the box.
                strCon = String.Format("Provider=Microsoft.Jet.OLEDB.4.0;Data Source={0};Extended Properties=Excel 8.0;", txtPathFile.Text)
                ' With Jet's default header setting, the sheet's first row names the columns, so
                ' the rows below are looked up by the names held in the combos.
                adapter = New OleDb.OleDbDataAdapter(String.Format("select * from [{0}]", cmbSheets.Text), strCon)
                adapter.Fill(integration)

                Dim i As Integer
                For Each row As DataRow In integration.Rows()

                    ' The lookup is by column name, so the empty first item needs no offset here.
                    ' Values in this branch are not passed through SansAccent.
                    nomtiers = row(CmbColumnNomTiers.Text).ToString.Trim(" ")

                    If Not String.IsNullOrEmpty(CmbColumnIdNational.Text) Then
                        idNational = row(CmbColumnIdNational.Text).ToString.Trim(" ")
                    Else
                        idNational = ""
                    End If

                    numCompte = row(CmbColumnNumCompte.Text).ToString.Trim(" ")
                    chiffres = ""
                    ' Same digit filter as the CSV branch.
                    For i = 0 To numCompte.Length - 1
                        If IsNumeric(numCompte(i)) Then
                            chiffres = chiffres & numCompte(i)
                        End If
                    Next

                    numCompte = chiffres
                    If numCompte.Length > 0 Or nomtiers.Length > 0 Then
                        dtRes.Rows.Add(nomtiers, idNational, numCompte)
                    End If
                Next
            End If

            Dim vis As New Visualiseur()
            vis.Tag = "Tiers"
            vis.DsGestionVirements = DsGestionVirements
            vis.dgvData.AutoGenerateColumns = True
            vis.DataBindingSource.DataSource = dtRes

            ' The form moves off-screen while the preview is open. initialLocation brings it back on
            ' Cancel or on an error.
            Top = 0 - Size.Height
            Left = 0 - Size.Width

            Dim res As MsgBoxResult = vis.ShowDialog()
            vis.Dispose()

            ' Ok closes the importer, and Cancel brings it back on screen for another attempt.
            If res = MsgBoxResult.Ok Then
                Me.Close()
            ElseIf res = MsgBoxResult.Cancel Then
                Me.Location = initialLocation
            End If

        Catch ex As Exception
            ' Any error from either reader or from the preview lands here, and the form is
            ' restored to its place.
            MsgBox(ex.Message)
            Me.Location = initialLocation
        Finally
            If integration IsNot Nothing Then
                integration.Dispose()
            End If
        End Try
    End Sub

    Private Sub cmbSheets_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSheets.SelectedIndexChanged
        ' Skips the events raised while a list is cleared or has no selection.
        If Not (cmbSheets.Items.Count = 0) And Not (cmbSheets.SelectedIndex = -1) Then
            ' Column names are read for the selected sheet of the workbook in the path box.
            Dim cols() As String = GetExcelColumns(txtPathFile.Text, cmbSheets.Text)

            Dim cb As ComboBox
            For Each ctr As Control In GbColonne.Controls
                If TypeOf ctr Is ComboBox Then
                    cb = ctr
                    cb.Items.Clear()
                    cb.Items.AddRange(cols)

                    ' Same tag rule as the CSV branch, so IdNational indexing stays consistent for
                    ' both sources.
                    If cb.Tag = "f" Then
                        cb.Items.Insert(0, "")
                    End If

                    GetTexteParametre(cb)

                End If
            Next
            ' Activer les controles
            ActiverControles(GbColonne)
        End If
    End Sub

    Private Sub Column_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbColumnNomTiers.SelectedIndexChanged, CmbColumnNumCompte.SelectedIndexChanged, CmbColumnIdNational.SelectedIndexChanged
        ' IdNational is optional and is not required to enable Next.
        If CmbColumnNomTiers.SelectedIndex >= 0 And CmbColumnNumCompte.SelectedIndex >= 0 Then
            btnSuivant.Enabled = True
        Else
            btnSuivant.Enabled = False
        End If
    End Sub

    Private Sub ImporterTiers_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Any exception, including extension still being Nothing when no file was chosen, is
        ' swallowed so closing always proceeds.
        Try
            ' A sheet choice exists only for workbooks.
            If extension.Equals(".xls", StringComparison.OrdinalIgnoreCase) Then
                SetTexteParametre(cmbSheets)
            End If

            For Each ctr As Control In GbColonne.Controls
                If TypeOf ctr Is ComboBox Then
                    ' Combos left blank are not passed on.
                    If Not String.IsNullOrEmpty(ctr.Text) Then
                        SetTexteParametre(ctr)
                    End If
                End If
            Next

        Catch ex As Exception

        End Try

    End Sub
End Class
