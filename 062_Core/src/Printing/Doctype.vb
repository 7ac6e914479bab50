Namespace Printing
''' <summary>Skupiny tiskopisu dokladu, ktere casti tisknou pres UI.PrintDialog. Cislo je odhad: kod ho neukazuje.</summary>
Public Enum Doctype
    ''' <summary>Balik pohledavek (cast Pohledavky).</summary>
    BalikPohledavek = 15562
End Enum
End Namespace
