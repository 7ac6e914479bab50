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

''' <summary>Pravidlo a ulozene referencni ceny skupiny (aktualizace cen prejimky 009 frmAktualizaceCen).</summary>
Partial Public Class Skupinove
    ''' <summary>Pravidlo referencni ceny skupiny IDSkupina (SKLAD_Produkty.ID_RCRule, pro druhou cenu ID_RCRule2); -1 bez pravidla.</summary>
    Public Shared Function GetRuleID(ByVal IDSkupina As Integer, ByVal Level As Core.[Shared].NETCore.Ceny.Enums.RefferencePriceLevel) As Integer
        Dim cm As New SqlCommand("SELECT isnull(" & If(Level = Core.[Shared].NETCore.Ceny.Enums.RefferencePriceLevel.RC2, "ID_RCRule2", "ID_RCRule") & ",-1) FROM SKLAD_Produkty WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", IDSkupina)
            Return CInt(Val(cm.ExecuteScalar & "-1"))
        Finally
            Database.Close(cm)
        End Try
    End Function

    ''' <summary>Prvni referencni cena skupiny (SKLAD_Produkty.Cena_RC1).</summary>
    Public Shared WriteOnly Property ReferencePrice1(ByVal IDSkupina As Integer) As Double
        Set(ByVal value As Double)
            Zapsat("Cena_RC1", IDSkupina, value)
        End Set
    End Property

    ''' <summary>Druha referencni cena skupiny (SKLAD_Produkty.Cena_RC2).</summary>
    Public Shared WriteOnly Property ReferencePrice2(ByVal IDSkupina As Integer) As Double
        Set(ByVal value As Double)
            Zapsat("Cena_RC2", IDSkupina, value)
        End Set
    End Property

    Private Shared Sub Zapsat(ByVal Sloupec As String, ByVal IDSkupina As Integer, ByVal Cena As Double)
        Dim cm As New SqlCommand("UPDATE SKLAD_Produkty SET " & Sloupec & "=@Cena WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Cena", Cena)
            cm.Parameters.AddWithValue("@ID", IDSkupina)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub
End Class
End Namespace

Namespace NETCore.Ceny.Prodejni
Partial Public Class Produktove
    ''' <summary>Navrhne pultovou cenu (NavrhnoutPultovouCenuProduktu) kazdemu produktu skupiny IDSkupina (SKLAD_Produkty.ID_Parent) v oblasti IDArea.</summary>
    Public Shared Sub NavrhnoutPultovouCenuSkupiny(ByVal IDSkupina As Integer, ByVal Zaokrouhleni As Integer, ByVal IDArea As Integer, ByVal Tichy As Boolean)
        Dim t As New DataTable
        Using cn As SqlConnection = Database.Connection
            Dim cm As New SqlCommand("SELECT ID FROM SKLAD_Produkty WHERE ID_Parent=@ID", cn)
            cm.Parameters.AddWithValue("@ID", IDSkupina)
            t.Load(cm.ExecuteReader)
        End Using
        For Each r As DataRow In t.Rows
            NavrhnoutPultovouCenuProduktu(CInt(r("ID")), Zaokrouhleni, IDArea)
        Next
    End Sub
End Class
End Namespace
