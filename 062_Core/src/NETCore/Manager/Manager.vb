Namespace NETCore.Manager
''' <summary>
''' Drzi rozhrani manazera zakazniku (016), ktere pri startu preda MapClasses (SetNew), a vraci ho (GetNew, GetInterface).
''' </summary>
Public Class Manager
    Private Shared iInterface As IxlezaInterface_Manager = Nothing

    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Manager)
        iInterface = Value
    End Sub

    Public Shared Function GetInterface() As IxlezaInterface_Manager
        Return iInterface
    End Function
End Class
End Namespace
