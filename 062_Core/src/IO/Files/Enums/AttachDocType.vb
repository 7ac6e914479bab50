Namespace IO.Files.Enums
''' <summary>
''' Druh dokladu, ke kteremu jsou prilozeny soubory (FILES.AttachDocType). Hodnota -1 znamena
''' zadny druh.
''' </summary>
Public Enum AttachDocType
    ''' <summary>Prilohy smernice; nahled (FORM_SMERNICE) i uprava (Smernice) ctou tytez prilohy.</summary>
    Smernice = 41
    FORM_SMERNICE = Smernice
    ''' <summary>Prilohy nakladoveho listu (DOPRAVA_NakladoveListy); seznam listu pocita prilohy druhu 9.</summary>
    AttachDoc_Dokument_NakladovyList = 9
End Enum
End Namespace
