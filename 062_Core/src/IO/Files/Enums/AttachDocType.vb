Namespace IO.Files.Enums
''' <summary>
''' Druh dokladu, ke kteremu jsou prilozeny soubory (FILES.AttachDocType). Hodnota -1 znamena
''' zadny druh.
''' </summary>
Public Enum AttachDocType
    ''' <summary>Zadny druh.</summary>
    Undefined = -1
    ''' <summary>Prilohy smernice; nahled (FORM_SMERNICE) i uprava (Smernice) ctou tytez prilohy.</summary>
    Smernice = 41
    FORM_SMERNICE = Smernice
    ''' <summary>Prilohy (fotografie) karty zamestnance.</summary>
    Zamestnanec = 34
    ''' <summary>Dokumenty zamestnance (seznam souboru na jeho karte).</summary>
    ZamProc = 35
End Enum
End Namespace
