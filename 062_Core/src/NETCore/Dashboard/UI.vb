Namespace NETCore.Dashboard
''' <summary>
''' Drzi rozhrani dashboardu, ktere pri startu preda MapClasses (SetNew), a vraci ho (GetNew).
''' </summary>
Public Class UI
    Private Shared iInterface As IDashboardUI = Nothing

    Public Shared Sub SetNew(ByVal Value As IDashboardUI)
        iInterface = Value
    End Sub

    Public Shared ReadOnly Property GetInterface As IDashboardUI
        Get
            Return iInterface
        End Get
    End Property
End Class
End Namespace
