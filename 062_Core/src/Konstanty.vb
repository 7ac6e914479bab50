''' <summary>Konstanty ciselniku, jak je casti jmenuji jako Core.CONST_*.</summary>
Public Module Konstanty
    ''' <summary>DOKLADY.ID_TypDokladu prijateho dodaciho listu (016 frmItemPriceHistory); cislo jako NETCore.Enums.TypyDokladu.DodaciList.</summary>
    Public Const CONST_Doklady_TypDokladuID_PrijatyDodaci_list As Integer = NETCore.Enums.TypyDokladu.DodaciList
End Module
