Namespace Enums
''' <summary>
''' The numbers skip values, so 0, 2 and anything between 3 and 102 match no member.
''' </summary>
Public Enum InterfaceTypes
    Standard = 1
    WinForms = 1
    Server = 3
    StandardV9 = 102
    ''' <summary>Okenni rozhrani (jak ho jmenuji objednavky, 053).</summary>
    GUI = Standard
End Enum
End Namespace
