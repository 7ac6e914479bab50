''' <summary>
''' Typ kontaktu (SYSTEM_Kontakty.TypKontaktu). NULL se cte jako 0, tedy Firma.
''' </summary>
Public Enum RALMETECContactType
    Firma = 0
    Osoba = 1
    Organizace = 2
    Provozovna = 3
    ObchodniKontakt = 4
End Enum
