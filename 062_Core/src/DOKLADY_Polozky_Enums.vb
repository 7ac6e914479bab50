''' <summary>Ciselne hodnoty sloupcu DOKLADY_Polozky, jak je jmenuji statistiky (041).</summary>
Public Class DOKLADY_Polozky_Enums
    ''' <summary>DOKLADY_Polozky.ID_DruhPohybu.</summary>
    Public Enum ID_DruhPohybu
        Prijem = eDoklPolDruhPohybu.Prijem
        Vydek = eDoklPolDruhPohybu.Vydej
    End Enum
    ''' <summary>DOKLADY_Polozky.ID_Typ.</summary>
    Public Enum ID_Typ
        Zbozi = eDoklPolTyp.Standard
        Sluzba = eDoklPolTyp.Sluzba
    End Enum
End Class
