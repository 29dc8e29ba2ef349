Public Class OleDbTests
    Private ReadOnly classeur As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "classeur.xls")

    <Fact>
    Public Sub FeuillesEtColonnesDuClasseur()
        Assert.Equal({"Tiers$", "'Feuil 2$'"}, ParametresEtTypes.GetExcelSheetNames(classeur))
        Assert.Equal({"NomTiers", "IdNational", "NumCompte"}, ParametresEtTypes.GetExcelColumns(classeur, "Tiers$"))
        Assert.Equal({"A", "B"}, ParametresEtTypes.GetExcelColumns(classeur, "'Feuil 2$'"))
        Assert.Null(ParametresEtTypes.GetExcelSheetNames(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "pasunclasseur.xls")))
    End Sub

    <Fact>
    Public Sub ImporterTiersMontreLesLignesDeLaFeuilleChoisie()
        ParametresEtTypes.saveParametres()
        Dim f As New ImporterTiers With {.DsGestionVirements = New DsGestionVirements}
        f.Show()
        f.OpenExcel.FileName = classeur
        Dim lignes As DataTable = Nothing
        Ui.Reponses.Add(Function(d)
                            ' Once its first analysis is over.
                            If Not TypeOf d Is Visualiseur OrElse CType(d, Visualiseur).lblNbErreurs.Text = "Erreurs : " Then Return False
                            lignes = CType(CType(d, Visualiseur).DataBindingSource.DataSource, DataTable).Copy()
                            d.Close()
                            Return True
                        End Function)
        Ui.Reponses.Add(Function(d)
                            If Not d.GetType().FullName.Contains("CommonDialog") Then Return False
                            Ui.Bouton(d, "Open").PerformClick()
                            Return True
                        End Function)
        Ui.Demarrer()
        f.btnParcourir.PerformClick()
        Assert.Equal({"Tiers$", "'Feuil 2$'"}, f.cmbSheets.Items.Cast(Of String))
        f.cmbSheets.SelectedIndex = 0
        f.CmbColumnNomTiers.Text = "NomTiers"
        f.CmbColumnNumCompte.Text = "NumCompte"
        f.btnSuivant.PerformClick()
        Assert.Equal({"BETA", "GAMMA"}, lignes.Rows.Cast(Of DataRow).Select(Function(r) r("NomTiers")))
        Assert.Equal("007640000032222223334429", lignes.Rows(1)("NumCompte"))
        f.Close()
    End Sub
End Class
