Namespace NETCore.Objednavky.Odberatele
Partial Public Class Objednavka
    ''' <summary>
    ''' Pracovni stav polozky IDPolozka objednavky odberatele (jako Polozka.IDWorkState): 0 se smi
    ''' objednat, jiny pozastavena (053 ctlOrderRequests).
    ''' </summary>
    Public Shared Property WorkStateID(ByVal IDPolozka As Integer) As Integer
        Get
            Return Polozka.IDWorkState(IDPolozka)
        End Get
        Set(ByVal value As Integer)
            Polozka.IDWorkState(IDPolozka) = value
        End Set
    End Property
End Class
End Namespace
