''' <summary>Druh polozky dokladu (DOKLADY_Polozky.ID_Typ): 1 zbozi, 2 sluzba.</summary>
Public Enum eDoklPolTyp
    Standard = 1
    Sluzba = 2
End Enum
