Imports GenerationVirements.DsGestionVirementsTableAdapters

Public Class ListeTiersTests
    Inherits Base

    ''' <summary>
    ''' Fills the form for one payee. The name goes in through its binding, and the 24-character
    ''' account is cut into seven boxes of 3, 3, 5, 6, 3, 2 and 2 characters. For example, the first
    ''' account below gives 011, 780, 00001, 234567, 890, 12 and 96.
    ''' </summary>
    Private Shared Sub Saisir(ByVal f As ListeTiers, ByVal nom As String, ByVal compte As String)
        f.NomTiersTextBox.Text = nom
        ' What leaving the box does: the binding writes the text into the row.
        f.NomTiersTextBox.DataBindings(0).WriteValue()
        f.cmbBanque.Text = Mid(compte, 1, 3)
        f.cmbVille.Text = Mid(compte, 4, 3)
        f.txtSiege.Text = Mid(compte, 7, 5)
        f.txtRacine.Text = Mid(compte, 12, 6)
        f.txtOrdinal.Text = Mid(compte, 18, 3)
        f.txtCle.Text = Mid(compte, 21, 2)
        f.txtCleRIB.Text = Mid(compte, 23, 2)
    End Sub

    <Fact>
    Public Sub AjouteDeuxPayesQuiReviennentDeLaBaseAvecLeurId()
        Dim f As New ListeTiers With {.DsGestionVirements = New DsGestionVirements}
        ' Two cities go into the lookup table, so typing one of their codes shows its name in
        ' lblVille.
        f.DsGestionVirements.Ville.Rows.Add("764", "FES")
        f.DsGestionVirements.Ville.Rows.Add("780", "RABAT")
        f.Show()
        f.BtnAjouter.PerformClick()
        Saisir(f, "ALPHA", "011780000012345678901296")
        f.OK_Button.PerformClick()
        f.BtnAjouter.PerformClick()
        Saisir(f, "BETA", "011780000021111112223356")
        f.OK_Button.PerformClick()
        ' Each OK saves the entry and returns to the list, so both payees are in the grid.
        Assert.Equal(2, f.DataGridView1.Rows.Count)
        ' A full code that is not in the list stays as typed, with no name beside it.
        f.btnModifier.PerformClick()
        f.cmbVille.Text = "999"
        Assert.Equal("999", f.cmbVille.Text)
        Assert.Equal("", f.lblVille.Text)
        ' A code that is in the list fills the label with its city.
        f.cmbVille.Text = "764"
        Assert.Equal("FES", f.lblVille.Text)
        ' Cancel drops the change, so the read-back still has BETA's original account.
        f.Cancel_Button.PerformClick()
        f.Close()

        Dim ds As New DsGestionVirements
        ' From the database, IDs are assigned and NumTiers runs 1, 2 in entry order.
        Assert.Equal(2, New TiersTableAdapter().Fill(ds.Tiers))
        Assert.True(ds.Tiers(0).ID > 0)
        Assert.Equal({"ALPHA", "BETA"}, ds.Tiers.Rows.Cast(Of DsGestionVirements.TiersRow).Select(Function(t) t.NomTiers))
        Assert.Equal({1, 2}, ds.Tiers.Rows.Cast(Of DsGestionVirements.TiersRow).Select(Function(t) t.NumTiers))
        Assert.Equal("011780000021111112223356", ds.Tiers(1).NumCompte)
    End Sub
    <Fact>
    Public Sub ImporteDeuxFoisUnCsvEnGardantLIdNational()
        ParametresEtTypes.saveParametres()
        Dim f As New ListeTiers With {.DsGestionVirements = New DsGestionVirements}
        f.Show()
        Dim erreurs As New List(Of String)
        ' The same CSV is imported twice. Every viewer pass must report no errors, and six payees
        ' are stored in the end.
        For Each fois As Integer In {1, 2}
            GenerationVirements.My.MyProject.Forms.ImporterTiers.OpenExcel.FileName = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "virementstiers.csv")
            Ui.Repondre(Of ImporterTiers)(Sub(i)
                                              i.btnParcourir.PerformClick()
                                              Ui.Colonnes(i.GbColonne)
                                              i.btnSuivant.PerformClick()
                                              i.Close()
                                          End Sub)
            Ui.ValiderFichier("Open")
            Ui.Repondre(Of Visualiseur)(Sub(v)
                                            erreurs.Add(v.lblNbErreurs.Text)
                                            ' Import runs only if the viewer allows it; otherwise
                                            ' the viewer is closed, and the error text already
                                            ' recorded shows the cause.
                                            If v.btnImporter.Enabled Then v.btnImporter.PerformClick() Else v.Close()
                                        End Sub, Function(v) v.lblNbErreurs.Text <> "Erreurs : ")
            f.btnImporter.PerformClick()
        Next
        f.Close()

        Assert.Equal({"Erreurs : 0", "Erreurs : 0"}, erreurs)
        Dim ds As New DsGestionVirements
        Assert.Equal(6, New TiersTableAdapter().Fill(ds.Tiers))
        ' The first two stored rows keep their IdNational from the file, A1 and B1.
        Assert.Equal({"A1", "B1"}, ds.Tiers.Rows.Cast(Of DsGestionVirements.TiersRow).Take(2).Select(Function(t) t.IdNational))
    End Sub
End Class
