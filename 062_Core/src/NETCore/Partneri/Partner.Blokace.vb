Namespace NETCore.Partneri
''' <summary>
''' Partner: druh fakturace a blokace pri prekroceni kreditu, jak je cte seznam vydejek a rucni
''' fakturace (052 ctlVydejky, FrmFakturace).
''' </summary>
Partial Public Class Partner

    ''' <summary>Druh dokladu, ktery zakaznik preferuje pri fakturaci (SYSTEM_Kontakty.ID_TypFakturace_DruhDokladu).</summary>
    Public Shared Function TypFakturaceDruhDokladu(ByVal ID As Integer) As Doklady.Vydane.Enums.Druhy
        Return CType(CInt(Val(Hodnota(ID, "ID_TypFakturace_DruhDokladu") & "")), Doklady.Vydane.Enums.Druhy)
    End Function

    ''' <summary>Vydej na dodaci list (prevodnim prikazem) je zakaznikovi blokovan pro prekroceny kredit (BlokovatDodaciListy = 1).</summary>
    Public Shared Function BlokovatDodaciListy(ByVal ID As Integer) As Boolean
        Return Val(Hodnota(ID, "BlokovatDodaciListy") & "") = 1
    End Function

    ''' <summary>Prevod vydejek zakaznika na jiny sklad je blokovan (BlokovatPrevod = 1).</summary>
    Public Shared Function BlokovatPrevod(ByVal ID As Integer) As Boolean
        Return Val(Hodnota(ID, "BlokovatPrevod") & "") = 1
    End Function

    ''' <summary>Nove doklady pro zakaznika jsou blokovany pro prekroceny kredit (BlokovatObjednavky = 1).</summary>
    Public Shared Function BlokovatObjednavkyClient(ByVal ID As Integer) As Boolean
        Return Val(Hodnota(ID, "BlokovatObjednavky") & "") = 1
    End Function
End Class
End Namespace
