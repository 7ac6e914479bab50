Namespace NETCore.Produkty
''' <summary>
''' Produkty (SKLAD_Produkty): udaje drzi Core.Shared.NETCore.Produkty.Produkt (038).
''' </summary>
Public Class Produkt
    Inherits Core.[Shared].NETCore.Produkty.Produkt

    Private Shared iInterface As IxlezaInterface_Produkty = Nothing

    ''' <summary>Rozhrani produktu, ktere pri startu preda MapClasses.</summary>
    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Produkty)
        iInterface = Value
    End Sub

    Public Shared ReadOnly Property GetNew As IxlezaInterface_Produkty
        Get
            Return iInterface
        End Get
    End Property

    ''' <summary>Kod (skladove cislo) produktu, SKLAD_Produkty.Kod_Zbozi; "" kdyz neni.</summary>
    Public Shared ReadOnly Property KodProduktu(ByVal IDProdukt As Integer) As String
        Get
            Dim cm As New SqlCommand("SELECT Kod_Zbozi FROM SKLAD_Produkty WHERE ID=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@ID", IDProdukt)
                Return Trim(cm.ExecuteScalar & "")
            Finally
                Database.Close(cm)
            End Try
        End Get
    End Property
End Class
End Namespace
