Namespace Printing.Enums
''' <summary>Kolik kopii stitku se tiskne: jedna, podle mnozstvi, zadane rucne nebo podle sestavy.</summary>
Public Enum PocetKopiiProTisk
    Jedna = 1
    PodleKusu = 2
    PocetStejnejchProduktu = 2
    Rucne = 3
    Definovano_v_sestave = 4
    StejneProdukty = 5
End Enum
End Namespace
