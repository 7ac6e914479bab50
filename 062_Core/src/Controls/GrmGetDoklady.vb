''' <summary>
''' Vyber dokladu: ktere dodaci listy seznam dokladu (Seznam_Doklady.ViewPrijateDodaciListy)
''' ukazuje.
''' </summary>
Public Class GrmGetDoklady
    <Flags()> Public Enum ZobrazeniDodacichListu
        Vse = -1
        None = 0
    End Enum
End Class
