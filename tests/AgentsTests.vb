Public Class AgentsTests
    Inherits Base

    <Fact>
    Public Sub ImportDesAgentsPuisFichierDesCartesPrepayees()
        ParametresEtTypes.saveParametres()
        Dim l As New ListeAgents
        l.Show()
        GenerationVirements.My.MyProject.Forms.ImporterAgents.OpenExcel.FileName = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "agents.csv")
        Ui.Repondre(Of ImporterAgents)(Sub(i)
                                           i.btnParcourir.PerformClick()
                                           Ui.Colonnes(i.GbColonne)
                                           i.btnSuivant.PerformClick()
                                       End Sub)
        Ui.ValiderFichier("Open")
        Dim erreur As String = Nothing, importable As Boolean = True
        Ui.Repondre(Of Visualiseur)(Sub(v)
                                        erreur = v.dgvData.Rows(1).Cells("Montant").ErrorText
                                        importable = v.btnImporter.Enabled
                                        v.dgvData.Rows(1).Cells("Montant").Value = "150.5"
                                        v.btnAnalyser.PerformClick()
                                        Ui.Attendre(Function() v.btnImporter.Enabled)
                                        v.btnImporter.PerformClick()
                                    End Sub, Function(v) v.lblNbErreurs.Text <> "Erreurs : ")
        l.btnImporter.PerformClick()
        Assert.Equal("Veuillez renseigner un montant pour le rechargement", erreur)
        Assert.False(importable)
        Assert.Equal(3, l.DsGestionVirements.Agents.Count)
        Assert.True(l.BtnGenerer.Enabled, l.dgv.Rows.Count & " lignes")

        l.txtCodeSociete.Text = "AB12"
        l.ExportSaveFileDialog.InitialDirectory = Dossier
        Dim jour As String = Format(Date.Now, "yyyyMMdd")
        For Each numero As String In {"01", "02"}
            Ui.ValiderFichier("Save")
            l.BtnGenerer.PerformClick()
            Assert.True(File.Exists(l.ExportSaveFileDialog.FileName), String.Join("|", Ui.Messages))
            Dim lignes As String() = File.ReadAllLines(l.ExportSaveFileDialog.FileName)
            File.Delete(l.ExportSaveFileDialog.FileName)
            Assert.Equal("11" & jour & numero & "AB12", lignes(0))
            Assert.Equal(5, lignes.Length)
            Assert.StartsWith("2210002BENNANI", lignes(2))
            Assert.EndsWith("R0000000000015050", lignes(2))
            Assert.Equal("990003" & "0000000000015050", lignes(4))
        Next
        l.Close()
    End Sub
End Class
