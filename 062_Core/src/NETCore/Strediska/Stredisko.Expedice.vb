Namespace NETCore.Strediska
''' <summary>
''' Expedice a centralni objednavky strediska (PROVOZOVNY_CIS_Strediska): jak stredisko expeduje
''' uzavreny kosik (TypExpedice) a zda chybejici zbozi objednava z centralniho skladu jineho
''' strediska (CentralniObjednavky, CentralniObjednavky_IDStredisko, CentralniObjednavky_IDSklad).
''' </summary>
Partial Public Class Stredisko
    ''' <summary>Typ expedice strediska (PROVOZOVNY_CIS_Strediska.TypExpedice).</summary>
    Public Enum OrderExpeditionTypes
        ''' <summary>Uzavreni kosiku do objednavky prevede vse k vydeji na objednani.</summary>
        OrderSendItems = 2
    End Enum

    Public Shared Function TypExpedice(ByVal IDStredisko As Integer) As OrderExpeditionTypes
        Return CType(CInt(Val(Hodnota("TypExpedice", IDStredisko))), OrderExpeditionTypes)
    End Function

    Public Shared Function CentralniObjednavky(ByVal IDStredisko As Integer) As Boolean
        Return Val(Hodnota("CentralniObjednavky", IDStredisko)) = 1
    End Function

    Public Shared Function CentralniObjednavkyIDStredisko(ByVal IDStredisko As Integer) As Integer
        Return CInt(Val(Hodnota("CentralniObjednavky_IDStredisko", IDStredisko)))
    End Function

    Public Shared Function CentralniObjednavkyIDSklad(ByVal IDStredisko As Integer) As Integer
        Return CInt(Val(Hodnota("CentralniObjednavky_IDSklad", IDStredisko)))
    End Function
End Class
End Namespace
