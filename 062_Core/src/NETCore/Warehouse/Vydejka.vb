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
End Class
End Namespace
