Namespace NETCore.Warehouse
''' <summary>
''' Drzi rozhrani vydejek, ktere pri startu preda MapClasses (SetNew), a vraci ho (GetNew).
''' </summary>
Public Class Vydejka
    Private Shared iInterface As IxlezaInterface_Vydejky = Nothing

    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Vydejky)
        iInterface = Value
    End Sub

    Public Shared ReadOnly Property GetNew As IxlezaInterface_Vydejky
        Get
            Return iInterface
        End Get
    End Property

    ''' <summary>Cizí měna výdejky (DOKLADY_Prijemky.ID_Mena_Cizi), 0 když žádná.</summary>
    Public Shared Function IDMenaCizi(ByVal ID As Integer) As Integer
        Dim cm As New SqlClient.SqlCommand("SELECT isnull(ID_Mena_Cizi, 0) FROM DOKLADY_Prijemky WHERE ID=@ID", Core.NETCore.Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            Return CInt(Val(cm.ExecuteScalar & ""))
        Finally
            Core.NETCore.Database.Close(cm)
        End Try
    End Function

    ''' <summary>Číslo výdejky (DOKLADY_Prijemky.Cislo).</summary>
    Public Shared Function Cislo(ByVal ID As Integer) As String
        Dim cm As New SqlClient.SqlCommand("SELECT Cislo FROM DOKLADY_Prijemky WHERE ID=@ID", Core.NETCore.Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            Return Trim(cm.ExecuteScalar & "")
        Finally
            Core.NETCore.Database.Close(cm)
        End Try
    End Function
End Class
End Namespace
