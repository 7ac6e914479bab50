Namespace NETCore.Produkty
Partial Public Class Skupina

    ''' <summary>Ve skupine (karte SKLAD_Produkty) IDSkupina se evidují seriova cisla.</summary>
    Public Shared Function EvidovatSerioveCisla(ByVal IDSkupina As Integer) As Boolean
        Return Produkt.EvidovatSerioveCisla(IDSkupina)
    End Function
End Class
End Namespace
