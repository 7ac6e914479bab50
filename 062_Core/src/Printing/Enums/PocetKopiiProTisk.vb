Namespace Printing.Enums
''' <summary>Kolik kopii stitku se tiskne: jedna, podle mnozstvi, zadane rucne nebo podle sestavy.</summary>
Public Enum PocetKopiiProTisk
    Jedna = 1
    PodleKusu = 2
    Rucne = 3
    Definovano_v_sestave = 4
    ''' <summary>Stitky polozek dokladu (052): po jednom, nebo kopie podle mnozstvi ve sloupci polozky.</summary>
    StejneProdukty = Jedna
    PocetStejnejchProduktu = Definovano_v_sestave
    ''' <summary>Jedna kopie; kopie podle mnozstvi polozky (053 stitky objednavky).</summary>
    _1Kopie = Jedna
    _PodleStavuSkladu = PodleKusu
End Enum
End Namespace
