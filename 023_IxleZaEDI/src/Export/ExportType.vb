' Numbers each export target the program supports; every value is explicit, so members listed out
' of order (MKSoftPrijateDodaciListyXML is 6) keep their codes.
Namespace Export
Public Enum ExportType
    MKSoftVydaneDokladyXML = 1
    MKSoftPrijateDodaciListyXML = 6
    PohodaPrijateDokladyXML = 2
    PohodaVydaneDokladyXML = 3
    IxlezaVydaneDokladyXML = 4
    ProCADVydaneDokladyXML = 5
    AlfaSoftVydaneDokladyCSV = 7
    PohodaVydaneParagonyXML = 8
    MoneyVydaneFakturyXML = 9
    MoneyPrijateFakturyXML = 10
    PohodaPrijateDokladySkXML = 11
    PohodaVydaneDokladySkXML = 12
    VarioVydaneDokladyMDB = 13
    VarioPrijateDokladyMDB = 14
    VarioUhradyVydaneDokladyMDB = 15
    SymfoniaVydaneDokladyCSV = 16
    CaesarVydPrijEX3 = 17
    SymfoniaPrijateDokladyCSV = 18
    DPHKH1 = 19
    MoneyVydaneParagonyXML = 20

    ''' <summary>
    ''' From here values step by 1000, so these whole-system codes cannot collide with the
    ''' single-format codes 1 to 20 above.
    ''' </summary>
    HeliosOrange = 1000
    MoneyS4 = 2000
    MoneyS3 = 3000
    Caesar = 4000
    Pohoda = 5000
    Symfonia = 6000
    Universal = 9000
End Enum
End Namespace
