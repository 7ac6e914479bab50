' Stores which reference-price rule a group, subgroup or sortiment uses, and whether it uses
' reference prices at all. Each property picks the table by structure level and, for rules, the
' column by price level. It then hands one integer to ZapsatRC, which updates the row with that
' ID.
Imports System.Data.SqlClient

Namespace NETCore.Produkty
''' <summary>
''' Pravidla referencnich cen urovni struktury (IDRCRule prvni, IDRCRule2 druha cena) a jejich pouziti
''' (UseRC): skupiny a podskupiny v SKLAD_CIS_ProduktoveSkupiny, sortimenty v SKLAD_CIS_Sortimenty.
''' </summary>
Partial Public Class Struktura

    Private Shared Sub ZapsatRC(ByVal Tabulka As String, ByVal Sloupec As String, ByVal ID As Integer, ByVal Hodnota As Integer)
        Database.Execute("UPDATE " & Tabulka & " SET " & Sloupec & "=@V WHERE ID=@ID", "@ID", ID, "@V", Hodnota)
    End Sub

    Private Shared Function SloupecRC(ByVal Level As Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel) As String
        ' ProjektovaCena selects the second rule column IDRCRule2; every other price level writes
        ' IDRCRule.
        Return If(Level = Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel.ProjektovaCena, "IDRCRule2", "IDRCRule")
    End Function

    Public Shared WriteOnly Property RCRule_Skupina(ByVal ID As Integer, ByVal Level As Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel) As Integer
        Set(value As Integer)
            ZapsatRC("SKLAD_CIS_ProduktoveSkupiny", SloupecRC(Level), ID, value)
        End Set
    End Property

    Public Shared WriteOnly Property RCRule_Podskupina(ByVal ID As Integer, ByVal Level As Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel) As Integer
        Set(value As Integer)
            ' This writes the same table as RCRule_Skupina, because subgroups sit in
            ' SKLAD_CIS_ProduktoveSkupiny beside groups; the ID alone picks the row.
            ZapsatRC("SKLAD_CIS_ProduktoveSkupiny", SloupecRC(Level), ID, value)
        End Set
    End Property

    Public Shared WriteOnly Property RCRule_Sortiment(ByVal ID As Integer, ByVal Level As Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel) As Integer
        Set(value As Integer)
            ZapsatRC("SKLAD_CIS_Sortimenty", SloupecRC(Level), ID, value)
        End Set
    End Property

    Public Shared WriteOnly Property UseRC_Skupina(ByVal ID As Integer) As CheckState
        Set(value As CheckState)
            ' CInt stores the CheckState number (Unchecked 0, Checked 1, Indeterminate 2), so the
            ' indeterminate state is kept as 2.
            ZapsatRC("SKLAD_CIS_ProduktoveSkupiny", "UseRC", ID, CInt(value))
        End Set
    End Property

    Public Shared WriteOnly Property UseRC_Podskupina(ByVal ID As Integer) As CheckState
        Set(value As CheckState)
            ZapsatRC("SKLAD_CIS_ProduktoveSkupiny", "UseRC", ID, CInt(value))
        End Set
    End Property

    Public Shared WriteOnly Property UseRC_Sortiment(ByVal ID As Integer) As CheckState
        Set(value As CheckState)
            ZapsatRC("SKLAD_CIS_Sortimenty", "UseRC", ID, CInt(value))
        End Set
    End Property
End Class
End Namespace
