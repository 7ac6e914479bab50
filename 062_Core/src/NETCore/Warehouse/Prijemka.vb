Namespace NETCore.Warehouse
''' <summary>
''' Drzi rozhrani, ktere pri startu preda MapClasses (SetNew), a vraci ho (GetNew).
''' </summary>
Public Class Prijemka
    Private Shared iInterface As IxlezaInterface_Prijemky = Nothing

    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Prijemky)
        iInterface = Value
    End Sub

    Public Shared ReadOnly Property GetNew As IxlezaInterface_Prijemky
        Get
            Return iInterface
        End Get
    End Property
End Class
End Namespace
