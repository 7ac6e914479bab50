Namespace Audacon
''' <summary>
''' Akce nad licencemi, kterou klient posila sluzbe Audacon v ChangeLicenceStatus.
''' Program zadnou hodnotu nejmenuje.
''' </summary>
Public Enum LicenceStatus
    Aktivovat = 0
    Deaktivovat = 1
End Enum
End Namespace
