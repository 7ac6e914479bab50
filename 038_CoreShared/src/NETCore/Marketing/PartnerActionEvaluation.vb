Namespace NETCore.Marketing
    ''' <summary>
    ''' Stav cenove akce u odberatele (SKLAD_Produkty_Akce_Odberatele.Stav): 1 povoleno,
    ''' 2 zakazano; chybejici radek (isnull -1) znamena, ze se odberatel nevyjadril.
    ''' </summary>
    Public Enum PartnerActionEvaluation
        NotDefined = -1
        Yes = 1
        No = 2
    End Enum
End Namespace
