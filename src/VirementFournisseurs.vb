Imports GenerationVirements.DsGestionVirementsTableAdapters

''' <summary>"Gestion des Ordres" of the suppliers (mode VirementVCOM).</summary>
Public Class VirementFournisseurs
    Inherits GestionOrdres

    ''' <summary>
    ''' Adapters and table names follow the same order (lot, order, supplier), and NomFournisseur is
    ''' the name column of the supplier table.
    ''' </summary>
    Public Sub New()
        MyBase.New("Gestion des Ordres - Fournisseurs", New LotVirementVcomTableAdapter, New VirementVCOMTableAdapter, New FournisseurTableAdapter,
                   "LotVirementVcom", "VirementVCOM", "Fournisseur", "NomFournisseur")
    End Sub

    ''' <summary>
    ''' Sets the shared dataset and the chosen lot row on the importer form's default instance, then
    ''' returns that form without showing it.
    ''' </summary>
    Protected Overrides Function Importateur(ByVal lot As DataRow) As Form
        ImporterVirementFournisseurs.DsGestionVirements = DsGestionVirements
        ImporterVirementFournisseurs.rowLotVFournisseur = lot
        Return ImporterVirementFournisseurs
    End Function
End Class
