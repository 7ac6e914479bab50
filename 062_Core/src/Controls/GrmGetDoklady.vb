''' <summary>
''' Vyber dokladu: volby zobrazeni dodacich listu, ktere ctou AX_Doklad a seznamy dokladu.
''' </summary>
Public Class GrmGetDoklady
    Public Enum ZobrazeniDodacichListu
        Vse = -1
        CelyDoklad = 0
        Pouze_zvolene_typy = 1
        NeZobrazovat = 2
        Vsechny = Vse
    End Enum
End Class
