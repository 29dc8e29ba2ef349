Imports GenerationVirements.DsGestionVirementsTableAdapters

Public Class FournisseursTests
    Inherits Base

    <Fact>
    Public Sub DonneurOrdreRefuseUneMauvaiseCleEtEnregistreLeComptePrincipal()
        Dim ds As New DsGestionVirements
        ' The dialog edits the data set it is given. Rows reach the database only through OK, as
        ' the later query and fill show.
        Dim d As New DialogDonneurOrdre With {.DsGestionVirements = ds}
        d.Show()
        Ui.Demarrer()
        ' This number differs from the one accepted below only in its last digit. It must add no
        ' row and bring a message calling the number erroneous.
        d.txtNumCompte.Text = "011780000012345678901295"
        d.btnAjouter.PerformClick()
        Assert.Equal(0, ds.NumComptesDonneur.Count)
        Assert.Contains(Ui.Messages, Function(m) m.Contains("erronné"))
        ' Two valid accounts are added, then btnPrincipal marks the current one, the last added.
        ' The flag column reads False, True.
        d.txtNumCompte.Text = "011780000021111112223356"
        d.btnAjouter.PerformClick()
        d.txtNumCompte.Text = "011780000012345678901296"
        d.btnAjouter.PerformClick()
        d.btnPrincipal.PerformClick()
        Assert.Equal({"011780000021111112223356", "011780000012345678901296"}, d.dgvComptes.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value))
        Assert.Equal({False, True}, d.dgvComptes.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value))
        d.OK_Button.PerformClick()

        ' After OK, the query returns the account flagged principal, and both accounts are stored.
        Assert.Equal("011780000012345678901296", New QueriesTableAdapter().GetNumCompteDonneur())
        Dim relu As New DsGestionVirements
        Assert.Equal(2, New NumComptesDonneurTableAdapter().Fill(relu.NumComptesDonneur))
    End Sub

    <Fact>
    Public Sub ExportDemandeLeDonneurPuisEcritUneLigneParFournisseur()
        Dim ds As New DsGestionVirements
        For Each nom As String In {"ALPHA", "BETA"}
            Dim r As DsGestionVirements.FournisseurRow = ds.Fournisseur.NewFournisseurRow
            r.NomFournisseur = nom : r.IDNational = "ID" & nom : r.NumCompte = "007640000032222223334429"
            ds.Fournisseur.AddFournisseurRow(r)
        Next
        Dim f As New ListeFournisseurs With {.DsGestionVirements = ds}
        f.Show()
        ' With no donor account stored, exporting must open the donor dialog. Cancelling that
        ' dialog ends the attempt.
        Dim dialogue As Boolean
        Ui.Repondre(Of DialogDonneurOrdre)(Sub(d)
                                               dialogue = True
                                               d.Cancel_Button.PerformClick()
                                           End Sub)
        f.btnExporterFichierFournisseur.PerformClick()
        Assert.True(dialogue)

        ' A principal donor account saved to the database lets the second export go straight to
        ' the save dialog.
        ds.NumComptesDonneur.Rows.Add(Nothing, "011780000012345678901296", True)
        Call New NumComptesDonneurTableAdapter().Update(ds.NumComptesDonneur)
        f.ExportSaveFileDialog.InitialDirectory = Dossier
        Ui.ValiderFichier("Save")
        f.btnExporterFichierFournisseur.PerformClick()
        f.Close()

        Dim lignes As String() = File.ReadAllLines(f.ExportSaveFileDialog.FileName)
        ' The file name uses characters 7 to 17 of the donor account, then _FOUR_ and today's
        ' date. There is one semicolon-separated line per supplier.
        Assert.EndsWith("00001234567_FOUR_" & Format(Date.Now, "yyyyMMdd") & ".CSV", f.ExportSaveFileDialog.FileName)
        Assert.Equal(2, lignes.Length)
        ' 00001 and 234567 are characters 7 to 11 and 12 to 17 of the donor account. The
        ' supplier's IDNational appears on both sides of its name.
        Assert.StartsWith("00001;234567;IDALPHA;ALPHA;IDALPHA;", lignes(0))
        Assert.Contains(";007640000032222223334429;;;", lignes(1))
    End Sub
    <Fact>
    Public Sub ImporterUnFichierQuiNEstPasUnClasseurLeDit()
        ParametresEtTypes.saveParametres()
        Dim f As New ImporterFournisseur With {.DsGestionVirements = New DsGestionVirements}
        f.Show()
        f.OpenExcel.FileName = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "pasunclasseur.xls")
        Ui.ValiderFichier("Open")
        f.btnParcourir.PerformClick()
        ' The message is waited for because, on a file that is not a workbook, sheet listing gives
        ' nothing to fill the combo.
        Ui.Attendre(Function() Ui.Messages.Contains("Impossible de chercher les feilles."))
        Assert.Equal(0, f.cmbSheets.Items.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub LesChampsDuFournisseurRestentEnPlaceApresLeMessageDeValider()
        Dim f As New ListeFournisseurs With {.DsGestionVirements = New DsGestionVirements}
        f.Show()
        Ui.Demarrer()
        ' The positions of every control in the group box are taken before a save that fails
        ' validation. This shows whether the message moves any of them.
        Dim champs As Control() = f.GbFournisseur.Controls.Cast(Of Control).ToArray()
        Dim avant As Drawing.Point() = champs.Select(Function(c) c.Location).ToArray()
        f.BtnAjouter.PerformClick()
        f.NomFournisseurTextBox.Text = "ALPHA"
        ' Only a name is filled, so validation must complain about a required field.
        f.OK_Button.PerformClick()
        ' Queued messages run before positions are compared, so any relayout would already have
        ' happened.
        Application.DoEvents()
        Assert.Contains(Ui.Messages, Function(m) m.Contains("obligatoire"))
        Assert.Equal(avant, champs.Select(Function(c) c.Location))
        f.Close()
    End Sub
End Class
