Namespace Setting.Enums
''' <summary>
''' Sekce okna nastaveni (Setting.UI.ShowSetting). Hodnoty jsou jako v Core.Shared.Setting.Enums
''' .SectionList (038): navrhy mezd maji sekci mezd (PS_Mzdy), mzdove skupiny PS_Mzdy_Skupiny.
''' </summary>
Public Enum SectionList
    MZDY_NAVRHY = 61
    ''' <summary>Mzdove skupiny (MZDY_CIS_Skupiny).</summary>
    SallaryGroups = 62
    ''' <summary>Strediska (PS_Strediska) a sklady (SP_Sklady), jak je otevira hlavni okno 020.</summary>
    Strediska = 21
    Areas = Strediska
    PF_Sklady = 34
    Storages = PF_Sklady
    ''' <summary>Sazby DPH (karta skupiny a karta sluzby 022).</summary>
    DPH_Sazby = 150
    Ciselniky_SazbyDPH = DPH_Sazby
End Enum
End Namespace
