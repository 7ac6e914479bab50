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
        ' Druhy prijatych dodacich listu (priznaky, ktere si ukladaji navrhare 009).
        None = 0
        DodaciListType = 4
        RezijniDLType = 8
        NastrojeninstrumentyType = 16
        NaradiType = 32
        NaradiDefektType = 64
        VnitropodnikovyDLType = 128
        ObjednavkaType = 256
        NakupPlanType = 512
        RezijniType = 1024
        KooperaceDLType = 2048
        SPSType = 4096
        ZavadovyListekType = 8192
        ' Jak je jmenuji okna prijatych dokladu (009).
        VystavenNakupDokl = CelyDoklad
    End Enum
End Class
