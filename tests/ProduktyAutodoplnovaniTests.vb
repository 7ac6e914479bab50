Imports Core.Shared.DAO

''' <summary>
''' 022 Produkty's autocomplete parser (Autodoplnovani): an offered entry "kód - název" splits into
''' code and name, and for vehicle filters a name that starts with a code splits after it.
''' </summary>
Public Class ProduktyAutodoplnovaniTests

    <Fact>
    Public Sub ParsovaniVyrobcu_EntrySplitsIntoCodeAndNameParts()
        Assert.Equal(Tuple.Create("K1", "ABC123", "FILTR OLEJE"),
                     IxleZa.Produkty.Autodoplnovani.ParsovaniVyrobcu("K1 - ABC123 filtr oleje", APP_REF.Values.Produkty.Vyrobce.Subtypes.CistenAutomobilu))
        ' Typed text without the separator may be code or name: it is looked up as both.
        Assert.Equal(Tuple.Create("filtr", "filtr", "filtr"),
                     IxleZa.Produkty.Autodoplnovani.ParsovaniVyrobcu(" filtr ", APP_REF.Values.Produkty.Vyrobce.Subtypes.Cisten))
    End Sub

End Class
