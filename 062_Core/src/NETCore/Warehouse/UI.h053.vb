Namespace NETCore.Warehouse
Partial Public Class UI
    ''' <summary>ID vsech skladu (PROVOZOVNY_CIS_Sklady) podle cisla skladu.</summary>
    Public Shared ReadOnly Property ListOfWarehouse As List(Of Integer)
        Get
            Dim r As New List(Of Integer)
            Dim cm As New SqlCommand("SELECT ID FROM PROVOZOVNY_CIS_Sklady ORDER BY Number, ID", Database.Connection)
            Dim rd As SqlDataReader = Nothing
            Try
                rd = cm.ExecuteReader
                While rd.Read
                    r.Add(CInt(rd("ID")))
                End While
            Finally
                Database.Close(rd, cm)
            End Try
            Return r
        End Get
    End Property
End Class
End Namespace
