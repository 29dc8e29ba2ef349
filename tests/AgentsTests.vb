''' <summary>
''' Runs the agent list from start to finish on one ListeAgents instance. It first tries a file that
''' is not a workbook, then imports agents.csv twice through ImporterAgents and the Visualiseur,
''' then edits an amount in the grid. It then generates the transfer file twice and finally blocks a
''' generation with a missing CIN. The form l stays open the whole time, so each step works on the
''' rows, amounts and company code left by the steps before it.
''' </summary>
Public Class AgentsTests
    Inherits Base

    <Fact>
    Public Sub ImportDesAgentsPuisFichierDesCartesPrepayees()
        ParametresEtTypes.saveParametres()
        ' No file yet today, whatever an earlier test or run left in the loaded parameters.
        ParametresEtTypes.SetTexteParametre("RefFichier", "")
        Dim l As New ListeAgents
        l.Show()
        ' A file that is not a workbook is taken as one with no sheets.
        l.OpenExcel.FileName = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "pasunclasseur.xls")
        Ui.ValiderFichier("Open")
        l.btnParcourir.PerformClick()
        Assert.False(l.cmbSheets.Enabled)
        Dim erreur As String = Nothing, importable As Boolean = True
        ' The same CSV is read on both passes, and the checks after the loop expect six agents. On
        ' each pass the viewer must first show one amount error with import disabled.
        For Each fois As Integer In {1, 2}
            GenerationVirements.My.MyProject.Forms.ImporterAgents.OpenExcel.FileName = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "agents.csv")
            Ui.Repondre(Of ImporterAgents)(Sub(i)
                                               i.btnParcourir.PerformClick()
                                               ' In screen order, row by row: Nationalite is the last one required.
                                               For Each c As ComboBox In i.GbColonne.Controls.OfType(Of ComboBox).OrderBy(Function(x) x.Top * 1000 + x.Left)
                                                   ' A combo named CmbColumnX is given the header X.
                                                   ' The order matters because the combos are filled
                                                   ' top to bottom, row by row.
                                                   c.Text = c.Name.Replace("CmbColumn", "")
                                               Next
                                               i.btnSuivant.PerformClick()
                                               i.Close()
                                           End Sub)
            Ui.ValiderFichier("Open")
            Ui.Repondre(Of Visualiseur)(Sub(v)
                                            ' This is recorded before any correction. It joins the
                                            ' second row's Montant error text with the error
                                            ' label, so one string comparison checks both.
                                            erreur = v.dgvData.Rows(1).Cells("Montant").ErrorText & v.lblNbErreurs.Text
                                            importable = v.btnImporter.Enabled
                                            ' An amount is typed into the faulty cell and the rows
                                            ' are analysed again. The wait ends once import is
                                            ' enabled or the error count moves off 1. If import is
                                            ' still blocked, the viewer is closed without
                                            ' importing.
                                            v.dgvData.Rows(1).Cells("Montant").Value = "150.5"
                                            v.btnAnalyser.PerformClick()
                                            Ui.Attendre(Function() v.btnImporter.Enabled OrElse v.lblNbErreurs.Text <> "Erreurs : 1")
                                            If v.btnImporter.Enabled Then v.btnImporter.PerformClick() Else v.Close()
                                        End Sub, Function(v) v.lblNbErreurs.Text <> "Erreurs : ")
            l.btnImporter.PerformClick()
            Assert.Equal("Veuillez renseigner un montant pour le rechargementErreurs : 1", erreur)
            Assert.False(importable)
        Next
        Assert.Equal(6, l.DsGestionVirements.Agents.Count)
        Assert.True(l.BtnGenerer.Enabled, l.dgv.Rows.Count & " lignes")

        ' The user sets the first agent's amount in the list.
        l.dgv.CurrentCell = l.dgv.Rows(0).Cells("Montant")
        l.dgv.BeginEdit(True)
        l.dgv.EditingControl.Text = "75.25"
        l.dgv.EndEdit()
        ' Moving to another row ends the edit on row 0, so the 75.25 reaches that agent's row
        ' before any file is generated.
        l.dgv.CurrentCell = l.dgv.Rows(5).Cells("Montant")
        Assert.Equal("6", l.lblNbLigne.Text)

        l.txtCodeSociete.Text = "AB12"
        l.ExportSaveFileDialog.InitialDirectory = Dossier
        Dim jour As String = Format(Date.Now, "yyyyMMdd")
        ' Both generations run on the same day, so the sequence in the header goes 01 then 02.
        ' Each file is read and then deleted.
        For Each numero As String In {"01", "02"}
            Ui.ValiderFichier("Save")
            l.BtnGenerer.PerformClick()
            Assert.True(File.Exists(l.ExportSaveFileDialog.FileName), String.Join("|", Ui.Messages))
            Dim lignes As String() = File.ReadAllLines(l.ExportSaveFileDialog.FileName)
            File.Delete(l.ExportSaveFileDialog.FileName)
            ' The header is 11, then the date as yyyyMMdd, the two-digit sequence and the company
            ' code.
            Assert.Equal("11" & jour & numero & "AB12", lignes(0))
            Assert.Equal(8, lignes.Length)
            ' Amounts are written in cents padded to 16 digits: 75.25 typed in the grid becomes
            ' 7525, and 150.5 set in the viewer becomes 15050.
            Assert.EndsWith("C0000000000007525", lignes(1))
            Assert.StartsWith("2210002BENNANI", lignes(2))
            Assert.EndsWith("R0000000000015050", lignes(5))
            ' The last line holds the agent count, 6, and the total 376.25 written in cents as
            ' 37625.
            Assert.Equal("990006" & "0000000000037625", lignes(7))
        Next

        ' An agent without CIN stops the generation before the file is asked for.
        l.DsGestionVirements.Agents(2).CIN = ""
        ' The handler closes any common dialog that appears while the third agent's CIN is empty.
        ' The message check then names agent number 3.
        Ui.Repondre(Of Form)(Sub(d) d.Close(), Function(d) d.GetType().FullName.Contains("CommonDialog") AndAlso l.DsGestionVirements.Agents(2).CIN = "")
        l.BtnGenerer.PerformClick()
        Assert.Contains(Ui.Messages, Function(m) m.EndsWith("le numéro est : 3,"))
        ' The CIN is put back before the form is closed.
        l.DsGestionVirements.Agents(2).CIN = "EF9012"
        l.Close()
    End Sub
End Class
