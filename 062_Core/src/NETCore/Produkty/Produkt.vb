Namespace NETCore.Produkty
''' <summary>
''' Produkty (SKLAD_Produkty): udaje drzi Core.Shared.NETCore.Produkty.Produkt (038).
''' </summary>
Public Class Produkt
    Inherits Core.[Shared].NETCore.Produkty.Produkt

    ''' <summary>Karta produktu ID ma zamek cen (SKLAD_Produkty.Price_Locked = 1).</summary>
    Public Shared ReadOnly Property Price_LockedCen(ByVal ID As Integer) As Boolean
        Get
            Dim cm As New SqlCommand("SELECT isnull(Price_Locked,0) FROM SKLAD_Produkty WHERE ID=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@ID", ID)
                Return Val(cm.ExecuteScalar & "") = 1
            Finally
                Database.Close(cm)
            End Try
        End Get
    End Property

    ''' <summary>True, kdyz se u produktu evidují seriova cisla (SKLAD_Produkty.EvidovatSerioveCisla=1).</summary>
    Public Shared Function EvidovatSerioveCisla(ByVal IDProdukt As Integer) As Boolean
        Dim cm As New SqlCommand("SELECT count(*) FROM SKLAD_Produkty WHERE ID=@ID AND isnull(EvidovatSerioveCisla,0)=1", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", IDProdukt)
            Return CInt(cm.ExecuteScalar) > 0
        Finally
            Database.Close(cm)
        End Try
    End Function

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
