Imports GenerationVirements.DsGestionVirementsTableAdapters

Public Class VisualiseurTests
    Inherits Base

    <Fact>
    Public Sub TiersSignaleLeCompteErroneEtImporteApresCorrection()
        ' One payee already exists with number 1 and a valid account. The two incoming lines are
        ' new payees, and GAMMA's account ends in a key of 00 that must fail.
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
        ' Analysis flags only GAMMA, which is grid row 1, and keeps Importer disabled while any
        ' error remains.
        Ui.Attendre(Function() v.lblNbErreurs.Text = "Erreurs : 1")
        Assert.NotEqual("", v.dgvData.Rows(1).Cells("NumCompte").ErrorText)
        Assert.False(v.btnImporter.Enabled)

        ' Once the key is corrected to 29, Analyser is pressed to recount the errors before
        ' Importer becomes enabled.
        v.dgvData.Rows(1).Cells("NumCompte").Value = "007640000032222223334429"
        v.btnAnalyser.PerformClick()
        Ui.Attendre(Function() v.btnImporter.Enabled)
        v.btnImporter.PerformClick()
        Ui.Attendre(Function() v.IsDisposed)

        Assert.Equal({"ALPHA", "BETA", "GAMMA"}, ds.Tiers.Rows.Cast(Of DsGestionVirements.TiersRow).Select(Function(t) t.NomTiers))
        ' New payees continue the numbering from the existing number 1, giving 2 and 3.
        Assert.Equal({1, 2, 3}, ds.Tiers.Rows.Cast(Of DsGestionVirements.TiersRow).Select(Function(t) t.NumTiers))

        ' A second form on the same lines gives an enabled Importer for the failing-import case.
        v = New Visualiseur With {.Tag = "Tiers", .DsGestionVirements = ds}
        v.dgvData.AutoGenerateColumns = True
        v.DataBindingSource.DataSource = lignes
        v.Show()
        Ui.Attendre(Function() v.btnImporter.Enabled)
        ImporterSansSucces(v, v.btnImporter, ds.Tiers)
    End Sub

    ''' <summary>Importer with the data set refusing the rows, as a full disk would, and a close while the import waits for this thread.</summary>
    Private Shared Sub ImporterSansSucces(ByVal v As Form, ByVal importer As Button, ByVal table As DataTable)
        ' Only messages raised after this count are inspected.
        Dim avant As Integer = Ui.Messages.Count
        ' Every change to the table's rows throws, so the import cannot add any row.
        AddHandler table.RowChanging, Sub(s, a) Throw New IOException("disque plein")
        importer.PerformClick()
        ' Sleeping blocks this thread's message loop while the import runs, so the close request
        ' arrives in the middle of the import.
        Threading.Thread.Sleep(300)
        v.Close()
        ' The error is shown as its source and message.
        Ui.Attendre(Function() Ui.Messages.Skip(avant).Any(Function(m) m.Contains(" : ")))
        ' Another second of pumped messages lets any late message, such as a success note, appear
        ' before the checks.
        Dim fin As Date = Now.AddSeconds(1)
        Ui.Attendre(Function() Now > fin)
        Assert.Contains("le processus d'importation en cours..", Ui.Messages.Skip(avant))
        Assert.DoesNotContain("Importation effectué avec succès", Ui.Messages.Skip(avant))
        ' The close was refused with the in-progress message, which leaves the form open for the
        ' final close.
        Assert.False(v.IsDisposed)
        v.Close()
    End Sub

    Private Shared Sub Saisir(ByVal grille As DataGridView, ByVal colonne As String, ByVal texte As String)
        ' Going through BeginEdit, the editing control and EndEdit commits the text as typing
        ' would, so the grid's edit handlers run.
        grille.CurrentCell = grille.Rows(0).Cells(colonne)
        grille.BeginEdit(True)
        grille.EditingControl.Text = texte
        grille.EndEdit()
    End Sub

    <Fact>
    Public Sub VirementSuitLesCorrectionsDeLaGrille()
        Dim ds As New DsGestionVirements
        Dim alpha As DsGestionVirements.TiersRow = ds.Tiers.NewTiersRow
        alpha.NumTiers = 1 : alpha.NomTiers = "ALPHA" : alpha.NumCompte = "011780000012345678901296"
        ds.Tiers.AddTiersRow(alpha)
        ' The payee is also saved to the database through its table adapter.
        Call New TiersTableAdapter().Update(ds.Tiers)
        ds.LotVirementTiers.Rows.Add(Nothing, #3/4/2026#, "REF-1", "Loyers", "011780000021111112223356", 0)
        Dim lignes As New DataTable
        For Each c As String In {"NomTiers", "IdNational", "NumCompte", "Montant", "DateEcheance", "NumRemise", "ReferenceInterne"}
            lignes.Columns.Add(c)
        Next
        lignes.Rows.Add("ALPHA", "A1", "007640000032222223334429", "100", "2026-03-04", "1234", "R1")

        Dim v As New VisualiseurVirement With {.Tag = "Tiers", .DsGestionVirements = ds, .rowLotVTiers = ds.LotVirementTiers(0)}
        v.dgvData.AutoGenerateColumns = True
        v.DataBindingSource.DataSource = lignes
        v.Show()
        Ui.Attendre(Function() v.lblNbErreurs.Text = "Erreurs : 1" AndAlso v.dgvData.Enabled)
        ' The incoming account differs from ALPHA's stored one, so the line counts as a new payee.
        Assert.Equal("Nouveau", v.dgvData.Rows(0).Cells("Statut").Value)
        ' An over-long remittance number cleared to empty is only a warning.
        Saisir(v.dgvData, "NumRemise", "")
        Assert.Equal("Erreurs : 0", v.lblNbErreurs.Text)
        ' The payee's known account makes the line go to that payee.
        Saisir(v.dgvData, "NumCompte", "011780000012345678901296")
        ' The NomTiers cell's Tag then holds the matched payee row's ID.
        Assert.Equal("Existant", v.dgvData.Rows(0).Cells("Statut").Value)
        Assert.Equal(alpha.ID, CInt(v.dgvData.Rows(0).Cells("NomTiers").Tag))

        ImporterSansSucces(v, v.btnImporter, ds.VirementTiers)
    End Sub
End Class
