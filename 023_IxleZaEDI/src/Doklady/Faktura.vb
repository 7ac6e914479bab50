Namespace Doklady.Faktura

    ''' <summary>Faktura načtená z EDI souboru dodavatele: hlavička, položky (od 1) a čísla dodacích listů, k nimž patří.</summary>
    Public Class Faktura

        ''' <summary>Výsledek načtení souboru: Readed = False, když uživatel nic nevybral nebo soubor nešel přečíst.</summary>
        Public Class FakturaData
            Public Readed As Boolean
            Public Faktura As Faktura
        End Class

        Public Class DodaciListRef
            Public CisloDL As String
        End Class

        Public CisloFaktury As String
        Public DatumVystaveni As Date
        Public MenaDokladu As String
        Public Castka As Double
        Public DUZP As Date
        ''' <summary>Položky od 1.</summary>
        Public ReadOnly Polozky As New Collection
        ''' <summary>Dodací listy od 1, klíčem je číslo dodacího listu.</summary>
        Public ReadOnly DodaciListy As New Collection

        Public Sub New(ByVal Cislo As String, ByVal DatumVystaveni As Date, ByVal Mena As String, ByVal Castka As Double, ByVal DUZP As Date)
            CisloFaktury = Cislo
            Me.DatumVystaveni = DatumVystaveni
            MenaDokladu = Mena
            Me.Castka = Castka
            Me.DUZP = DUZP
        End Sub

        Public Sub AddPolozka(ByVal Kod As String, ByVal Nazev As String, ByVal CenaBezSlevy As Double, ByVal CenaPoSleve As Double, ByVal Mnozstvi As Double, ByVal Mena As String, ByVal JeSluzba As Boolean)
            Polozky.Add(New Doklady.Polozka(Kod, Nazev, CenaBezSlevy, CenaPoSleve, Mnozstvi, Mena, JeSluzba))
        End Sub

        Public Sub AddDodaciList(ByVal CisloDL As String)
            DodaciListy.Add(New DodaciListRef With {.CisloDL = CisloDL}, CisloDL)
        End Sub

        Public Function Polozka(ByVal Index As Integer) As Doklady.Polozka
            Return CType(Polozky(Index), Doklady.Polozka)
        End Function

        Public Function DodaciList(ByVal Index As Integer) As DodaciListRef
            Return CType(DodaciListy(Index), DodaciListRef)
        End Function

    End Class

End Namespace
