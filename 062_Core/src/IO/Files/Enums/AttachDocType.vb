Namespace IO.Files.Enums
''' <summary>
''' Druh dokladu, ke kteremu jsou prilozeny soubory (FILES.AttachDocType). Hodnota -1 znamena
''' zadny druh.
''' </summary>
Public Enum AttachDocType
    ''' <summary>Prilohy smernice; nahled (FORM_SMERNICE) i uprava (Smernice) ctou tytez prilohy.</summary>
    Smernice = 41
    FORM_SMERNICE = Smernice
    ''' <summary>Prilohy a obrazky karty partnera (ImageViewPartner).</summary>
    Partner = 10
    ''' <summary>Obrazky osoby partnera (frmKartaOsoby).</summary>
    cnt_dctPartner_KartaOsoby = 11
End Enum
End Namespace
