Namespace NETCore.Doklady.Vydane
''' <summary>
''' Vydane doklady (DOKLADY) podle ID.
''' </summary>
Public Class Doklad
    Private Shared iInterface As IxlezaInterface_Doklady = Nothing

    ''' <summary>Rozhrani vydanych dokladu, ktere pri startu preda MapClasses.</summary>
    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Doklady)
        iInterface = Value
    End Sub

    Public Shared ReadOnly Property GetNew As IxlezaInterface_Doklady
        Get
            Return iInterface
        End Get
    End Property

    ''' <summary>Doprava dokladu (DOKLADY.ID_Doprava); doklad bez dopravy nebo neexistujici da -1.</summary>
    Public Shared ReadOnly Property IDDoprava(ByVal ID As Integer) As Integer
        Get
            Dim cm As New SqlCommand("SELECT ID_Doprava FROM DOKLADY WHERE ID=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@ID", ID)
                Dim r As Object = cm.ExecuteScalar
                Return If(r Is Nothing OrElse IsDBNull(r), -1, CInt(r))
            Finally
                Database.Close(cm)
            End Try
        End Get
    End Property
End Class
End Namespace
