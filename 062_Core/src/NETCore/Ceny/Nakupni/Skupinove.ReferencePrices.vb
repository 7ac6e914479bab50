' Reads and writes the two reference-price columns of a group's row in SKLAD_Produkty, and finds
' which reference-price rule applies to the group.
Imports System.Data.SqlClient

Namespace NETCore.Ceny.Nakupni
''' <summary>Referencni ceny karty skupiny (022 ctlCenySkupin): SKLAD_Produkty.Cena_Nakupni a Cena_Nakupni2.</summary>
Partial Public Class Skupinove

    ''' <summary>
    ''' Nazev is pasted into the SQL as a column name; the properties below pass fixed column names.
    ''' </summary>
    Private Shared Function Sloupec(ByVal IDSkupina As Integer, ByVal Nazev As String) As Double
        Return Database.cSysnum(Database.Scalar("SELECT " & Nazev & " FROM SKLAD_Produkty WHERE ID=@ID", "@ID", IDSkupina) & "")
    End Function

    Private Shared Sub ZapsatSloupec(ByVal IDSkupina As Integer, ByVal Nazev As String, ByVal Value As Double)
        Database.Execute("UPDATE SKLAD_Produkty SET " & Nazev & "=@C WHERE ID=@ID", "@C", Value, "@ID", IDSkupina)
    End Sub

    ''' <summary>Referencni (nakupni) cena 1 skupiny.</summary>
    Public Shared Property ReferencePrice1(ByVal IDSkupina As Integer) As Double
        Get
            Return Sloupec(IDSkupina, "Cena_Nakupni")
        End Get
        Set(value As Double)
            ZapsatSloupec(IDSkupina, "Cena_Nakupni", value)
        End Set
    End Property

    ''' <summary>Referencni cena 2 skupiny.</summary>
    Public Shared Property ReferencePrice2(ByVal IDSkupina As Integer) As Double
        Get
            Return Sloupec(IDSkupina, "Cena_Nakupni2")
        End Get
        Set(value As Double)
            ZapsatSloupec(IDSkupina, "Cena_Nakupni2", value)
        End Set
    End Property

    ''' <summary>
    ''' Pravidlo referencni ceny skupiny (IDRCRule, pro Level2 IDRCRule2) z jejiho zarazeni ve strukture:
    ''' sortiment, podskupina, skupina; bez pravidla -1.
    ''' </summary>
    Public Shared Function GetRuleID(ByVal IDSkupina As Integer, ByVal Level As Core.[Shared].NETCore.Ceny.Enums.RefferencePriceLevel) As Integer
        ' Level2 reads the IDRCRule2 columns; every other level reads IDRCRule.
        Dim c As String = If(Level = Core.[Shared].NETCore.Ceny.Enums.RefferencePriceLevel.Level2, "IDRCRule2", "IDRCRule")
        ' The first non-NULL rule wins, in the order sortiment, subgroup, group. With the
        ' sortiment NULL and the subgroup set to 7 the result is 7; with all three NULL it is -1.
        Dim cm As New SqlCommand("SELECT coalesce((SELECT " & c & " FROM SKLAD_CIS_Sortimenty WHERE ID=P.ID_Sortiment), (SELECT " & c & " FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID=P.ID_Podskupina), " &
                                 "(SELECT " & c & " FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID=P.ID_Skupina), -1) FROM SKLAD_Produkty P WHERE P.ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", IDSkupina)
            Dim v As Integer = CInt(Val(cm.ExecuteScalar & ""))
            ' Zero and negative values map to -1. A sortiment value of 0 is not NULL, so coalesce
            ' stops there and the result is -1 even if the subgroup has a rule. A missing product
            ' row also ends as -1, through Val of an empty string.
            Return If(v > 0, v, -1)
        Finally
            Database.Close(cm)
        End Try
    End Function

End Class
End Namespace
