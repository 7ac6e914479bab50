Namespace NETCore.Doklady.Vydane.Enums
''' <summary>
''' Stav uhrady vydanych dokladu, podle ktereho se nabizene doklady zuzuji; Vse nezuzuje.
''' </summary>
Public Enum StavUhrady
    Vse = -1
    NEZADAN = Vse
    ''' <summary>Jen neuhrazene (DOKLADY.Je_Uhrazeno 0).</summary>
    Neuhrazeno = 0
    Neuhrazeny = 0
    ''' <summary>Jen uhrazene (DOKLADY.Je_Uhrazeno 1).</summary>
    Uhrazeno = 1
    Uhrazeny = 1
    Vsechny = Vse
    ' Stavy jako priznaky, jak je sklada navrhar 009 (Prijemka: AX_Doklad.ViewStavUhrady).
    Nezaplaceno = 2
    Zaplaceno = 4
    ZaplacenoCastecne = 8
    Rezervace = 16
    StornoRozpracovany = 32
    StornaNevyuctovana = 64
    Stornovany = 128
    PredaneFactoringu = 256
    RozpracovanoLikvidace = 512
    UzavrenoLikvidace = 1024
    PredaneDoCentraly = 2048
    PredaneDoCentralyCastecne = 4096
    ZaplacenoCentralou = 8192
    ZaplacenoCentralouCastecne = 16384
    Pohledavka = 32768
    OdlozeneFU = 65536
    VrazenaFU = 131072
    Zapocteno = 262144
    ' Jak je jmenuji okna prijatych dokladu (009).
    All = Vse
End Enum
End Namespace
