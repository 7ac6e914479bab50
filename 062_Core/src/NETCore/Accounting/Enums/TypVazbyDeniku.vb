Namespace NETCore.Accounting.Enums
''' <summary>
''' K cemu se zapisy deniku (UCTO_Denik.ID_Doklad) vazi; FinancniCeny: doklad (DOKLADY.ID).
''' </summary>
Public Enum TypVazbyDeniku
    FinancniCeny = 0
    ''' <summary>Doklad (DOKLADY.ID): zapocet, factoring, interni doklad.</summary>
    Zapocty = FinancniCeny
    Doklady = FinancniCeny
    Doklad = FinancniCeny
    InterniDoklad = FinancniCeny
    ''' <summary>Skladova prijemka (DOKLADY_Prijemky.ID).</summary>
    Prijemka = 90
    ''' <summary>Vydejka (DOKLADY_Prijemky.ID), jejiz denik ukazuje editor vydejky (052).</summary>
    Vydejka = Prijemka
    ' Jak je jmenuji okna prijatych dokladu (009).
    DoklZaloha = FinancniCeny
    ''' <summary>Vydany doklad (DOKLADY.ID), jehoz denik ukazuje editor paragonu (052).</summary>
    VydanyDoklad = FinancniCeny
End Enum
End Namespace
