Namespace NETCore.Reklamace
''' <summary>
''' Reklamace: drzi rozhrani, ktere preda MapClasses (Reklamace.SetNew).
''' </summary>
Public Class Reklamace
    Private Shared iInterface As IxlezaInterface_Reklamace = Nothing

    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Reklamace)
        iInterface = Value
    End Sub

    Public Shared ReadOnly Property GetInterface As IxlezaInterface_Reklamace
        Get
            Return iInterface
        End Get
    End Property
End Class
End Namespace
