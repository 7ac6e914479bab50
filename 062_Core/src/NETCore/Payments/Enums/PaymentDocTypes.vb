Namespace NETCore.Payments.Enums
''' <summary>Druh platby, kterou je doklad uhrazen (DOKLADY_Uhrady.TypPlatby).</summary>
Public Enum PaymentDocTypes
    ''' <summary>Úhrada zapsaná u dokladu bez platby (příjem úhrady).</summary>
    Prijem = 1
    ''' <summary>Platba z bankovního výpisu firmy (BANKA_Vypisy_Polozky).</summary>
    FirmaBP = 2
    ''' <summary>Haléřové vyrovnání.</summary>
    Dorovnani = 3
End Enum
End Namespace
