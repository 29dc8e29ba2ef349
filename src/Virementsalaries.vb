Imports GenerationVirements.DsGestionVirementsTableAdapters

''' <summary>"Gestion des Ordres" of the salaried staff (mode VirementSalaire).</summary>
Public Class Virementsalaries
    Inherits GestionOrdres

    ''' <summary>
    ''' The name column here is NomEtPrenom, while the adapters and table names again run lot,
    ''' order, employee.
    ''' </summary>
    Public Sub New()
        MyBase.New("Gestion des Ordres - Salariés", New LotVirementSalaireTableAdapter, New VirementSalarieTableAdapter, New SalarieTableAdapter,
                   "LotVirementSalaire", "VirementSalarie", "Salarie", "NomEtPrenom")
    End Sub

    ''' <summary>
    ''' Both assignments come before the return, so ImporterVirementSalaries already holds the
    ''' dataset and the lot row when the caller shows it.
    ''' </summary>
    Protected Overrides Function Importateur(ByVal lot As DataRow) As Form
        ImporterVirementSalaries.DsGestionVirements = DsGestionVirements
        ImporterVirementSalaries.rowLotVSalarie = lot
        Return ImporterVirementSalaries
    End Function
End Class
