Namespace NETCore.Ceny
''' <summary>
''' Okna spravy cen, ktera drzi 043 (jeho PCL); MapClasses je preda do <see cref="UI.SetNew"/>.
''' </summary>
Public Interface IxlezaInterface_SpravaCen
    Sub ShowUI_RCPravidla()
    Sub ShowUI_ImportMOCGroups()
    Sub ShowUI_ImportPCGroups()
End Interface
End Namespace
