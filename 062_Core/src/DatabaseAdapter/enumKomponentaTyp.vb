Namespace DatabaseAdapter
''' <summary>Druh radku kusovniku (SKLAD_Produkty_Kusovnik.ID_Typ) a vyrobniho prikazu (DOKLADY_Vyroba_Polozky.ID_Typ).</summary>
Public Enum enumKomponentaTyp
    Zbozi = 1
    Sluzby = 3
End Enum
End Namespace
