' Returns a supplier's name by handing the same ID straight to Partner.Nazev.
Namespace NETCore.Partneri.Dodavatel
Partial Public Class Dodavatel
    ''' <summary>Nazev dodavatele (jako Partner.Nazev; 053 frmAutomateOrders).</summary>
    Public Shared Function Nazev(ByVal ID As Integer) As String
        Return Partner.Nazev(ID)
    End Function
End Class
End Namespace
