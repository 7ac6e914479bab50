Namespace NETCore.Warehouse.Enums
''' <summary>
''' Druh vydeje (DOKLADY_Prijemky.ID_DruhVydeje), jak ho cisluje Core.Shared.NETCore.Sklad.Enums.DruhVydeje (038).
''' </summary>
Public Enum DruhVydeje
    BeznyVydej = 1
    VydejDoVyroby = 2
    LikvidaceZasob = 3
    OstatniVydej = 99
    Dobropis = 101
    Reklamace = 102
    InventureniZapis = 201
    kDruhInventarni = 201
    Rezie = 202
    InterniPrevod = 203
    Rezervace = 204
    ''' <summary>Vratka od zakaznika (reklamace 027).</summary>
    VratkaOdZakaznika = 27
    ''' <summary>Zapis reklamovane veci na sklad vraceneho zbozi (zpetne listy 027).</summary>
    ZapisReklamovaneVeci = 28
    ''' <summary>Bezna vydejka zbozi (PCLVydejky.Add v 052).</summary>
    VydejkaMaterial = 1
    ''' <summary>Vydejka polozek prevedenych pri rucni fakturaci (052 FrmFakturace).</summary>
    Faktura = 1
    ''' <summary>Dodaci list odberateli (refakturace EDI automatu 023).</summary>
    DodaciList = 1
    ''' <summary>Vydejka polozek fakturovanych z prehledu prodeje (052 frmPrehledProdeje).</summary>
    VydejkaProFakturu = 1
End Enum
End Namespace
