Imports GenerationVirements.DsGestionVirementsTableAdapters

Public Class ListeTiersTests
    Inherits Base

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
    Public Sub AjouteUnPayeQuiRevientDeLaBaseAvecSonId()
        Dim f As New ListeTiers With {.DsGestionVirements = New DsGestionVirements}
        f.Show()
        f.BtnAjouter.PerformClick()
        Saisir(f, "ALPHA", "011780000012345678901296")
        f.OK_Button.PerformClick()
        f.Close()

        Dim ds As New DsGestionVirements
        Assert.Equal(1, New TiersTableAdapter().Fill(ds.Tiers))
        Assert.True(ds.Tiers(0).ID > 0)
        Assert.Equal("ALPHA", ds.Tiers(0).NomTiers)
        Assert.Equal(1, ds.Tiers(0).NumTiers)
        Assert.Equal("011780000012345678901296", ds.Tiers(0).NumCompte)
    End Sub
End Class
