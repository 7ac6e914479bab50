Namespace Enums
''' <summary>Vycty sdilene s Core.Shared (038) a InterfaceDefinition (011) pod jmeny, jimiz je cte realizace objednavek (053 FrmVydejObjednavek).</summary>
Public Class FromSharedEnum
    ''' <summary>Typ polozky dokladu (Core.Shared.Doklady.Enums.TypPolozky).</summary>
    Public Enum TypPolozky
        Zbozi = Global.Core.Shared.Doklady.Enums.TypPolozky.Zbozi
    End Enum
    ''' <summary>Druh dokladu fakturace partnera (SYSTEM_Kontakty.ID_TypFakturace_DruhDokladu, Core.Shared.Doklady.Enums.Druhy).</summary>
    Public Enum TypDokladu
        Faktura = Global.Core.Shared.Doklady.Enums.Druhy.Faktura
        Paragon = Global.Core.Shared.Doklady.Enums.Druhy.Paragon
    End Enum
    ''' <summary>Druh objednavky (OBJEDNAVKY.ID_OdeslaniZpusob, InterfaceDefinition.Enums.DruhObjednavky).</summary>
    Public Enum TypObjednavky
        Bezna = InterfaceDefinition.Enums.DruhObjednavky.Bezna
        Skladova = InterfaceDefinition.Enums.DruhObjednavky.Skladova
        SkladovaVyrobce = InterfaceDefinition.Enums.DruhObjednavky.SkladovaVyrobce
        Intradenni = InterfaceDefinition.Enums.DruhObjednavky.Intradenni
        Osobni = InterfaceDefinition.Enums.DruhObjednavky.Osobni
    End Enum
End Class
End Namespace
