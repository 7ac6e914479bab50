Namespace NETCore.Payments.Enums
''' <summary>
''' Druh uhrady (DOKLADY_Uhrady.ID_Uhrada_Typ): uhrady pokladnimi doklady jsou 2 (prijmovy) a 20
''' (vydajovy), jak je ctou seznamy pokladnich dokladu, platbami z bankovniho vypisu 1, jak je cte
''' seznam vypisu (045 Synaptic_Banka_Vypisy).
''' </summary>
Public Enum PaymentDocTypes
    ''' <summary>Prijmovy pokladni doklad (vydane zalohove platby).</summary>
    VydaneZalohovePlatby = 2
    Receipt = 2
    ''' <summary>Vydajovy pokladni doklad (prijate zalohove platby).</summary>
    PrijateZalohovePlatby = 20
    Vydajovy = 20
    ''' <summary>Uhrada zapsana u dokladu bez platby (prijem uhrady).</summary>
    Prijem = 1
    ''' <summary>Platba z bankovniho vypisu firmy (BANKA_Vypisy_Polozky).</summary>
    FirmaBP = 1
    ''' <summary>Halerove vyrovnani.</summary>
    Dorovnani = 4
    ''' <summary>Zapocet (DOKLADY_Zapocty).</summary>
    Zapocet = 5
    ''' <summary>Uhrada vydaneho dokladu ze seznamu vydanych dokladu (052 hromadna uhrada).</summary>
    DocVydej = Prijem
    ''' <summary>Uhrada prijateho dokladu ze seznamu prijatych dokladu, resp. dodacich listu (009).</summary>
    Prijate_doklady = Prijem
    UhradaProDoklad = Prijem
End Enum
End Namespace
