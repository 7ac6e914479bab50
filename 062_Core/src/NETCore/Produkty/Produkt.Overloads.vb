Namespace NETCore.Produkty
Partial Public Class Produkt
    ''' <summary>
    ''' Navazane produkty produktu ID podle ID navazaneho produktu (jako ChainedItems(ID,
    ''' PouzeZbozi)). Cena je cena ulozena u vazby, at je IDPartner a posledni priznak jakykoli;
    ''' vazba na tyz produkt dvakrat se bere jednou.
    ''' </summary>
    Public Shared Overloads ReadOnly Property ChainedItems(ByVal ID As Integer, ByVal PouzeZbozi As Boolean, ByVal IDPartner As Integer, ByVal Priznak As Boolean) As SortedList(Of Integer, ChainedItem)
        Get
            Dim r As New SortedList(Of Integer, ChainedItem)
            For Each c As ChainedItem In Core.[Shared].NETCore.Produkty.Produkt.ChainedItems(ID, PouzeZbozi)
                If c IsNot Nothing AndAlso Not r.ContainsKey(c.IDProdukt) Then r.Add(c.IDProdukt, c)
            Next
            Return r
        End Get
    End Property

    ''' <summary>Produkt dodavatele IDDodavatel ve skupine IDSkupina; zalozi se, neni-li.</summary>
    Public Shared Overloads Function GetID(ByVal IDSkupina As Integer, ByVal IDDodavatel As Integer) As Integer
        Return GetID(IDSkupina, IDDodavatel, True)
    End Function
End Class
End Namespace
