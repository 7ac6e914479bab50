Namespace NETCore.Objednavky.Enums
''' <summary>
''' Doklad, do ktereho se objednavka odberatele realizuje (OBJEDNAVKY.FinalDocumentType), jak jej
''' jmenuje Translator.TSQLOrderFinalDocumentType: podle nastaveni, dodaci list, faktura, paragon.
''' </summary>
Public Enum OrderFinalDocumentType
    DetaultNastaveni = 0
    Standard = DetaultNastaveni
    DodaciList = 1
    Faktura = 2
    Paragon = 3
End Enum
End Namespace
