''' <summary>
''' Checks the employee and payee search dialogs. Key presses on the grid extend or trim the search
''' text, that text filters the rows, and a double click puts the chosen row's ID in the dialog's
''' Tag. Evenement raises the grid's protected handlers, so key presses and double clicks reach the
''' form with no real input.
''' </summary>
Public Class ChercherTests
    Inherits Base

    ''' <summary>
    ''' Finds the non-public instance method whose one parameter has the runtime type of args, then
    ''' invokes it on the grid.
    ''' </summary>
    Private Shared Sub Evenement(ByVal grille As DataGridView, ByVal methode As String, ByVal args As EventArgs)
        GetType(DataGridView).GetMethod(methode, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {args.GetType()}, Nothing).Invoke(grille, {args})
    End Sub

    <Fact>
    Public Sub LeDoubleClicSousLeFiltreRendLaLigneChoisie()
        Dim ds As New DsGestionVirements
        ' The same three names go into both Salarie and Tiers, numbered 1 to 3 from the table
        ' count. The third name holds brackets.
        For Each nom As String In {"ALPHA", "BETA", "GAMMA [2]"}
            Dim s As DsGestionVirements.SalarieRow = ds.Salarie.NewSalarieRow
            s.NumSalarie = ds.Salarie.Count + 1 : s.NomEtPrenom = nom : s.NumCompte = ""
            ds.Salarie.AddSalarieRow(s)
            Dim t As DsGestionVirements.TiersRow = ds.Tiers.NewTiersRow
            t.NumTiers = ds.Tiers.Count + 1 : t.NomTiers = nom : t.NumCompte = ""
            ds.Tiers.AddTiersRow(t)
        Next

        Dim c As New ChercherSalarie With {.DsGestionVirements = ds}
        c.Show()
        ' A bracket is a literal character of the name.
        c.txtCherche.Text = "[2"
        ' A ']' key press followed by Backspace must leave the text at '[2'. Only GAMMA [2]
        ' matches it.
        Evenement(c.SalarieDataGridView, "OnKeyPress", New KeyPressEventArgs("]"c))
        Evenement(c.SalarieDataGridView, "OnKeyPress", New KeyPressEventArgs(ControlChars.Back))
        Assert.Equal("[2", c.txtCherche.Text)
        Assert.Equal(1, c.SalarieDataGridView.Rows.Count)
        c.Close()
        c = New ChercherSalarie With {.DsGestionVirements = ds}
        Ui.Repondre(Of ChercherSalarie)(Sub(f)
                                            f.txtCherche.Text = "GAM"
                                            ' Under the GAM filter the only row shown is index 0,
                                            ' but it is the third Salarie row. The Tag must
                                            ' therefore come from the filtered row, not from
                                            ' position 0 of the table.
                                            Evenement(f.SalarieDataGridView, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 0))
                                        End Sub)
        c.ShowDialog()
        Assert.Equal(ds.Salarie(2).ID, c.Tag)

        Dim recherche As New ChercherTiers With {.DsGestionVirements = ds}
        Dim texte As String = Nothing
        Ui.Repondre(Of ChercherTiers)(Sub(f)
                                          ' BETX matches nothing. Backspace trims it to BET, which
                                          ' leaves BETA as the first row shown, so the Tag is the
                                          ' second Tiers row's ID.
                                          f.txtCherche.Text = "BETX"
                                          Evenement(f.SalarieDataGridView, "OnKeyPress", New KeyPressEventArgs(ControlChars.Back))
                                          texte = f.txtCherche.Text
                                          Evenement(f.SalarieDataGridView, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 0))
                                      End Sub)
        recherche.ShowDialog()
        Assert.Equal("BET", texte)
        Assert.Equal(ds.Tiers(1).ID, recherche.Tag)
    End Sub
End Class
