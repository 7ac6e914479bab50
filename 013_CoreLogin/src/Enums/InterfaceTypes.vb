Namespace Enums
''' <summary>
''' The numbers skip values, so 0, 2 and anything between 3 and 102 match no member.
''' </summary>
Public Enum InterfaceTypes
    Standard = 1
    WinForms = 1
    Server = 3
    StandardV9 = 102
    ''' <summary>Okenni rozhrani (jak ho jmenuji objednavky, 053).</summary>
    GUI = Standard
    ''' <summary>Sluzba bez okna (EDI automat 023 pak nehlasi prubeh hlavnimu oknu).</summary>
    Service = 110
    ''' <summary>Rozhrani ERP, ktere nastavuje prihlasovaci okno 020 (LoginFormV9).</summary>
    EnterpriseResourcePlanning = 40
    ''' <summary>Zabezpecene rozhrani (020 IxlezaAppFramework po spusteni).</summary>
    INTERFACE_IXLEZA_SECURED = 41
    ''' <summary>Okenni klient (jak ho jmenuje kontaktni centrum, 016).</summary>
    Win = Standard
    Client = Standard
    ClientApp = Standard
    ''' <summary>Sprava (jak ho jmenuje export obrazku 022, Export_Obrazky).</summary>
    JOB_Administration = 42
End Enum
End Namespace
