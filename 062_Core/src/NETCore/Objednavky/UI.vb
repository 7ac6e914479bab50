Namespace NETCore.Objednavky
''' <summary>
''' Seznamy objednavek pro ostatni casti; rozhrani preda program pri startu (MapClasses).
''' </summary>
Public Class UI

    Private Shared iInterface As IxlezaInterface_UI = Nothing

    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_UI)
        iInterface = Value
    End Sub

    Public Shared Function GetNew() As IxlezaInterface_UI
        Return iInterface
    End Function

End Class
End Namespace
