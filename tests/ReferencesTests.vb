Imports GenerationVirements.DsGestionVirementsTableAdapters

Public Class ReferencesTests
    Inherits Base

    <Fact>
    Public Sub FichiersXmlBesideLeProgrammeSontChargesUneFoisPuisSupprimes()
        ' Three reference tables are written as XML files in the program's own folder, where the
        ' home form picks them up on start.
        Dim dossier As String = AppDomain.CurrentDomain.BaseDirectory
        Dim source As New DsGestionVirements
        source.Banques.Rows.Add("011", "BANQUE A")
        source.Banques.Rows.Add("007", "BANQUE B")
        source.Siege.Rows.Add("00001", "SIEGE A")
        source.Ville.Rows.Add("780", "RABAT")
        source.Banques.WriteXml(Path.Combine(dossier, "Banque.xml"))
        source.Siege.WriteXml(Path.Combine(dossier, "Sieges.xml"))
        source.Ville.WriteXml(Path.Combine(dossier, "Ville.xml"))

        ' Showing the form loads the files, and by the time it closes the bank and city files must
        ' be gone.
        Dim accueil As New PageAccueil
        accueil.Show()
        accueil.Close()
        Assert.False(File.Exists(Path.Combine(dossier, "Banque.xml")))
        Assert.False(File.Exists(Path.Combine(dossier, "Ville.xml")))

        ' The next start reads the tables from the database.
        Dim ensuite As New PageAccueil
        ' A fresh form finds no files, so matching names prove that the first load saved the rows
        ' to the database.
        ensuite.Show()
        Assert.Equal({"BANQUE A", "BANQUE B"}, ensuite.DsGestionVirements.Banques.Rows.Cast(Of DataRow).Select(Function(r) r("Banque")))
        Assert.Equal("SIEGE A", ensuite.DsGestionVirements.Siege(0).NomSiege)
        Assert.Equal("RABAT", ensuite.DsGestionVirements.Ville(0).NomVille)
        ensuite.Close()
    End Sub

    <Fact>
    Public Sub GuideUtilisateurSOuvreDansLeVisualiseur()
        Dim accueil As New PageAccueil
        accueil.Show()
        ' OnLinkClicked is protected, so it is invoked through reflection with the first link to
        ' act as a click on the guide link.
        GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(accueil.btnGuide, {New LinkLabelLinkClickedEventArgs(accueil.btnGuide.Links(0))})
        Ui.Attendre(Function() Process.GetProcessesByName("mupdf-x11").Any())
        ' Ui.Attendre fails after twenty seconds without a viewer, and each viewer found is killed
        ' so that none outlives the test.
        For Each visualiseur As Process In Process.GetProcessesByName("mupdf-x11")
            visualiseur.Kill()
        Next
        accueil.Close()
    End Sub
End Class
