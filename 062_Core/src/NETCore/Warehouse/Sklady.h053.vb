Namespace NETCore.Warehouse
Partial Public Class Sklady
    ''' <summary>Nazev skladu (bez cisla).</summary>
    Public Shared ReadOnly Property Name(ByVal ID As Integer) As String
        Get
            Return Name(ID, False)
        End Get
    End Property

    ''' <summary>Cislo skladu (PROVOZOVNY_CIS_Sklady.Number); "" kdyz sklad neni.</summary>
    Public Shared ReadOnly Property Number(ByVal ID As Integer) As String
        Get
            Dim cm As New SqlCommand("SELECT Number FROM PROVOZOVNY_CIS_Sklady WHERE ID=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@ID", ID)
                Return Trim(cm.ExecuteScalar() & "")
            Finally
                Database.Close(cm)
            End Try
        End Get
    End Property
End Class
End Namespace
