''' <summary>
''' Pins the behaviour of the shared helpers in ParametresEtTypes: the key check of 24-digit bank
''' account numbers, fixed-width padding of text and amounts for file records, writing an amount in
''' French words, and password hashing.
''' </summary>
Public Class ParametresEtTypesTests

    <Fact>
    Public Sub VerifierRibControleLaCle()
        ' The whole 24-digit number and the same digits split into seven pieces (3, 3, 5, 6, 3, 2,
        ' 2) must both pass, the final two digits being the key.
        Assert.True(ParametresEtTypes.verifierRib("011780000012345678901296"))
        Assert.True(ParametresEtTypes.verifierRib("011", "780", "00001", "234567", "890", "12", "96"))
        ' Changing only the key digits from 96 to 95 must fail.
        Assert.False(ParametresEtTypes.verifierRib("011780000012345678901295"))
        ' Too short: the last piece is empty.
        Assert.False(ParametresEtTypes.verifierRib("01178000001234567890129"))
    End Sub

    <Fact>
    Public Sub CompleterTexteEtMontant()
        Assert.Equal("ab   ", ParametresEtTypes.completerTexte("ab", 5))
        Assert.Equal("abcdef", ParametresEtTypes.completerTexte("abcdef", 4))
        Assert.Equal("", ParametresEtTypes.completerTexte(Nothing, 0))
        ' With "g" the fill goes on the left and over-long text keeps its rightmost characters, so
        ' "123456" becomes "3456"; with "d" the fill goes on the right.
        Assert.Equal("00042", ParametresEtTypes.completerTexte("42", 5, "g"c, "0"c))
        Assert.Equal("3456", ParametresEtTypes.completerTexte("123456", 4, "g"c, "0"c))
        Assert.Equal("12**", ParametresEtTypes.completerTexte("12", 4, "d"c, "*"c))
        ' The amount is written in cents, so 1234.5 gives 123450, which is then zero-filled to ten
        ' digits.
        Assert.Equal("0000123450", ParametresEtTypes.completerMontant(1234.5, 10))
        Assert.Equal("000", ParametresEtTypes.completerMontant(0, 3))
        ' Cents that round up carry into the whole part.
        Assert.Equal("0000123500", ParametresEtTypes.completerMontant(1234.999, 10))
    End Sub

    <Fact>
    Public Sub GetNomNombreGeneralEcritLeMontantEnLettres()
        Assert.Equal("deux mille cinq cents Dirham(s) et vingt-cinq centime(s)", ParametresEtTypes.GetNomNombreGeneral("2500.25"))
        Assert.Equal("un million trente-et-un Dirham(s) ", ParametresEtTypes.GetNomNombreGeneral("1000031"))
        ' Zero yields an empty string, and amounts without cents end with a space after Dirham(s).
        Assert.Equal("", ParametresEtTypes.GetNomNombreGeneral("0"))
        Assert.Equal("soixante-quinze Dirham(s) et soixante-et-onze centime(s)", ParametresEtTypes.GetNomNombreGeneral("75.71"))
        Assert.Equal("soixante Dirham(s) ", ParametresEtTypes.GetNomNombreGeneral("60"))
        Assert.Equal("treize Dirham(s) ", ParametresEtTypes.GetNomNombreGeneral(CStr(12.999)))
        Assert.Equal("deux mille Dirham(s) ", ParametresEtTypes.GetNomNombreGeneral("2000"))
    End Sub

    <Fact>
    Public Sub GenerateHashDuMotDePasseVideEstLeReglageParDefaut()
        Assert.Equal("1B2M2Y8AsgTpgAmY7PhCfg==", ParametresEtTypes.GenerateHash(""))
        Assert.NotEqual(ParametresEtTypes.GenerateHash("a"), ParametresEtTypes.GenerateHash("b"))
    End Sub
End Class
