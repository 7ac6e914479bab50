Namespace NETCore.Partneri.Enums
''' <summary>
''' Pravni forma partnera, jak ji drzi SYSTEM_Kontakty.TypKontaktu: 0 nerozhodnuto, 1 fyzicka
''' osoba, 2 firma (pravnicka osoba), 3 pobocka. -1 znamena bez filtru.
''' </summary>
Public Enum PravniForma
    Je_ve_vychozim_stavu = -1
    Nerozhodnuto = 0
    Fyzicka_osoba = 1
    Firma = 2
    Pobocka = 3
    Zamestnanec = 4
    ' Jmena, jak je pise cast Partneri (046).
    Vse = -1
    _None = 0
    FO = 1
    PO = 2
    ''' <summary>OSVC i fyzicke osoby (052 PCLVydejky.Add); seznam partneru pro ne nema zvlastni omezeni a ukaze vsechny.</summary>
    OSVC_i_FO = 60
End Enum
End Namespace
