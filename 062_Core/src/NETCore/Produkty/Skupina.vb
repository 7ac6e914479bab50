Namespace NETCore.Produkty
''' <summary>
''' Skupiny zbozi (SKLAD_Produkty): udaje drzi Core.Shared.NETCore.Produkty.Skupina (038).
''' </summary>
Public Class Skupina
    Inherits Core.[Shared].NETCore.Produkty.Skupina

    ''' <summary>Rozhrani skupin zbozi (022 PCLSkupiny), ktere pri startu preda MapClasses.</summary>
    Private Shared iInterface As Core.[Shared].NETCore.Produkty.IxlezaInterface_Skupina = Nothing

    Public Shared Sub SetNew(ByVal Value As Core.[Shared].NETCore.Produkty.IxlezaInterface_Skupina)
        iInterface = Value
    End Sub

    Public Shared ReadOnly Property GetNew As Core.[Shared].NETCore.Produkty.IxlezaInterface_Skupina
        Get
            Return iInterface
        End Get
    End Property
End Class
End Namespace
