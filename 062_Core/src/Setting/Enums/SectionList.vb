Namespace Setting.Enums
''' <summary>
''' Oddily nastaveni, ktere otevira Setting.UI.ShowSetting.
''' </summary>
Public Enum SectionList
    ''' <summary>Mzdove skupiny (MZDY_MzdoveSkupiny).</summary>
    SallaryGroups = 1
End Enum
End Namespace
