Namespace Setting.Enums
''' <summary>
''' Sekce okna nastaveni (Setting.UI.ShowSetting). Hodnoty jsou jako v Core.Shared.Setting.Enums
''' .SectionList (038): navrhy mezd maji sekci mezd (PS_Mzdy).
''' </summary>
Public Enum SectionList
    MZDY_NAVRHY = 61
End Enum
End Namespace
