Imports GenerationVirements.DsGestionVirementsTableAdapters

''' <summary>"Gestion des Ordres" of the third parties (mode VirementTiers).</summary>
Public Class VirementTiers
    Inherits GestionOrdres

    ''' <summary>
    ''' As for suppliers, the adapters and table names run lot, order, third party, with NomTiers as
    ''' the name column of the Tiers table.
    ''' </summary>
    Public Sub New()
        MyBase.New("Gestion des Ordres - Tiers", New LotVirementTiersTableAdapter, New VirementTiersTableAdapter, New TiersTableAdapter,
                   "LotVirementTiers", "VirementTiers", "Tiers", "NomTiers")
    End Sub

    ''' <summary>
    ''' The importer gets this form's dataset and the lot row before it is returned, and showing it
    ''' is left to the caller.
    ''' </summary>
    Protected Overrides Function Importateur(ByVal lot As DataRow) As Form
        ImporterVirementTiers.DsGestionVirements = DsGestionVirements
        ImporterVirementTiers.rowLotVTiers = lot
        Return ImporterVirementTiers
    End Function
End Class
