''' <summary>
''' Loads the transfer order template into Impressions and sets every order value, then shows the
''' form. It checks that no brace placeholder remains and that each value appears in its display
''' form: the date, the reference and object, the account split into groups, the sum as a number and
''' in French words, and the operation count.
''' </summary>
Public Class ImpressionsTests

    <Fact>
    Public Sub OrdreRemplaceLesChampsDuModele()
        Dim f As New Impressions With {.Tag = "Virement"}
        f.RichTextBoxOrdre.LoadFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ModeleVirement.rtf"))
        f.DateOrdre = #3/4/2026#
        f.Reference = "REF-7"
        f.Objet = "Loyers"
        f.NumCompte = "011780000012345678901234"
        f.Somme = 2500.25
        f.SommeNom = ParametresEtTypes.GetNomNombreGeneral("2500.25")
        f.NombreOperations = 3
        f.Show()
        Dim texte As String = f.RichTextBoxOrdre.Text
        f.Close()

        Assert.DoesNotContain("{", texte)
        Assert.Contains(" " & FormatDateTime(#3/4/2026#, DateFormat.ShortDate), texte)
        Assert.Contains(" REF-7", texte)
        Assert.Contains(" Loyers", texte)
        Assert.Contains("011 780 00001 234567 890 12 34", texte)
        Assert.Contains(" " & FormatNumber(2500.25, 2, TriState.True, TriState.False, TriState.True), texte)
        Assert.Contains(" deux mille cinq cents Dirham(s) et vingt-cinq centime(s)", texte)
        Assert.Contains(":" & " 3", texte)
    End Sub
End Class
