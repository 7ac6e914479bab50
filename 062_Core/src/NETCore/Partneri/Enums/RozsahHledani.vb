Namespace NETCore.Partneri.Enums
''' <summary>
''' Rozsah hledani v seznamu partneru: -1 vsude, jinak ve kterych polich se hleda.
''' </summary>
Public Enum RozsahHledani
    Vse = -1
End Enum
End Namespace
