Imports GenerationVirements.DsGestionVirementsTableAdapters

Public Class DsGestionVirementsTests
    Inherits Base

    <Fact>
    Public Sub NouveauxPayeEtVirementsGardentLeursIdApresRechargement()
        ' One payee, one lot and two transfers are linked through their parent rows before any of
        ' them has a database ID.
        Dim ds As New DsGestionVirements
        Dim tiers As DsGestionVirements.TiersRow = ds.Tiers.NewTiersRow
        tiers.NumTiers = 1 : tiers.NomTiers = "ALPHA" : tiers.IdNational = "X1" : tiers.NumCompte = "011780000012345678901296"
        ds.Tiers.AddTiersRow(tiers)
        Dim lot As DsGestionVirements.LotVirementTiersRow = ds.LotVirementTiers.NewLotVirementTiersRow
        lot.DateOrdre = #1/2/2026# : lot.Reference = "R1" : lot.Objet = "O" : lot.NumCompte = "C" : lot.NbrVirements = 1
        ds.LotVirementTiers.AddLotVirementTiersRow(lot)
        ds.VirementTiers.AddVirementTiersRow(lot, 1, tiers, 300000.07, "001", "RI", #3/4/2026#)
        ds.VirementTiers.AddVirementTiersRow(lot, 2, tiers, 1.0, "002", "RI", #3/4/2026#)

        ' Parents are saved before children. When VirementTiers is updated, the new payee and lot
        ' IDs must already be in the transfer rows.
        Call New TiersTableAdapter().Update(ds.Tiers)
        Call New LotVirementTiersTableAdapter().Update(ds.LotVirementTiers)
        Call New VirementTiersTableAdapter().Update(ds.VirementTiers)
        ' The database IDs come back into the in-memory rows, and the transfers' foreign keys
        ' follow them.
        Assert.True(tiers.ID > 0)
        Assert.Equal(tiers.ID, ds.VirementTiers(0).IDTiers)
        Assert.Equal(lot.ID, ds.VirementTiers(0).IDLot)

        ' A fresh data set filled from the database shows what was really stored.
        Dim relu As New DsGestionVirements
        Call New TiersTableAdapter().Fill(relu.Tiers)
        Call New LotVirementTiersTableAdapter().Fill(relu.LotVirementTiers)
        Call New VirementTiersTableAdapter().Fill(relu.VirementTiers)
        Assert.Equal("ALPHA", relu.Tiers.FindByID(tiers.ID).NomTiers)
        Assert.Equal(#3/4/2026#, relu.VirementTiers(0).DateEcheance)
        ' To the cent, as the order adds them up.
        Assert.Equal(300000.07, relu.VirementTiers(0).Montant)
        ' 300000.07 plus 1.0, rounded to two decimals, gives 300001.07.
        Assert.Equal(300001.07, Math.Round(relu.VirementTiers(0).Montant + relu.VirementTiers(1).Montant, 2))
        Assert.Equal(tiers.ID, relu.VirementTiers(0).IDTiers)

        ' A change to a loaded row is written back; the third read must show 20.
        relu.VirementTiers(0).Montant = 20
        Call New VirementTiersTableAdapter().Update(relu.VirementTiers)
        Dim encore As New DsGestionVirements
        Call New TiersTableAdapter().Fill(encore.Tiers)
        Call New LotVirementTiersTableAdapter().Fill(encore.LotVirementTiers)
        Call New VirementTiersTableAdapter().Fill(encore.VirementTiers)
        Assert.Equal(20.0, encore.VirementTiers(0).Montant)

        ' Deleting a payee deletes its transfers with it.
        relu.Tiers(0).Delete()
        ' Transfers are sent before the payee, the reverse of the insert order. Both tables then
        ' read back empty.
        Call New VirementTiersTableAdapter().Update(relu.VirementTiers)
        Call New TiersTableAdapter().Update(relu.Tiers)
        Assert.Equal(0, New VirementTiersTableAdapter().Fill(encore.VirementTiers))
        Assert.Equal(0, New TiersTableAdapter().Fill(encore.Tiers))
    End Sub

    <Fact>
    Public Sub ViderEtDeleteAllVidentLaTable()
        Dim ds As New DsGestionVirements
        ' One bank and one empty supplier row are stored, so each clearing call must report
        ' exactly one row affected.
        ds.Banques.Rows.Add("011", "BANQUE A")
        ds.Fournisseur.AddFournisseurRow(ds.Fournisseur.NewFournisseurRow)
        Dim banques As New BanquesTableAdapter, fournisseurs As New FournisseurTableAdapter
        banques.Update(ds.Banques)
        fournisseurs.Update(ds.Fournisseur)
        Assert.Equal(1, banques.Vider())
        Assert.Equal(1, fournisseurs.DeleteAll())
        Assert.Equal(0, banques.Fill(ds.Banques))
        Assert.Equal(0, fournisseurs.Fill(ds.Fournisseur))
    End Sub

    <Fact>
    Public Sub RequetesRendentRienSansLigne()
        ' This class has its own empty database, so each query gives Nothing, an empty Integer? or
        ' zero.
        Dim q As New QueriesTableAdapter
        Assert.Null(q.GetNumCompteDonneur())
        Assert.False(q.getIdTiers("011780000012345678901296").HasValue)
        Assert.Equal(0, q.getCountSalarie())

        Dim ds As New DsGestionVirements
        ' There are two donor accounts and only the second is flagged True. GetNumCompteDonneur
        ' must return that one, 222.
        ds.NumComptesDonneur.Rows.Add(Nothing, "111", False)
        ds.NumComptesDonneur.Rows.Add(Nothing, "222", True)
        Dim sal As DsGestionVirements.SalarieRow = ds.Salarie.NewSalarieRow
        sal.NumCompte = "333"
        ds.Salarie.AddSalarieRow(sal)
        Call New NumComptesDonneurTableAdapter().Update(ds.NumComptesDonneur)
        Call New SalarieTableAdapter().Update(ds.Salarie)
        Assert.Equal("222", q.GetNumCompteDonneur())
        ' The employee is found by account number, and the ID returned is the one the insert gave
        ' it.
        Assert.Equal(sal.ID, q.GetIdSalarie("333").Value)
        Assert.Equal(1, q.getCountSalarie())
    End Sub
End Class
