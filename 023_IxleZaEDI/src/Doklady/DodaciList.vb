' Holds a supplier's delivery note read from an EDI file: its number, dispatch date and rows.
' PolozkaDL rows are added through AddPolozka and read back with Polozka(Index). DodaciListData
' pairs a note with a Readed flag as the result of a read.
Namespace Doklady.DodaciList

    ''' <summary>Dodací list načtený z EDI souboru dodavatele: číslo, datum odeslání a položky (od 1).</summary>
    Public Class DodaciList

        Public Class DodaciListData
            Public Readed As Boolean
            Public DodaciList As DodaciList
        End Class

        Public CisloDL As String
        Public DatumOdeslani As Date
        ''' <summary>
        ''' A VB Collection, so indices run from 1 to Count; index 0 throws.
        ''' </summary>
        Public ReadOnly Polozky As New Collection

        Public Sub New(ByVal Cislo As String, ByVal DatumOdeslani As Date)
            CisloDL = Cislo
            Me.DatumOdeslani = DatumOdeslani
        End Sub

        Public Class PolozkaDL
            Public CiziKod As String
            Public CiziNazev As String
            ''' <summary>Cena řádku bez DPH.</summary>
            Public Cena As Double
            ''' <summary>Cena za jednotku bez DPH.</summary>
            Public CenaMJ As Double
            Public Mena As String
            Public Mnozstvi As Double
        End Class

        Public Sub AddPolozka(ByVal Kod As String, ByVal Nazev As String, ByVal Cena As Double, ByVal CenaMJ As Double, ByVal Mena As String, ByVal Mnozstvi As Double)
            ' Added without a key, so repeated supplier codes stay as separate rows in the order
            ' they were added.
            Polozky.Add(New PolozkaDL With {.CiziKod = Kod, .CiziNazev = Nazev, .Cena = Cena, .CenaMJ = CenaMJ, .Mena = Mena, .Mnozstvi = Mnozstvi})
        End Sub

        Public Function Polozka(ByVal Index As Integer) As PolozkaDL
            ' The cast fails only if something other than a PolozkaDL was put into the public
            ' collection.
            Return CType(Polozky(Index), PolozkaDL)
        End Function

    End Class

End Namespace
