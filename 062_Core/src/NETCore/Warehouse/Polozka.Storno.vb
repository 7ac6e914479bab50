' Gets and sets the storno links of a document item in DOKLADY_Polozky, which are ID_Storno and
' ID_StornoItem. Reads go through HodnotaSloupce, which maps NULL to -1. Writes reuse
' ZapsatSloupec from another part of this partial class.
Imports System.Data.SqlClient
Namespace NETCore.Warehouse
Partial Public Class Polozka

    ''' <summary>Storno vydeje (052 frmPrehledProdeje): doklad storna polozky (DOKLADY_Polozky.ID_Storno); -1 bez storna.</summary>
    Public Shared Property IDStorno(ByVal ID As Integer) As Integer
        Get
            ' A NULL column reads as -1. A missing row gives Nothing, which & "" and Val turn into
            ' 0, not -1.
            Return CInt(Val(HodnotaSloupce("ID_Storno", ID) & ""))
        End Get
        Set(ByVal value As Integer)
            ZapsatSloupec(ID, "ID_Storno", value)
        End Set
    End Property

    ''' <summary>Polozka, s niz je polozka svazana stornem vydeje (DOKLADY_Polozky.ID_StornoItem).</summary>
    Public Shared Property IDStornoItem(ByVal ID As Integer) As Integer
        Get
            Return CInt(Val(HodnotaSloupce("ID_StornoItem", ID) & ""))
        End Get
        Set(ByVal value As Integer)
            ZapsatSloupec(ID, "ID_StornoItem", value)
        End Set
    End Property

    Private Shared Function HodnotaSloupce(ByVal Sloupec As String, ByVal ID As Integer) As Object
        ' The column name is concatenated into the SQL text, and only the ID is a parameter.
        Return Database.Scalar("SELECT isnull(" & Sloupec & ",-1) FROM DOKLADY_Polozky WHERE ID=@ID", "@ID", ID)
    End Function

End Class
End Namespace
