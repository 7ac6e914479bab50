''' <summary>Druh pohybu polozky dokladu (DOKLADY_Polozky.ID_DruhPohybu): 1 prijem, 2 vydej.</summary>
Public Enum eDoklPolDruhPohybu
    Prijem = 1
    Vydej = 2
End Enum
