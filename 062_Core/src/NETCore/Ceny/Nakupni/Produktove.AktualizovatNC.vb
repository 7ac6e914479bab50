Imports System.Data.SqlClient

Namespace NETCore.Ceny.Nakupni
''' <summary>Aktualizace nakupnich cen z polozek prijateho dokladu (009 Tools_ZmenaKurzu).</summary>
Partial Public Class Produktove
    ''' <summary>
    ''' Nakupni ceny produktu polozek dokladu IDDoklad (polozky faktury podle ID_Doklad, dodaciho
    ''' listu podle ID_DodaciList) z jejich nakupni ceny za MJ; Podminka urci, ktere ceny se prepisou
    ''' (vsechny, jen vyssi, jen nizsi, jen nezadane).
    ''' </summary>
    Public Shared Sub AktualizovatNC(ByVal IDDoklad As Integer, ByVal Zobrazeni As Doklady.Prijate.Enums.TypZobrazeniPolozek, ByVal Podminka As Core.[Shared].NETCore.Ceny.Enums.UpdatePriceCondition)
        Dim Sloupec As String = If(Zobrazeni = Doklady.Prijate.Enums.TypZobrazeniPolozek.DodaciListy, "ID_DodaciList", "ID_Doklad")
        Dim Kdy As String
        Select Case Podminka
            Case Core.[Shared].NETCore.Ceny.Enums.UpdatePriceCondition.NewBigger : Kdy = " AND P.Cena_MJ_Nakupni > isnull(S.Cena_Nakupni,0)"
            Case Core.[Shared].NETCore.Ceny.Enums.UpdatePriceCondition.NewSmaller : Kdy = " AND P.Cena_MJ_Nakupni < isnull(S.Cena_Nakupni,0)"
            Case Core.[Shared].NETCore.Ceny.Enums.UpdatePriceCondition.NullOnly : Kdy = " AND isnull(S.Cena_Nakupni,0) = 0"
            Case Else : Kdy = ""
        End Select
        Dim cm As New SqlCommand("UPDATE SKLAD_Produkty SET Cena_Nakupni=P.Cena_MJ_Nakupni FROM SKLAD_Produkty S INNER JOIN DOKLADY_Polozky P ON P.ID_Produkt=S.ID " &
                                 "WHERE P." & Sloupec & "=@ID AND isnull(P.Cena_MJ_Nakupni,0) > 0" & Kdy, Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", IDDoklad)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub
End Class

End Namespace
