Namespace NETCore.Warehouse.SkladoveKarty
''' <summary>
''' Drzi rozhrani skladovych skupin, ktere pri startu preda MapClasses (SetNew), a vraci ho (GetNew).
''' </summary>
Public Class Skupina
    Private Shared iInterface As IxlezaInterface_Skupina = Nothing

    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Skupina)
        iInterface = Value
    End Sub

    Public Shared ReadOnly Property GetNew As IxlezaInterface_Skupina
        Get
            Return iInterface
        End Get
    End Property
End Class
End Namespace
