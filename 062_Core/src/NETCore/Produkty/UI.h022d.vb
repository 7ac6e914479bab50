Imports System.Data.SqlClient

Namespace NETCore.Produkty
Partial Public Class UI

    ''' <summary>Typ karty (SKLAD_Produkty.ID_Typ): skupina, sluzba...; bez radku _unknown.</summary>
    Public Shared Function Typ(ByVal ID As Integer) As Enums.TypKarty
        Dim cm As New SqlCommand("SELECT isnull(ID_Typ,-1) FROM SKLAD_Produkty WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            Dim o As Object = cm.ExecuteScalar
            Return If(o Is Nothing OrElse IsDBNull(o), Enums.TypKarty._unknown, CType(CInt(o), Enums.TypKarty))
        Finally
            Database.Close(cm)
        End Try
    End Function

    ''' <summary>Karta ID je produkt pod skupinou (SKLAD_Produkty.ID_Parent), ne karta skupiny.</summary>
    Public Shared Function IsSubProduct(ByVal ID As Integer) As Boolean
        Dim cm As New SqlCommand("SELECT isnull(ID_Parent,-1) FROM SKLAD_Produkty WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            Return Val(cm.ExecuteScalar & "") > 0
        Finally
            Database.Close(cm)
        End Try
    End Function

    ''' <summary>Zkopiruje cislo a znacku karty ID do schranky.</summary>
    Public Shared Sub Copy(ByVal ID As Integer)
        Dim cm As New SqlCommand("SELECT isnull(Kod_Zbozi,'') + ' ' + isnull(TecDoc_BrandName,'') FROM SKLAD_Produkty WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            Clipboard.SetText(Trim(cm.ExecuteScalar & "") & " ")
        Finally
            Database.Close(cm)
        End Try
    End Sub

End Class
End Namespace
