Imports System.Data.SqlClient

Namespace NETCore.Produkty
Partial Public Class UI

    ''' <summary>Typ karty (SKLAD_Produkty.ID_Typ): skupina, sluzba...; bez radku _unknown.</summary>
    Public Shared Function Typ(ByVal ID As Integer) As Enums.TypKarty
        Dim o As Object = Database.Scalar("SELECT isnull(ID_Typ,-1) FROM SKLAD_Produkty WHERE ID=@ID", "@ID", ID)
        Return If(o Is Nothing OrElse IsDBNull(o), Enums.TypKarty._unknown, CType(CInt(o), Enums.TypKarty))
    End Function

    ''' <summary>Karta ID je produkt pod skupinou (SKLAD_Produkty.ID_Parent), ne karta skupiny.</summary>
    Public Shared Function IsSubProduct(ByVal ID As Integer) As Boolean
        Return Val(Database.Scalar("SELECT isnull(ID_Parent,-1) FROM SKLAD_Produkty WHERE ID=@ID", "@ID", ID) & "") > 0
    End Function

    ''' <summary>Zkopiruje cislo a znacku karty ID do schranky.</summary>
    Public Shared Sub Copy(ByVal ID As Integer)
        Clipboard.SetText(Trim(Database.Scalar("SELECT isnull(Kod_Zbozi,'') + ' ' + isnull(TecDoc_BrandName,'') FROM SKLAD_Produkty WHERE ID=@ID", "@ID", ID) & "") & " ")
    End Sub

End Class
End Namespace
