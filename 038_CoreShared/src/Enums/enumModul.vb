Namespace Enums
''' <summary>
''' Opravneni modulu, jak je casti overuji jmenem (Core.NETCore.Users.AccessRightManager.OveritOpravneni).
''' </summary>
Public Enum enumModul
    ''' <summary>Uprava vytisteneho vydaneho dokladu (pravo 373, jak ho overuje 052 ctlPolozkyDokladu).</summary>
    E_do_prodej_editovatTiskDokladu = 373
End Enum
End Namespace
