Imports System.Data.SqlClient

Namespace NETCore.Banka
''' <summary>
''' Bankovni prikazy (BANKA_Prikazy, BANKA_Prikazy_Polozky): drzi rozhrani, ktere pri startu preda
''' MapClasses (SetNew) a vraci ho (GetInterface); ucet prikazu a odstraneni prikazu.
''' </summary>
Public Class BankovniPrikaz
    Private Shared iInterface As IBankovniPrikaz = Nothing

    Public Shared Sub SetNew(ByVal Value As IBankovniPrikaz)
        iInterface = Value
    End Sub

    Public Shared ReadOnly Property GetInterface As IBankovniPrikaz
        Get
            Return iInterface
        End Get
    End Property

    ''' <summary>Bankovni ucet (ID_Ucet), ze ktereho prikaz plati; -1, kdyz prikaz neni.</summary>
    Public Shared Function IDUcet(ByVal IDPrikaz As Integer) As Integer
        Using cn As SqlConnection = Database.Connection
            Dim cm As New SqlCommand("SELECT ID_Ucet FROM BANKA_Prikazy WHERE ID=@ID", cn)
            cm.Parameters.AddWithValue("@ID", IDPrikaz)
            Dim v As Object = cm.ExecuteScalar()
            If v Is Nothing OrElse IsDBNull(v) Then Return -1
            Return CInt(v)
        End Using
    End Function

    ''' <summary>Odstrani prikaz i s jeho polozkami.</summary>
    Public Shared Function Delete(ByVal IDPrikaz As Integer) As Boolean
        Using cn As SqlConnection = Database.Connection
            Dim cm As New SqlCommand("DELETE FROM BANKA_Prikazy_Polozky WHERE ID_Prikaz=@ID", cn)
            cm.Parameters.AddWithValue("@ID", IDPrikaz)
            cm.ExecuteNonQuery()
            cm.CommandText = "DELETE FROM BANKA_Prikazy WHERE ID=@ID"
            Return cm.ExecuteNonQuery() > 0
        End Using
    End Function
End Class
End Namespace
