Namespace NETCore.Ceny
Partial Public Class UI
    Private Shared iInterface As IxlezaInterface_SpravaCen = Nothing

    ''' <summary>Rozhrani casti Ceny, ktere program pri startu preda.</summary>
    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_SpravaCen)
        iInterface = Value
    End Sub

    Public Shared ReadOnly Property GetInterface As IxlezaInterface_SpravaCen
        Get
            Return iInterface
        End Get
    End Property
End Class
End Namespace
