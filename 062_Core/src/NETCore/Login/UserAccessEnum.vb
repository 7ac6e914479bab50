Namespace NETCore.Login
''' <summary>Opravneni (UZIVATELE_Opravneni_Pristupy.ID_Opravneni), jak je casti jmenuji.</summary>
Public Enum UserAccessEnum
    ''' <summary>Export seznamu majetku.</summary>
    Export_Majetek = 1107
End Enum
End Namespace
