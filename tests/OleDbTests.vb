''' <summary>
''' Reads workbooks through the program's Excel helpers. It takes sheet and column names from a test
''' workbook, shows a chosen sheet's rows in the import viewer, and feeds the agent file generator
''' from a sheet and from a CSV written on the spot. The generator test empties the stored column
''' and sheet settings so that no earlier mapping is reused.
''' </summary>
Public Class OleDbTests
    Inherits Base

    Private ReadOnly classeur As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "classeur.xls")

    <Fact>
    Public Sub FeuillesEtColonnesDuClasseur()
        ' Sheet names come back in the provider's form: a plain name with a trailing $, or a name
        ' with a space wrapped in single quotes. That exact string is then what selects the
        ' sheet's columns.
        Assert.Equal({"Tiers$", "'Feuil 2$'"}, ParametresEtTypes.GetExcelSheetNames(classeur))
        Assert.Equal({"NomTiers", "IdNational", "NumCompte"}, ParametresEtTypes.GetExcelColumns(classeur, "Tiers$"))
        Assert.Equal({"A", "B"}, ParametresEtTypes.GetExcelColumns(classeur, "'Feuil 2$'"))
        ' A file that is not a workbook gives Nothing rather than an empty list.
        Assert.Null(ParametresEtTypes.GetExcelSheetNames(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "pasunclasseur.xls")))
    End Sub

    <Fact>
    Public Sub ImporterTiersMontreLesLignesDeLaFeuilleChoisie()
        ParametresEtTypes.saveParametres()
        Dim f As New ImporterTiers With {.DsGestionVirements = New DsGestionVirements}
        f.Show()
        f.OpenExcel.FileName = classeur
        Dim lignes As DataTable = Nothing
        ' Once its first analysis is over.
        Ui.Repondre(Of Visualiseur)(Sub(v)
                                        lignes = CType(v.DataBindingSource.DataSource, DataTable).Copy()
                                        v.Close()
                                    End Sub, Function(v) v.lblNbErreurs.Text <> "Erreurs : ")
        Ui.ValiderFichier("Open")
        f.btnParcourir.PerformClick()
        Assert.Equal({"Tiers$", "'Feuil 2$'"}, f.cmbSheets.Items.Cast(Of String))
        f.cmbSheets.SelectedIndex = 0
        Ui.Colonnes(f.GbColonne)
        f.btnSuivant.PerformClick()
        ' The viewer shows two rows from the Tiers sheet, BETA and GAMMA.
        Assert.Equal({"BETA", "GAMMA"}, lignes.Rows.Cast(Of DataRow).Select(Function(r) r("NomTiers")))
        Assert.Equal("007640000032222223334429", lignes.Rows(1)("NumCompte"))
        f.Close()
    End Sub

    <Fact>
    Public Sub GenerateurFichierAgentsRemplitLaGrilleDepuisLaFeuilleEtEcritLeFichier()
        ParametresEtTypes.saveParametres()
        With GenerationVirements.My.MySettings.Default
            .SalarieMatricule = "" : .SalarieNom = "" : .SalarieCIN = "" : .SalarieFeuille = ""
        End With
        Dim g As New GenerateurFichierAgents
        g.Show()
        g.OpenExcel.FileName = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "agents.xls")
        Ui.ValiderFichier("Open")
        g.btnParcourir.PerformClick()
        g.cmbSheets.SelectedIndex = 0
        Ui.Colonnes(g.GbColonne)
        g.btnImporter.PerformClick()
        g.txtCodeSociete.Text = "AB12"
        g.ExportSaveFileDialog.InitialDirectory = Dossier
        Ui.ValiderFichier("Save")
        g.BtnGenerer.PerformClick()
        g.Close()

        Dim lignes As String() = File.ReadAllLines(g.ExportSaveFileDialog.FileName)
        Assert.Equal(2, lignes.Length)
        ' An agent line is the company code, the digits from the sheet, the name padded to 30, the
        ' CIN padded to 14, and 17 spaces.
        Assert.Equal("AB1210002" & ParametresEtTypes.completerTexte("BENNANI AMAL", 30) & ParametresEtTypes.completerTexte("CD5678", 14) & Space(17), lignes(1))

        ' From a CSV file, an over-long matricule and CIN are cut to their widths as from a sheet.
        Dim csv As String = Path.Combine(Dossier, "agents.csv")
        ' The one data row has a 7-character matricule and a 17-character CIN, both longer than
        ' their fields.
        File.WriteAllText(csv, "Matricul;Nom;CIN" & vbCrLf & "1234567;DRISSI KARIM;AB123456789012345" & vbCrLf)
        g = New GenerateurFichierAgents
        g.Show()
        g.OpenExcel.FileName = csv
        Ui.ValiderFichier("Open")
        g.btnParcourir.PerformClick()
        Ui.Colonnes(g.GbColonne)
        g.btnImporter.PerformClick()
        g.txtCodeSociete.Text = "CD34"
        g.ExportSaveFileDialog.InitialDirectory = Dossier
        Ui.ValiderFichier("Save")
        g.BtnGenerer.PerformClick()
        g.Close()
        ' The expected line shows 1234567 cut to 12345 and the CIN cut to its first 14 characters,
        ' AB123456789012.
        Assert.Equal({"CD3412345" & ParametresEtTypes.completerTexte("DRISSI KARIM", 30) & "AB123456789012" & Space(17)}, File.ReadAllLines(g.ExportSaveFileDialog.FileName))
    End Sub
End Class
