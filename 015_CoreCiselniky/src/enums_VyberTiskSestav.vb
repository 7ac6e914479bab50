''' <summary>
''' Skupiny tiskopisu (PRINT_Report.ID_Skupina), z nichz tiskovy dialog nabizi sestavy.
''' </summary>
Public Enum enums_VyberTiskSestav
    ''' <summary>Reklamace (027).</summary>
    TiskReklamace = 7
End Enum
