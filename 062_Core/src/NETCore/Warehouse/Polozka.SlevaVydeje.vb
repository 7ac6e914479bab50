Imports System.Data.SqlClient

Namespace NETCore.Warehouse
Partial Public Class Polozka

    ''' <summary>
    ''' Nova cena polozky ID se slevou Procento (Sleva_Procenta): z bezne ceny polozky (Cena_MJ), s
    ''' ZBezneCeny, jinak z ceny, ktera uz na dokladu je (Cena_MJ_PoSleve). Castky celkem, DPH a ceny
    ''' v mene dokladu se prepoctou (Doklady.Vydane.Polozka.PrepocetCastekPolozky).
    ''' </summary>
    Public Shared Sub UpdateCastka_Vydej(ByVal ID As Integer, ByVal Procento As Double, ByVal ZBezneCeny As Boolean)
        Dim Zaklad As String = If(ZBezneCeny, "isnull(Cena_MJ,0)", "isnull(Cena_MJ_PoSleve,0)")
        Dim cm As New SqlCommand("UPDATE DOKLADY_Polozky SET Sleva_Procenta=@P, Cena_MJ_PoSleve=" & Zaklad & " * (100 - @P) / 100 WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@P", Procento)
            cm.Parameters.AddWithValue("@ID", ID)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
        Doklady.Vydane.Polozka.PrepocetCastekPolozky(ID, True)
    End Sub

    ''' <summary>Skladova karta polozky (DOKLADY_Polozky.ID_SkladKarta).</summary>
    Public Shared Property IDSkladKarta(ByVal ID As Integer) As Integer
        Get
            Return CInt(Val(Sloupec(ID, "ID_SkladKarta") & ""))
        End Get
        Set(ByVal value As Integer)
            ZapsatSloupec(ID, "ID_SkladKarta", value)
        End Set
    End Property

    ''' <summary>Produkt polozky (DOKLADY_Polozky.ID_Produkt).</summary>
    Public Shared Property IDProdukt(ByVal ID As Integer) As Integer
        Get
            Return CInt(Val(Sloupec(ID, "ID_Produkt") & ""))
        End Get
        Set(ByVal value As Integer)
            ZapsatSloupec(ID, "ID_Produkt", value)
        End Set
    End Property

    Private Shared Function Sloupec(ByVal ID As Integer, ByVal Nazev As String) As Object
        Return Database.Scalar("SELECT " & Nazev & " FROM DOKLADY_Polozky WHERE ID=@ID", "@ID", ID)
    End Function

    Private Shared Sub ZapsatSloupec(ByVal ID As Integer, ByVal Nazev As String, ByVal Hodnota As Object)
        Database.Execute("UPDATE DOKLADY_Polozky SET " & Nazev & "=@H WHERE ID=@ID", "@H", Hodnota, "@ID", ID)
    End Sub

End Class
End Namespace
