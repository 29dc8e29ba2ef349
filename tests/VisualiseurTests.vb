Imports GenerationVirements.DsGestionVirementsTableAdapters

Public Class VisualiseurTests
    Inherits Base

    <Fact>
    Public Sub TiersSignaleLeCompteErroneEtImporteApresCorrection()
        Dim ds As New DsGestionVirements
        Dim premier As DsGestionVirements.TiersRow = ds.Tiers.NewTiersRow
        premier.NumTiers = 1 : premier.NomTiers = "ALPHA" : premier.NumCompte = "011780000012345678901296"
        ds.Tiers.AddTiersRow(premier)
        Dim lignes As New DataTable
        lignes.Columns.Add("NomTiers") : lignes.Columns.Add("IdNational") : lignes.Columns.Add("NumCompte")
        lignes.Rows.Add("BETA", "B1", "011780000021111112223356")
        lignes.Rows.Add("GAMMA", "G1", "007640000032222223334400")

        Dim v As New Visualiseur With {.Tag = "Tiers", .DsGestionVirements = ds}
        v.dgvData.AutoGenerateColumns = True
        v.DataBindingSource.DataSource = lignes
        v.Show()
        Ui.Attendre(Function() v.lblNbErreurs.Text = "Erreurs : 1")
        Assert.NotEqual("", v.dgvData.Rows(1).Cells("NumCompte").ErrorText)
        Assert.False(v.btnImporter.Enabled)

        v.dgvData.Rows(1).Cells("NumCompte").Value = "007640000032222223334429"
        v.btnAnalyser.PerformClick()
        Ui.Attendre(Function() v.btnImporter.Enabled)
        v.btnImporter.PerformClick()
        Ui.Attendre(Function() v.IsDisposed)

        Assert.Equal({"ALPHA", "BETA", "GAMMA"}, ds.Tiers.Rows.Cast(Of DsGestionVirements.TiersRow).Select(Function(t) t.NomTiers))
        Assert.Equal({1, 2, 3}, ds.Tiers.Rows.Cast(Of DsGestionVirements.TiersRow).Select(Function(t) t.NumTiers))
    End Sub
End Class
