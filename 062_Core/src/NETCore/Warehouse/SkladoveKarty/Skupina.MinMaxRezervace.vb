' Read-only group figures: the warehouse-specific minimum and maximum from the group's
' SKLAD_Produkty_MinMax row, read through MinMaxHodnota, and the reserved quantity of the group's
' cards across all warehouses.
Imports System.Data.SqlClient

Namespace NETCore.Warehouse.SkladoveKarty
Partial Public Class Skupina
    ''' <summary>Minimum produktu skupiny IDSkupina ve skladu IDSklad (SKLAD_Produkty_MinMax.MJ_MinSpecific).</summary>
    Public Shared ReadOnly Property MinimumSpecific(ByVal IDSkupina As Integer, ByVal IDSklad As Integer) As Double
        Get
            Return Database.cSysnum(MinMaxHodnota("MJ_MinSpecific", IDSkupina, IDSklad) & "")
        End Get
    End Property

    ''' <summary>Maximum produktu skupiny IDSkupina ve skladu IDSklad (SKLAD_Produkty_MinMax.MJ_MaxSpecific).</summary>
    Public Shared ReadOnly Property MaximumSpecific(ByVal IDSkupina As Integer, ByVal IDSklad As Integer) As Double
        Get
            Return Database.cSysnum(MinMaxHodnota("MJ_MaxSpecific", IDSkupina, IDSklad) & "")
        End Get
    End Property

    ''' <summary>Rezervovane mnozstvi produktu skupiny IDSkupina ve vsech skladech.</summary>
    Public Shared Function MJRezervace(ByVal IDSkupina As Integer) As Double
        ' No warehouse filter, unlike MJRezervace(IDSkupina, IDSklad); only cards of products
        ' whose ID_Parent is the group count, so 2 reserved in warehouse 1 and 5 in warehouse 3
        ' give 7.
        Dim cm As New SqlCommand("SELECT sum(isnull(SKLAD_Karty.MJ_Rezervace,0)) FROM SKLAD_Karty JOIN SKLAD_Produkty ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt " &
                                 "WHERE SKLAD_Produkty.ID_Parent=@Skupina", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Skupina", IDSkupina)
            ' A sum over no rows is NULL and reaches cSysnum as empty text.
            Return Database.cSysnum(cm.ExecuteScalar & "")
        Finally
            Database.Close(cm)
        End Try
    End Function
End Class
End Namespace
