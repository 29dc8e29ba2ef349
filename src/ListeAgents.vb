' Lets the user pick an .xls workbook or a semicolon-separated CSV file and fills the column combo
' boxes from a sheet's columns or the CSV header line. The ImporterAgents dialog then fills the
' Agents table, which the grid shows. BtnGenerer_Click checks the grid rows with
' verifierMatriculeEtCIN, then writes a fixed-width text file: a "11" header line, one "22" line
' per agent and a "99" trailer with the count and the total amount. Each export takes the next
' file reference (yyyyMMdd plus a two-digit sequence) from the stored "RefFichier" parameter and
' saves it back.
Imports System.Data.OleDb
Imports System.IO

Public Class ListeAgents

    Dim listFeuils() As String
    

    ''' <summary>
    ''' Set on each browse from the chosen file, and compared without regard to case to choose the
    ''' .xls or the .csv branch.
    ''' </summary>
    Dim extension As String

    ''' <summary>
    ''' Returns an empty string when every row has a Matricule, CIN and Nom. Otherwise it returns a
    ''' message listing the 1-based row numbers, each followed by a comma.
    ''' </summary>
    Private Function verifierMatriculeEtCIN() As String
        Dim erreurNumLigne As String = ""
        Dim Cin As String = ""
        Dim matricule As String = ""
        Dim nomEtPrenom As String
        ' Rows are read from the grid, not the table; a DBNull cell gives an empty string through
        ' ToString and so counts as a missing field.
        For i = 0 To dgv.RowCount - 1
            Dim currentRow As DataGridViewRow = dgv.Rows(i)
            Cin = currentRow.Cells("CINDataGridViewTextBoxColumn").Value.ToString
            matricule = currentRow.Cells("MatriculeDataGridViewTextBoxColumn").Value.ToString
            nomEtPrenom = currentRow.Cells("NomDataGridViewTextBoxColumn").Value.ToString
            If matricule.Length = 0 Or Cin.Length = 0 Or nomEtPrenom.Length = 0 Then erreurNumLigne &= i + 1 & ","
        Next
        If erreurNumLigne <> "" Then
            ' Built in two steps so the sentence on mandatory fields comes first, then a line
            ' break, then the row list, for example "…numéro est : 2,5,".
            erreurNumLigne = "Veillez revoir les agents dont le numéro est : " & erreurNumLigne
            erreurNumLigne = "Les champs -Nom et Prénom- -CIN- et -Matricule- sont Obligatoires pour la génération du fichier agent." & vbNewLine & erreurNumLigne
        End If
        Return erreurNumLigne
    End Function


    Private Function GetExcelSheetNames(ByVal excelFile As String) As String()

        Dim connection As OleDbConnection = Nothing
        Dim dt As DataTable = Nothing

        Try

            ' The Jet 4.0 provider with Excel 8.0 reads only the older .xls format, which is why
            ' browsing calls this only for .xls files.
            Dim conStr As String = String.Format("Provider=Microsoft.Jet.OLEDB.4.0;Data Source={0};Extended Properties=Excel 8.0;", excelFile)
            connection = New OleDbConnection(conStr)
            connection.Open()
            ' Get the data table containg the schema guid.
            dt = connection.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, Nothing)
            If dt Is Nothing Then
                Return Nothing
            End If

            ' One slot per schema row, so the index i stays within the array.
            Dim excelSheets((dt.Rows.Count) - 1) As String
            Dim i As Integer = 0

            ' Add the sheet name to the string array.
            For Each row As DataRow In dt.Rows
                excelSheets(i) = row("TABLE_NAME").ToString()
                i += 1
            Next

            Return excelSheets

        Catch ex As Exception
            ' Any failure, such as a missing provider or an unreadable file, gives Nothing; the
            ' browse handler turns that into an empty list.
            Return Nothing
        Finally
            ' Clean up.
            If connection IsNot Nothing Then
                ' Finally runs after either Return as well, so the connection and schema table are
                ' released on every path.
                connection.Close()
                connection.Dispose()
            End If
            If dt IsNot Nothing Then
                dt.Dispose()
            End If
        End Try

    End Function


    Private Sub btnParcourir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParcourir.Click
        ' MsgBoxResult.Ok and DialogResult.OK share the value 1, so this holds when the user
        ' confirms the dialog.
        Dim fileOk As MsgBoxResult = OpenExcel.ShowDialog
        If fileOk = MsgBoxResult.Ok Then

            ' Cleared first so sheets from a previously chosen file do not stay in the list.
            cmbSheets.Items.Clear()
            txtPathFile.Text = OpenExcel.FileName


            extension = New FileInfo(OpenExcel.FileName).Extension

            If extension.Equals(".xls", StringComparison.CurrentCultureIgnoreCase) Then
                ' A file that cannot be read is taken as a workbook with no sheets.
                Dim listeNomDesFeuilles As String() = If(GetExcelSheetNames(OpenExcel.FileName), New String() {})
                For Each sheet In listeNomDesFeuilles
                    cmbSheets.Items.Add(sheet)
                Next
                If listeNomDesFeuilles.Length > 0 Then
                    ActiverControles(GbClasseur)
                    ' When the saved sheet name matches an item, setting Text selects it, which
                    ' fills the column combos through cmbSheets_SelectedIndexChanged.
                    cmbSheets.Text = My.Settings.SalarieFeuille
                Else
                    ' No readable sheet: both groups are disabled and emptied so no mapping from
                    ' an earlier file stays active.
                    desActiverControles(GbClasseur)
                    ViderControles(GbClasseur)
                    desActiverControles(GbColonne)
                    ViderControles(GbColonne)
                End If
            ElseIf extension.Equals(".csv", StringComparison.OrdinalIgnoreCase) Then
                ' A CSV has no sheets; its columns come from the first line instead.
                cmbSheets.Enabled = False
                Dim file As String = OpenExcel.FileName
                ' Only semicolons split fields, so a comma-separated file comes back as one field
                ' per line.
                Dim delimiteur As String = ";"
                Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(file)
                    parser.SetDelimiters(delimiteur)
                    ' An empty file has no header line, and so no columns.
                    Dim currentRow As String() = If(parser.ReadFields, New String() {})
                    For Each combo As Control In GbColonne.Controls
                        If TypeOf combo Is ComboBox Then
                            With CType(combo, ComboBox)
                                .Items.Clear()
                                .Items.AddRange(currentRow)
                                ' Combos tagged "f" get a blank first item, so choosing index 0
                                ' leaves that column unmapped and every real column moves down one
                                ' place.
                                If .Tag = "f" Then
                                    .Items.Insert(0, "")
                                End If
                                GetTexteParametre(combo)
                            End With
                        End If
                    Next
                    ActiverControles(GbColonne)
                End Using
            End If
        End If
    End Sub

    Private Sub btnImporter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImporter.Click
        ' The agents go into this form's own Agents table, which the grid shows.
        ImporterAgents.DsGestionVirements = DsGestionVirements
        ' Modal: returns only once the import dialog is closed.
        ImporterAgents.ShowDialog()
    End Sub

    Private Sub cmbSheets_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSheets.SelectedIndexChanged
        ' Clearing the items during browsing can raise this event with no selection; this guard
        ' skips that case.
        If cmbSheets.Items.Count <> 0 And cmbSheets.SelectedIndex <> -1 Then
            Dim colonnes() As String = ParametresEtTypes.GetExcelColumns(txtPathFile.Text, cmbSheets.Text)
            For Each combo As Control In GbColonne.Controls
                If TypeOf combo Is ComboBox Then
                    With CType(combo, ComboBox)
                        .Items.Clear()
                        .Items.AddRange(colonnes)
                        If .Tag = "f" Then
                            .Items.Insert(0, "")
                        End If
                        GetTexteParametre(combo)
                    End With
                End If
            Next
            ActiverControles(GbColonne)
        End If
    End Sub

    Private Sub Column_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbColumnNom.SelectedIndexChanged, CmbColumnMatricul.SelectedIndexChanged, CmbColumnCIN.SelectedIndexChanged, CmbColumnPrenom.SelectedIndexChanged, CmbColumnCodeOp.SelectedIndexChanged, CmbColumnMontant.SelectedIndexChanged
        ' Only these three are required; Prenom, CodeOp and Montant may stay unselected. Index 0
        ' passes, so a blank first item also counts as a choice.
        If CmbColumnNom.SelectedIndex >= 0 And
            CmbColumnMatricul.SelectedIndex >= 0 And
            CmbColumnCIN.SelectedIndex >= 0 Then
            btnImporter.Enabled = True
        Else
            btnImporter.Enabled = False
        End If
    End Sub

    Private Sub BtnGenerer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGenerer.Click
        Dim errors As String = verifierMatriculeEtCIN()

        If errors <> "" Then
            MsgBox(errors, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Génération du fichier agent")
            Return
        End If

        ' Proposed name such as Agent_0123_yyyyMMdd_1405.txt for company code 0123 at 14:05.
        Dim FichierAgent As String = "Agent_" + txtCodeSociete.Text + "_" + Format(Date.Now, "yyyyMMdd_HHmm") + ".txt"
        ExportSaveFileDialog.FileName = FichierAgent
        ExportSaveFileDialog.ShowDialog()
        ' A cancelled dialog keeps the bare proposed name and so writes nothing; accepting gives a
        ' full path, which differs from it.
        If FichierAgent <> ExportSaveFileDialog.FileName Then
            ' Lines are written from the Agents table in its row order, not from the grid.
            Dim dtAgents As DsGestionVirements.AgentsDataTable = Me.DsGestionVirements.Agents
            Dim fichierExportation As String = ExportSaveFileDialog.FileName
            Dim fs As IO.FileStream = New IO.FileStream(fichierExportation, IO.FileMode.Create)
            Dim sw As StreamWriter = New StreamWriter(fs)
            ' Finally closes the file even when a line fails, so it is not left locked.
            Try
                Dim sommeMontant As Double = 0
                ' Header line: record type "11", then the file reference, then the company code
                ' given width 4.
                sw.Write("11")
                Dim refFichierSalaire As String
                refFichierSalaire = ParametresEtTypes.GetTexteParametre("RefFichier")

                'verification de la date pour pouvoir incrementer sinon faire sa a chaques x jours
                If Mid(refFichierSalaire, 1, 8).Equals(String.Format("{0:yyyyMMdd}", Date.Now)) Then

                    ' Characters from position 9 on are the sequence. Example: stored ref is
                    ' today's date plus "03", so numero is 3; the first pass builds …03, equal to
                    ' the stored ref, so it loops; the second builds …04 and stops. On another day
                    ' the sequence restarts at 01.
                    Dim numero As Integer = Mid(refFichierSalaire, 9)
                    Do
                        ' The format {1:00} pads to two digits; from 100 on the sequence takes
                        ' three.
                        FichierAgent = String.Format("{0:yyyyMMdd}{1:00}", Date.Now, numero)
                        numero += 1
                    Loop While FichierAgent = refFichierSalaire
                Else
                    FichierAgent = String.Format("{0:yyyyMMdd}{1:00}", Date.Now, 1)
                End If

                'changement de la référence du fichier
                ParametresEtTypes.SetTexteParametre("RefFichier", FichierAgent)

                sw.Write(FichierAgent)

                sw.Write(ParametresEtTypes.completerTexte(txtCodeSociete.Text, 4))
                sw.Write(sw.NewLine)
                ' Each agent line: "22", Matricule 5, Nom 15, Prenom 15, eight spaces,
                ' LieuNaissance 20, Nationalite 15, CIN 15, Adresse 50, a blank field of 60, Tel
                ' 15, Fonction 15, CodeOp as stored, Montant 16.
                For compteur As Integer = 0 To dtAgents.Count - 1
                    Dim rowFichierAgent As DsGestionVirements.AgentsRow = dtAgents.Rows(compteur)
                    'ecriture des agents
                    sw.Write("22")
                    sw.Write(ParametresEtTypes.completerTexte(rowFichierAgent.Matricule, 5))
                    sw.Write(ParametresEtTypes.completerTexte(rowFichierAgent.Nom, 15))
                    sw.Write(ParametresEtTypes.completerTexte(rowFichierAgent.Prenom, 15))
                    sw.Write("        ")
                    sw.Write(ParametresEtTypes.completerTexte(rowFichierAgent.LieuNaissance, 20))
                    sw.Write(ParametresEtTypes.completerTexte(rowFichierAgent.Nationalite, 15))
                    sw.Write(ParametresEtTypes.completerTexte(rowFichierAgent.CIN, 15))
                    sw.Write(ParametresEtTypes.completerTexte(rowFichierAgent.Adresse, 50))
                    sw.Write(ParametresEtTypes.completerTexte("", 60))
                    sw.Write(ParametresEtTypes.completerTexte(rowFichierAgent.Tel, 15))
                    sw.Write(ParametresEtTypes.completerTexte(rowFichierAgent.Fonction, 15))
                    ' Written without a width, so the line length depends on the code; the
                    ' Operation table holds one-letter codes and an empty one.
                    sw.Write(rowFichierAgent.CodeOp)
                    ' The variable is reused for the formatted amount; the reference was already
                    ' written and saved.
                    refFichierSalaire = ParametresEtTypes.completerMontant(rowFichierAgent.Montant, 16)
                    sw.Write(refFichierSalaire)
                    ' Summed as Double for the trailer total.
                    sommeMontant += rowFichierAgent.Montant

                    sw.Write(sw.NewLine)
                Next
                ' Trailer: "99", the agent count on four digits (7 gives "0007"), then the total
                ' on 16; no line break follows it.
                sw.Write("99")
                sw.Write(Format(dtAgents.Count, "0000"))
                sw.Write(ParametresEtTypes.completerMontant(sommeMontant, 16))
            Finally
                ' Closing the writer flushes it and also closes the underlying FileStream.
                sw.Close()
            End Try
            MsgBox("Fichier Agent Exporté avec succès.")

        End If

    End Sub


    Private Sub dgv_Rows(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles dgv.RowsAdded
        ' Also called from RowsRemoved with Nothing arguments, which this handler does not use.
        BtnGenerer.Enabled = dgv.Rows.Count > 0
    End Sub

    Private Sub dgv_RowsRemoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgv.RowsRemoved
        dgv_Rows(Nothing, Nothing)
    End Sub

    Private Sub ListeAgents_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Filled only while empty, so loading the form again does not add the codes a second time;
        ' the first row has an empty code.
        With Me.DsGestionVirements.Operation.Rows
            If .Count = 0 Then
                .Add(New Object() {"", ""})
                .Add(New Object() {"C", "Création de la carte"})
                .Add(New Object() {"O", "Opposition et recréation"})
                .Add(New Object() {"X", "Opposition sans recréation"})
                .Add(New Object() {"R", "Rechargement"})
                .Add(New Object() {"N", "Renouvellement"})
                .Add(New Object() {"P", "Remplacement"})
                .Add(New Object() {"L", "Recalcul du code pin"})
            End If

        End With
    End Sub

    Private Sub AgentsBindingSource_ListChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles AgentsBindingSource.ListChanged
        ' Kept in step with every change to the bound list, such as additions, removals and
        ' resets.
        lblNbLigne.Text = AgentsBindingSource.Count
        ' Mono's grid raises no RowsAdded for the rows of its list.
        BtnGenerer.Enabled = AgentsBindingSource.Count > 0
    End Sub
End Class
