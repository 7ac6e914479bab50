Namespace NETCore.Doklady.Prijate
''' <summary>Prijate dodaci listy (DOKLADY), jak je vola prijem (009).</summary>
Partial Public Class DodaciList

    ''' <summary>Prijemky, na ktere byly naskladneny polozky dodaciho listu IDDodaciList.</summary>
    Public Shared Function GetListPrijemky(ByVal IDDodaciList As Integer) As Collection
        Return Doklad.Prijemky("ID_DodaciList", IDDodaciList)
    End Function
End Class
End Namespace
