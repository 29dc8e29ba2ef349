' Loads agent rows (matricule, name and CIN) from either a workbook sheet read through OLE DB or a
' semicolon-separated CSV file, shows them in the grid, and writes them out as a fixed-width text
' file. Browsing picks the file and stores its extension in a field, and the import step later
' reads that field to choose how to read the file. For a workbook, the sheet list fills cmbSheets,
' and choosing a sheet fills the three column combos. For a CSV, the header line fills the column
' combos directly. Import is enabled only once all three column combos have a selection, and
' Generate is enabled only while the grid has rows; generating first validates every row.
Imports System.IO
Imports System.Data.OleDb
Imports System.Windows.Forms.DataGridViewRowCollection
Imports Microsoft.Office.Interop
Imports Microsoft.VisualBasic.FileIO
Public Class GenerateurFichierAgents
    Private listFeuils() As String
    Private extension As String

    ''' <summary>
    ''' Scans every grid row and collects the 1-based numbers of rows whose matricule, CIN or name
    ''' is empty, for example "1,3," when rows 1 and 3 are incomplete. An empty return means every
    ''' row is complete, and BtnGenerer_Click treats that as permission to write the file.
    ''' </summary>
    Private Function verifierMatriculeEtCIN() As String
        Dim Message As String = ""
        Dim CIN As String = ""
        Dim Matricule As String = ""
        Dim NomEtPrenom As String
        For i As Integer = 0 To Me.dgv.RowCount - 1
            Dim ligne As DataGridViewRow = Me.dgv.Rows(i)
            CIN = ligne.Cells.Item("CIN").Value.ToString
            Matricule = ligne.Cells.Item("Matricule").Value.ToString
            NomEtPrenom = ligne.Cells.Item("NomEtPrenom").Value
            If Matricule.Length = 0 Or CIN.Length = 0 Or NomEtPrenom.Length = 0 Then
                Message &= i + 1 & ","
            End If
        Next
        If Message <> "" Then
            Message = "Veillez revoir les agents dont le numéro est : " & Message
            Message = "Les champs -Nom et Prénom- -CIN- et -Matricule- sont Obligatoires pour la génération du fichier agent." & vbNewLine & Message
        End If
        Return Message
    End Function

    ''' <summary>
    ''' Opens a Jet OLE DB connection on the workbook and reads the Tables schema, whose TABLE_NAME
    ''' values are the sheet names. It returns Nothing when the schema is missing or any exception
    ''' occurs, and the Finally block closes the connection on every path.
    ''' </summary>
    Private Function GetExcelSheetNames(ByVal excelFile As String) As String()
        Dim objConn As OleDbConnection = Nothing
        Dim dt As DataTable = Nothing
        Try

            ' Connexion avec Excel
            Dim connString As String = String.Format("Provider=Microsoft.Jet.OLEDB.4.0;Data Source={0};Extended Properties=Excel 8.0;", excelFile)
            objConn = New OleDbConnection(connString)
            objConn.Open()

            ' Récupération de la table en schéma contenant les feuilles
            dt = objConn.GetOleDbSchemaTable(System.Data.OleDb.OleDbSchemaGuid.Tables, Nothing)
            If dt Is Nothing Then
                Return Nothing
            End If

            ' Implémentation des noms des feuilles dans un tableau
            Dim excelSheets(dt.Rows.Count - 1) As String
            Dim i As Integer = 0

            For Each row As DataRow In dt.Rows
                excelSheets(i) = row("TABLE_NAME").ToString()
                i += 1
            Next

            ' Renvoie du tableau
            Return excelSheets
        Catch ex As Exception
            Return Nothing
        Finally
            ' Fermeture des objets
            If objConn IsNot Nothing Then
                objConn.Close()
                objConn.Dispose()
            End If
            If dt IsNot Nothing Then
                dt.Dispose()
            End If
        End Try
    End Function

    Private Sub btnParcourir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParcourir.Click
        Dim BoutonCliquer As MsgBoxResult = OpenExcel.ShowDialog
        If BoutonCliquer = MsgBoxResult.Ok Then
            cmbSheets.Items.Clear()
            txtPathFile.Text = OpenExcel.FileName
            ' Stored in a field because btnImporter_Click reads it later to choose between the CSV
            ' branch and the workbook branch; either case of the extension matches below.
            Me.extension = New System.IO.FileInfo(OpenExcel.FileName).Extension
            If extension.Equals(".xls", StringComparison.CurrentCultureIgnoreCase) Then
                Dim Feuilles As String() = GetExcelSheetNames(OpenExcel.FileName)
                If Feuilles IsNot Nothing Then
                    For Each feuille As String In Feuilles
                        cmbSheets.Items.Add(feuille)
                    Next
                End If
                ' A Nothing result and an empty array are treated the same way: both groups are
                ' disabled and cleared, so no stale column choice survives from a previous file.
                If Feuilles IsNot Nothing AndAlso Feuilles.Length > 0 Then
                    ActiverControles(GbClasseur)
                    cmbSheets.Text = My.Settings.SalarieFeuille
                Else
                    desActiverControles(GbClasseur)
                    ViderControles(GbClasseur)
                    desActiverControles(GbColonne)
                    ViderControles(GbColonne)
                End If
            ElseIf extension.Equals(".csv", StringComparison.OrdinalIgnoreCase) Then
                Dim monControl As Control
                Dim NomColonnes As String()
                ' A CSV has no sheets, so the sheet selector plays no part in this branch.
                Me.cmbSheets.Enabled = False
                Dim Fichier As String = OpenExcel.FileName
                Dim Separateur As String = ";"
                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(Fichier)
                    MyReader.SetDelimiters(Separateur)
                    ' The first line of the CSV file is taken as the list of column names.
                    ' An empty file has no header line, and so no columns.
                    NomColonnes = If(MyReader.ReadFields, New String() {})
                    For Each monControl In GbColonne.Controls
                        If TypeOf monControl Is ComboBox Then
                            Dim monCombobox As ComboBox = monControl
                            monCombobox.Items.Clear()
                            monCombobox.Items.AddRange(NomColonnes)
                            ' Combos tagged "f" get an empty first entry, offering a blank choice
                            ' at index 0.
                            If monCombobox.Tag = "f" Then
                                monCombobox.Items.Insert(0, "")
                            End If
                            'Cette instruction permet de synchroniser l'autocomplétion des ComboBox avec ListAutoComplete.
                            'Sinon il faut procéder au remplissage de ListAutoComplete de façon manuelle.
                            GetTexteParametre(monCombobox)
                        End If
                    Next
                    ActiverControles(GbColonne)
                End Using
            End If
        End If

    End Sub

    ''' <summary>
    ''' Clears the grid before reading, so each import replaces the previous rows rather than
    ''' appending to them.
    ''' </summary>
    Private Sub btnImporter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImporter.Click
        dgv.Rows.Clear()
        Dim dt As New DataTable
        Dim objadapter As OleDb.OleDbDataAdapter = Nothing
        Try
            If extension.Equals(".csv", StringComparison.OrdinalIgnoreCase) Then
                Dim Fichier As String = txtPathFile.Text
                Dim Separateur As String = ";"
                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(Fichier)
                    MyReader.SetDelimiters(Separateur)
                    Dim currentRow As String()
                    Dim Matricule As String
                    Dim Nom As String
                    Dim CIN As String
                    ' Reads and discards the header line, the same line whose fields became the
                    ' combo items when the file was browsed.
                    currentRow = MyReader.ReadFields()
                    While Not MyReader.EndOfData
                        currentRow = MyReader.ReadFields()
                        ' Cut to the export widths, as the Excel values below.
                        Matricule = Mid(currentRow(CmbColumnMatricul.SelectedIndex), 1, 5)
                        Nom = Mid(currentRow(CmbColumnNom.SelectedIndex), 1, 30)
                        CIN = Mid(currentRow(CmbColumnCIN.SelectedIndex), 1, 14)

                        ' A line whose three cut values are all empty is skipped, so blank lines
                        ' add no grid row.
                        If Matricule.Length > 0 Or Nom.Length > 0 Or CIN.Length > 0 Then

                            dgv.Rows.Add(New String() {Matricule, Nom, CIN})

                        End If
                    End While
                    ' The label shows the grid rows kept after filtering, not the number of lines
                    ' in the file.
                    lblNbLigne.Text = dgv.Rows.Count
                End Using
            ElseIf extension.Equals(".xls", StringComparison.OrdinalIgnoreCase) Then
                Dim connectionString As String = String.Format("Provider=Microsoft.Jet.OLEDB.4.0;Data Source={0};Extended Properties=Excel 8.0;", txtPathFile.Text)
                ' The sheet name comes from the schema TABLE_NAME, and the brackets let names
                ' containing spaces or '$' be queried.
                objadapter = New OleDb.OleDbDataAdapter(String.Format("select * from [{0}]", Me.cmbSheets.Text), connectionString)
                Dim Matricule As String
                Dim Nom As String
                Dim CIN As String

                objadapter.Fill(dt)
                For Each myrows As DataRow In dt.Rows
                    ' Excel values are trimmed and cut to the export widths. For example,
                    ' "1234567" becomes "12345".
                    Matricule = Mid(myrows.Item(Me.CmbColumnMatricul.Text).ToString.Trim(" "), 1, 5)
                    Nom = Mid(myrows.Item(Me.CmbColumnNom.Text).ToString.Trim(" "), 1, 30)
                    CIN = Mid(myrows.Item(Me.CmbColumnCIN.Text).ToString.Trim(" "), 1, 14)

                    'Si toutes les cellules sont vides ne rien ajouter dans le Grid
                    If Matricule.Length > 0 Or Nom.Length > 0 Or CIN.Length > 0 Then

                        dgv.Rows.Add(New String() {Matricule, Nom, CIN})

                    End If

                Next
                lblNbLigne.Text = dgv.Rows.Count

            End If
        Catch ex As Exception
            ' Any failure is only shown to the user, and rows already added before the failure
            ' stay in the grid.
            MsgBox(ex.Message)
        Finally
            If dt IsNot Nothing Then
                dt.Dispose()
            End If
        End Try

    End Sub

    Private Sub cmbSheets_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSheets.SelectedIndexChanged
        ' Returns early when the list is empty or nothing is selected, which happens while the
        ' combo is being cleared and refilled.
        If cmbSheets.Items.Count = 0 Or cmbSheets.SelectedIndex = -1 Then Return
        ' The same column list goes into all three combos, and each then preselects its previously
        ' saved column name from the settings.
        Dim ListeColonnes As String() = GetExcelColumns(txtPathFile.Text, cmbSheets.Text)
        CmbColumnNom.Items.Clear()
        CmbColumnNom.Items.AddRange(ListeColonnes)
        CmbColumnNom.Text = My.Settings.SalarieNom
        CmbColumnMatricul.Items.Clear()
        CmbColumnMatricul.Items.AddRange(ListeColonnes)
        CmbColumnMatricul.Text = My.Settings.SalarieMatricule
        CmbColumnCIN.Items.Clear()
        CmbColumnCIN.Items.AddRange(ListeColonnes)
        CmbColumnCIN.Text = My.Settings.SalarieCIN

        ActiverControles(GbColonne)
    End Sub

    Private Sub Column_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbColumnNom.SelectedIndexChanged, CmbColumnCIN.SelectedIndexChanged, CmbColumnMatricul.SelectedIndexChanged
        ' Import needs a real selection in all three combos; a combo with no selected item has
        ' index -1 and keeps the button disabled.
        If CmbColumnNom.SelectedIndex >= 0 And CmbColumnMatricul.SelectedIndex >= 0 And CmbColumnCIN.SelectedIndex >= 0 Then
            btnImporter.Enabled = True
        Else
            btnImporter.Enabled = False
        End If
    End Sub

    Private Sub BtnGenerer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGenerer.Click
        ' Validation runs before any dialog opens, so an incomplete grid never creates a file.
        Dim Message = Me.verifierMatriculeEtCIN
        If Message <> "" Then
            MsgBox(Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Génération du fichier agent")
            Exit Sub
        End If
        'Récupère le nom du fichier
        Dim saveFile As String = "Fichier_Agent_" & txtCodeSociete.Text & "_" & Format(Date.Now, "yyyyMMdd") & ".txt"
        ExportSaveFileDialog.FileName = saveFile
        ExportSaveFileDialog.ShowDialog()
        ' A file is written only when the dialog returns a name different from the proposed one;
        ' Cancel leaves the proposed name unchanged, so nothing is written.
        If saveFile <> ExportSaveFileDialog.FileName Then
            'Ouverture du fichier qui aura comme répertoire - nom - {.txt}
            saveFile = ExportSaveFileDialog.FileName
            ' FileMode.Create replaces any existing file with the same name.
            Dim FichierAgent As New FileStream(saveFile, FileMode.Create)
            Dim sw As New StreamWriter(FichierAgent)
            Dim data As String
            'Une variable seulement pour augmenter la lisibilité du code
            For i As Integer = 0 To dgv.Rows.Count - 1
                Dim ligne As DataGridViewRow = Me.dgv.Rows(i)

                'Code Société
                sw.Write(completerTexte(txtCodeSociete.Text, 4))

                'Matricule
                data = ligne.Cells.Item("Matricule").Value
                sw.Write(completerTexte(data, 5))

                'Nom & Prénom
                data = completerTexte(ligne.Cells.Item("NomEtPrenom").Value, 30)
                ' The name is cut again to 30 characters after completerTexte, so this field is
                ' never longer than 30.
                sw.Write(Mid(data, 1, 30))

                'CIN
                data = ligne.Cells.Item("CIN").Value
                sw.Write(completerTexte(data, 14))

                'Matricule Banque
                sw.Write(completerTexte("", 17))

                ' Line breaks go between records only, so the file does not end with a newline.
                If i <> dgv.Rows.Count - 1 Then
                    sw.Write(sw.NewLine)
                End If

            Next
            ' Closing the writer flushes it and also closes the FileStream it wraps.
            sw.Close()
            MsgBox("Fichier Agent Exporté avec succès.")

        End If
    End Sub

    Private Sub dgv_Rows(sender As System.Object, e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles dgv.RowsAdded
        ' Shared by the add and remove events: Generate is enabled exactly while the grid has at
        ' least one row.
        Me.BtnGenerer.Enabled = dgv.Rows.Count > 0
    End Sub

    Private Sub dgv_RowsRemoved(sender As System.Object, e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgv.RowsRemoved
        ' Passes Nothing for both arguments because the handler reads only the grid itself.
        dgv_Rows(Nothing, Nothing)
    End Sub

End Class
