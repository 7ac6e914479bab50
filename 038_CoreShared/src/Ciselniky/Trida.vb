Namespace Ciselniky
    ''' <summary>
    ''' Sloupec a_Ciselnik (Val_N), ktery Ciselnik.GetItem cte; kod meny stoji ve Val_2.
    ''' </summary>
    Public Enum Trida
        MENA_Kod = 2
    End Enum
End Namespace
