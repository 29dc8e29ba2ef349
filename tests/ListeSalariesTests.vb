Imports GenerationVirements.DsGestionVirementsTableAdapters

Public Class ListeSalariesTests
    Inherits Base

    <Fact>
    Public Sub SupprimeLeSalarieChoisiDansLaGrilleTriee()
        Dim ds As New DsGestionVirements
        ' Three employees numbered 1 to 3 from the table count; the second has no account.
        For Each s As String() In {({"ALPHA", "011780000012345678901296"}), ({"BETA", ""}), ({"GAMMA", "007640000032222223334429"})}
            Dim r As DsGestionVirements.SalarieRow = ds.Salarie.NewSalarieRow
            r.NumSalarie = ds.Salarie.Count + 1 : r.NomEtPrenom = s(0) : r.NumCompte = s(1)
            ds.Salarie.AddSalarieRow(r)
        Next
        Call New SalarieTableAdapter().Update(ds.Salarie)
        Dim f As New ListeSalaries With {.DsGestionVirements = ds}
        f.Show()
        ' An employee with no account shows empty account boxes, not the previous one's.
        f.SalarieBindingSource.Position = 1
        Assert.Equal("", f.txtRacine.Text & f.cmbBanque.Text)

        ' Sorting by name descending puts GAMMA first, though it is the last table row. Deleting
        ' grid row 0 must therefore remove GAMMA, not ALPHA.
        f.DataGridView1.Sort(f.DataGridView1.Columns("NomEtPrenom"), System.ComponentModel.ListSortDirection.Descending)
        f.DataGridView1.CurrentCell = f.DataGridView1.Rows(0).Cells("NomEtPrenom")
        ' The confirmation box is answered Yes.
        Ui.Repondre(Of Form)(Sub(m) Bouton(m, "Yes").PerformClick(), Function(m) m.GetType().Name.Contains("MessageBox"))
        f.BtnSupprimer.PerformClick()
        f.Close()

        Dim relu As New DsGestionVirements
        Call New SalarieTableAdapter().Fill(relu.Salarie)
        Assert.Equal({"ALPHA", "BETA"}, relu.Salarie.Rows.Cast(Of DsGestionVirements.SalarieRow).Select(Function(s) s.NomEtPrenom))
    End Sub
End Class
