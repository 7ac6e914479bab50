Namespace NETCore.GlobalEnums
''' <summary>Jak akce hlasi uzivateli sve dotazy a vysledek: oknem zpravy (Popup), nebo vubec (None).</summary>
Public Enum MessageShowType
    None = 0
    Popup = 1
End Enum
End Namespace
