Namespace NETCore.Lang
''' <summary>Cisla textu prekladu (GLOBAL_LocalizedStrings), ktera casti jmenuji.</summary>
Public Enum LocalizedString
    ''' <summary>Povinne udaje karty jsou vyplneny (karta skupiny 022).</summary>
    NOTIFY__mandatoryboxFilled__1 = 150
End Enum
End Namespace
