Namespace Printing.Enums
''' <summary>Kolik kopii stitku se tiskne: jedna, podle mnozstvi, zadane rucne nebo podle sestavy.</summary>
Public Enum PocetKopiiProTisk
    Jedna = 1
    PodleKusu = 2
    PocetStejnejchProduktu = 2
    Rucne = 3
    Definovano_v_sestave = 4
    StejneProdukty = 5
    ''' <summary>Jedna kopie; kopie podle mnozstvi polozky (053 stitky objednavky).</summary>
    _1Kopie = Jedna
    _PodleStavuSkladu = PodleKusu
End Enum
End Namespace
