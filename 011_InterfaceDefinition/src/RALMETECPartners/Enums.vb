' Partner card states, legal forms, search scopes and payment types, each with -1 for any or not
' set.
Namespace RALMETECPartners


    Public Enum StavKarty
        STAV_libovolny = -1
        POTENCIALNI = 0
        AKTIVNI = 1
        ARCHIVOVANA = 3
    End Enum

    Public Enum PravniForma
        FORMA_libovolna = -1
        FYZICKAOSOBA = 1
        PRAVNICKAOSOBA = 2
        ORGANIZACE = 3
        ''' <summary>
        ''' NEZARAZENA is 0, so an unset legal form reads as NEZARAZENA.
        ''' </summary>
        NEZARAZENA = 0
        SOUKROMAOSOBA = 9
    End Enum

    ''' <summary>
    ''' ROZSAH_Vsude is -1. Scopes 1 to 6 grow one step at a time, each name extending the one
    ''' before.
    ''' </summary>
    Public Enum RozsahHledani
        ROZSAH_Vsude = -1
        NazevFirmy = 1
        NazevFirmy_Zkratka = 2
        NazevFirmy_Zkratka_ICO = 3
        NazevFirmy_Zkratka_ICO_Adresa = 4
        NazevFirmy_Zkratka_ICO_Adresa_Poznamka = 5
        NazevFirmy_Zkratka_ICO_Adresa_Poznamka_Stat = 6
    End Enum


    Public Enum PartnerPaymentType As Integer
        _NA = -1
        Cash = 1
        WireTransfer = 2
        Credit = 3
        NeedCreateInvoice = 4
    End Enum
End Namespace
