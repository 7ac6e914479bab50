Namespace NETCore.Produkty
''' <summary>
''' Nazvy urovni struktury skladu: skupiny a podskupiny drzi Core.Shared.NETCore.Produkty.Struktura
''' (038); sortiment je radek SKLAD_CIS_ProduktoveSkupiny jako ony.
''' </summary>
Public Class Struktura
    Inherits Core.[Shared].NETCore.Produkty.Struktura

    ''' <summary>Nazev sortimentu (SKLAD_CIS_ProduktoveSkupiny.Nazev); "" kdyz neni.</summary>
    Public Shared ReadOnly Property NazevSortimentu(ByVal IDSortiment As Integer) As String
        Get
            Dim cm As New SqlCommand("SELECT Nazev FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@ID", IDSortiment)
                Return Trim(cm.ExecuteScalar & "")
            Finally
                Database.Close(cm)
            End Try
        End Get
    End Property
End Class
End Namespace
