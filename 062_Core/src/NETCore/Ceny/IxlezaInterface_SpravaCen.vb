Namespace NETCore.Ceny
''' <summary>Okna spravy cen, ktera implementuje cast Ceny (043, PCL) a ktera UI.SetNew pri startu prevezme.</summary>
Public Interface IxlezaInterface_SpravaCen
    ''' <summary>Okno pravidel referencnich cen.</summary>
    Sub ShowUI_RCPravidla()
End Interface
End Namespace
