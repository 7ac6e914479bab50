''' <summary>
''' Druhy polozek ceniku (022 podminene polozky cenove akce, SKLAD_Produkty_Akce_SPEC_Polozky.ID_Typ:
''' 1 zbozi, 2 sluzba).
''' </summary>
Public Class ctlSKCenikEx
    Public Enum enPPTyp
        ProduktSklad = 1
    End Enum
End Class
