Namespace NETCore.Logistics
''' <summary>
''' Drzi tridu logistiky, kterou pri startu preda MapClasses (SetNew), a vraci ji (GetNew).
''' </summary>
Public Class Logistics
    Private Shared iLogistics As ILogistics = Nothing

    Public Shared Sub SetNew(ByVal Value As ILogistics)
        iLogistics = Value
    End Sub

    Public Shared Function GetNew() As ILogistics
        Return iLogistics
    End Function
End Class
End Namespace
