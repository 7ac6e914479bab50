Namespace NETCore.Produkty
''' <summary>
''' Produkty (SKLAD_Produkty): udaje drzi Core.Shared.NETCore.Produkty.Produkt (038).
''' </summary>
Public Class Produkt
    Inherits Core.[Shared].NETCore.Produkty.Produkt
    Private Shared iInterface As IxlezaInterface_Produkt = Nothing
    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Produkt)
        iInterface = Value
    End Sub
    Public Shared ReadOnly Property GetNew As IxlezaInterface_Produkt
        Get
            Return iInterface
        End Get
    End Property
End Class
End Namespace
