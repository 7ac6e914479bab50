Namespace NETCore.Produkty
Partial Public Class Nazev

    ''' <summary>Naplni vyber vsemi nazvy zbozi (SKLAD_CIS_Nazvy).</summary>
    Public Shared Sub GetListGroups(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor)
        GetListGroups(Cbo, "", Integer.MaxValue)
    End Sub

End Class
End Namespace
