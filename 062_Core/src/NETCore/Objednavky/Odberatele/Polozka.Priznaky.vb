' Exposes flags and the e-shop handler of OBJEDNAVKY_Polozky as shared properties keyed by item
' ID. Boolean flags are stored as 1 or 0. Reads go through Hodnota and writes through Zapsat,
' which both build the column name into the SQL text and pass the item as @ID.
Imports System.Data.SqlClient
Namespace NETCore.Objednavky.Odberatele
''' <summary>Priznaky polozky objednavky odberatele, jak je nastavuje seznam polozek objednavky (053).</summary>
Partial Public Class Polozka

    ''' <summary>Polozka se neobjednava u dodavatele (OBJEDNAVKY_Polozky.Neobjednavat).</summary>
    Public Shared Property DoNotOrderItem(ByVal ID As Integer) As Boolean
        Get
            ' A NULL column or a Nothing result becomes an empty string, so Val gives 0 and the
            ' flag reads False.
            Return Val(Hodnota(ID, "Neobjednavat") & "") = 1
        End Get
        Set(ByVal value As Boolean)
            Zapsat(ID, "Neobjednavat", If(value, 1, 0))
        End Set
    End Property

    ''' <summary>Polozka se nerezervuje na sklade (OBJEDNAVKY_Polozky.Nerezervovat).</summary>
    Public Shared Property DoNotReserveItem(ByVal ID As Integer) As Boolean
        Get
            Return Val(Hodnota(ID, "Nerezervovat") & "") = 1
        End Get
        Set(ByVal value As Boolean)
            Zapsat(ID, "Nerezervovat", If(value, 1, 0))
        End Set
    End Property

    ''' <summary>Polozka patri na proformu dodaciho listu (OBJEDNAVKY_Polozky.ProformaDL).</summary>
    Public Shared Property ProformaDelivery(ByVal ID As Integer) As Boolean
        Get
            Return Val(Hodnota(ID, "ProformaDL") & "") = 1
        End Get
        Set(ByVal value As Boolean)
            Zapsat(ID, "ProformaDL", If(value, 1, 0))
        End Set
    End Property

    ''' <summary>Uzivatel, ktery polozku z e-shopu prevzal k vyrizeni (OBJEDNAVKY_Polozky.IDResitel; -1 nikdo).</summary>
    Public Shared Property IDResitel(ByVal ID As Integer) As Integer
        Get
            Dim V As Object = Hodnota(ID, "IDResitel")
            ' A Nothing result and a NULL column both mean no handler, -1; otherwise the stored
            ' user ID is returned.
            Return If(V Is Nothing OrElse IsDBNull(V), -1, CInt(V))
        End Get
        Set(ByVal value As Integer)
            ' Writing -1 stores -1 rather than NULL, and the getter reads both the same way.
            Zapsat(ID, "IDResitel", value)
        End Set
    End Property

    ''' <summary>
    ''' Friend, so the other Polozka parts can read a column. Sloupec goes into the SQL as written,
    ''' and the callers shown pass fixed column names.
    ''' </summary>
    Friend Shared Function Hodnota(ByVal ID As Integer, ByVal Sloupec As String) As Object
        Return Database.Scalar("SELECT " & Sloupec & " FROM OBJEDNAVKY_Polozky WHERE ID=@ID", "@ID", ID)
    End Function

    Private Shared Sub Zapsat(ByVal ID As Integer, ByVal Sloupec As String, ByVal Hodnota As Integer)
        Database.Execute("UPDATE OBJEDNAVKY_Polozky SET " & Sloupec & "=@H WHERE ID=@ID", "@H", Hodnota, "@ID", ID)
    End Sub
End Class
End Namespace
