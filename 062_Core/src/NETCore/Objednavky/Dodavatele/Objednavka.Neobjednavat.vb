Namespace NETCore.Objednavky.Dodavatele
Partial Public Class Objednavka
    ''' <summary>
    ''' Polozka IDPolozka objednavky odberatele se u dodavatele neobjedna (jako
    ''' Odberatele.Polozka.DoNotOrderItem; 053 ctlOrderRequests, Neobjednavat).
    ''' </summary>
    Public Shared WriteOnly Property Neobjednavat(ByVal IDPolozka As Integer) As Boolean
        Set(ByVal value As Boolean)
            Odberatele.Polozka.DoNotOrderItem(IDPolozka) = value
        End Set
    End Property
End Class
End Namespace
