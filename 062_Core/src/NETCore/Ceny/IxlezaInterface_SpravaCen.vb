Namespace NETCore.Ceny
''' <summary>
''' Okna spravy cen, ktera implementuje cast Ceny (043, PCL) a ktera UI.SetNew pri startu prevezme.
''' </summary>
Public Interface IxlezaInterface_SpravaCen

    ''' <summary>Pravidla referencnich cen.</summary>
    Sub ShowUI_RCPravidla()
    ''' <summary>Import skupin MOC.</summary>
    Sub ShowUI_ImportMOCGroups()
    ''' <summary>Import nakupnich cen skupin.</summary>
    Sub ShowUI_ImportPCGroups()

End Interface
End Namespace
