Namespace NETCore.Warehouse.Locations
''' <summary>
''' Skladove pozice skupin v seznamech: sloupec s nazvy dynamickych pozic skupiny (se zbozim) ve
''' skladu relace a jeho pripojeni (LEFT JOIN); bez Zobrazit jen prazdny sloupec.
''' </summary>
Public Class DB

    ''' <summary>Sloupec Alias s pozicemi skupiny (z pripojeni LeftJoinTable), jinak prazdny.</summary>
    Public Shared Function ColumnForSelect(ByVal Zobrazit As Boolean, ByVal [Alias] As String, ByVal ColumnSkupina As String, ByVal TableKarty As String) As String
        If Zobrazit Then Return "isnull(PoziceSkupin.Pozice,'') as [" & [Alias] & "]"
        Return "convert(nvarchar(500), '') as [" & [Alias] & "]"
    End Function

    ''' <summary>Pripojeni pozic skupiny ColumnSkupina ve skladu relace (jen kdyz Zobrazit).</summary>
    Public Shared Function LeftJoinTable(ByVal Zobrazit As Boolean, ByVal ColumnSkupina As String, ByVal ColumnProdukt As String) As String
        If Not Zobrazit Then Return ""
        Return " LEFT JOIN (SELECT Skupiny.ID as ID_Skupina, " & Location.DynamicPositionsWithPatternInOneLine(Location.OnStockTypes.WithStock, "Skupiny.ID", CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad) & " as Pozice " &
               "FROM SKLAD_Produkty Skupiny WHERE Skupiny.ID_Parent=-1) PoziceSkupin ON PoziceSkupin.ID_Skupina=" & ColumnSkupina & " "
    End Function
End Class
End Namespace
