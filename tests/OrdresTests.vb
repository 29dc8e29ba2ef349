Imports GenerationVirements.DsGestionVirementsTableAdapters
Imports Microsoft.Office.Interop

Public Class OrdresTests
    Inherits Base

    ''' <summary>
    ''' Indexes 0 to 2 match the names ALPHA, BETA and GAMMA in Donnees.
    ''' </summary>
    Private Shared ReadOnly Comptes As String() = {"011780000012345678901296", "011780000021111112223356", "007640000032222223334429"}

    ''' <summary>The data set as PageAccueil hands it on: donor account and payees loaded.</summary>
    Private Function Donnees(ByVal payes As DataTable, ByVal colonneNom As String, ByVal ParamArray connus As Integer()) As DsGestionVirements
        ' The table is looked up by the name of the table passed in, so one helper serves Tiers,
        ' Salarie and Fournisseur. Only names at the indexes in connus are added; the others reach
        ' the import as unknown. The donor account is added only in memory.
        ParametresEtTypes.saveParametres()
        Dim ds As New DsGestionVirements
        ds.NumComptesDonneur.Rows.Add(Nothing, "011780000012345678901234", True)
        Dim table As DataTable = ds.Tables(payes.TableName)
        For Each i As Integer In connus
            Dim r As DataRow = table.NewRow()
            r(colonneNom) = {"ALPHA", "BETA", "GAMMA"}(i)
            r("NumCompte") = Comptes(i)
            table.Rows.Add(r)
        Next
        Return ds
    End Function

    ''' <summary>
    ''' Every test opens its lot this way. REF-1 is found again in the printed order.
    ''' </summary>
    Private Shared Sub NouveauLot(ByVal f As GestionOrdres)
        f.Show()
        f.dtpDateOrdre.Value = #3/4/2026#
        f.txtReference.Text = "REF-1"
        f.txtObjet.Text = "Loyers"
        f.btnNouveauLot.PerformClick()
    End Sub

    ''' <summary>Importer, file chosen, columns mapped, Suivant; the viewer's Importer once it allows it.</summary>
    Private Shared Sub Importer(ByVal f As GestionOrdres, ByVal importateur As Form)
        ' Controls are found by name, so the same steps work for each importer form, and the
        ' condition restricts the handler to the given importer.
        Ui.Repondre(Of Form)(Sub(i)
                                 CType(i.Controls.Find("btnParcourir", True)(0), Button).PerformClick()
                                 Ui.Colonnes(i.Controls.Find("GbColonne", True)(0))
                                 CType(i.Controls.Find("btnSuivant", True)(0), Button).PerformClick()
                             End Sub, Function(i) i Is importateur)
        Ui.ValiderFichier("Open")
        ' The viewer's Importer is clicked only once it is enabled.
        Ui.Repondre(Of VisualiseurVirement)(Sub(v) v.btnImporter.PerformClick(), Function(v) v.btnImporter.Enabled)
        f.btnImporter.PerformClick()
    End Sub

    Private Shared Function Csv(ByVal nom As String) As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", nom)
    End Function

    <Fact>
    Public Sub TiersImportEnregistreNumeroteImprimeEtExporte()
        ' ALPHA and GAMMA are known and saved; BETA is not.
        Dim ds As DsGestionVirements = Donnees(New DsGestionVirements().Tiers, "NomTiers", 0, 2)
        Call New TiersTableAdapter().Update(ds.Tiers)
        Dim f As New VirementTiers With {.DsGestionVirements = ds}
        NouveauLot(f)
        ' Both imports go into the same lot, so numbers run 1 to 6 and the lot counts six
        ' transfers. BETA is created once, which gives three payees.
        For Each fois As Integer In {1, 2}
            GenerationVirements.My.MyProject.Forms.ImporterVirementTiers.OpenExcel.FileName = Csv("virementstiers.csv")
            Importer(f, GenerationVirements.My.MyProject.Forms.ImporterVirementTiers)
        Next

        Dim relu As New DsGestionVirements
        Call New TiersTableAdapter().Fill(relu.Tiers)
        Call New LotVirementTiersTableAdapter().Fill(relu.LotVirementTiers)
        Call New VirementTiersTableAdapter().Fill(relu.VirementTiers)
        Assert.Equal(3, relu.Tiers.Count)
        Assert.Equal(6, relu.LotVirementTiers(0).NbrVirements)
        Assert.Equal({1, 2, 3, 4, 5, 6}, relu.VirementTiers.Rows.Cast(Of DsGestionVirements.VirementTiersRow).Select(Function(v) v.NumVirement))
        Dim beta As DsGestionVirements.TiersRow = relu.Tiers.Rows.Cast(Of DsGestionVirements.TiersRow).Single(Function(t) t.NomTiers = "BETA")
        ' The second transfer points at BETA, the payee created by the import.
        Assert.Equal(beta.ID, relu.VirementTiers(1).IDTiers)
        Assert.Equal(6, f.dgvVirements.Rows.Count)

        ' Printing opens an Impressions form; the last one open is this order. It must show the
        ' lot's total of 1201.5 as a number and in words.
        f.btnImprimer.PerformClick()
        Dim ordre As Impressions = Application.OpenForms.OfType(Of Impressions).Last()
        Dim texte As String = ordre.RichTextBoxOrdre.Text
        ordre.Close()
        Assert.Contains(" " & FormatNumber(1201.5, 2, TriState.True, TriState.False, TriState.True), texte)
        Assert.Contains(" " & ParametresEtTypes.GetNomNombreGeneral(CStr(1201.5)), texte)
        Assert.Contains("REF-1", texte)

        ' Export fills a new Excel workbook and makes it visible. Row 1 holds the headers and rows
        ' 2 to 7 the six transfers, so row 8 is empty.
        f.btnExporter.PerformClick()
        Dim feuille As Excel.Worksheet = ParametresEtTypes.AppExcel.Workbooks.Last().Worksheets(1)
        Assert.Equal("Bénéficiaire", feuille.Cells(1, 2).Value)
        Assert.Equal("BETA", feuille.Cells(3, 2).Value)
        Assert.Equal(300.25, feuille.Cells(7, 4).Value)
        Assert.Null(feuille.Cells(8, 1).Value)
        Assert.True(ParametresEtTypes.AppExcel.Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub SalariesImportCreeLeNouveauSalarieEtEnregistreLeLot()
        ' ALPHA and BETA are known. GAMMA comes only from the CSV, so it must be created, and the
        ' third transfer must point at it.
        Dim ds As DsGestionVirements = Donnees(New DsGestionVirements().Salarie, "NomEtPrenom", 0, 1)
        Call New SalarieTableAdapter().Update(ds.Salarie)
        Dim f As New Virementsalaries With {.DsGestionVirements = ds}
        NouveauLot(f)
        GenerationVirements.My.MyProject.Forms.ImporterVirementSalaries.OpenExcel.FileName = Csv("virementssalaries.csv")
        Importer(f, GenerationVirements.My.MyProject.Forms.ImporterVirementSalaries)
        f.Close()

        Dim relu As New DsGestionVirements
        Call New SalarieTableAdapter().Fill(relu.Salarie)
        Call New LotVirementSalaireTableAdapter().Fill(relu.LotVirementSalaire)
        Call New VirementSalarieTableAdapter().Fill(relu.VirementSalarie)
        Assert.Equal(3, relu.Salarie.Count)
        Assert.Equal(3, relu.LotVirementSalaire(0).NbrVirements)
        Assert.Equal(relu.Salarie.Rows.Cast(Of DsGestionVirements.SalarieRow).Single(Function(s) s.NomEtPrenom = "GAMMA").ID, relu.VirementSalarie(2).IDSalarie)
        Assert.Equal(2000.5, relu.VirementSalarie(1).Montant)
    End Sub

    <Fact>
    Public Sub FournisseursImportEnregistreLesVirementsDesFournisseursConnus()
        ' All three suppliers are known, so every CSV line becomes a transfer that keeps its
        ' commercial reference, F1 to F3 in order.
        Dim ds As DsGestionVirements = Donnees(New DsGestionVirements().Fournisseur, "NomFournisseur", 0, 1, 2)
        Call New FournisseurTableAdapter().Update(ds.Fournisseur)
        Dim f As New VirementFournisseurs With {.DsGestionVirements = ds}
        NouveauLot(f)
        GenerationVirements.My.MyProject.Forms.ImporterVirementFournisseurs.OpenExcel.FileName = Csv("virementsfournisseurs.csv")
        Importer(f, GenerationVirements.My.MyProject.Forms.ImporterVirementFournisseurs)
        f.Close()

        Dim relu As New DsGestionVirements
        Call New FournisseurTableAdapter().Fill(relu.Fournisseur)
        Call New LotVirementVcomTableAdapter().Fill(relu.LotVirementVcom)
        Call New VirementVCOMTableAdapter().Fill(relu.VirementVCOM)
        Assert.Equal(3, relu.LotVirementVcom(0).NbrVirements)
        Assert.Equal({"F1", "F2", "F3"}, relu.VirementVCOM.Rows.Cast(Of DsGestionVirements.VirementVCOMRow).Select(Function(v) v.ReferenceCommerciale))
    End Sub
End Class
