Namespace NETCore.Produkty
''' <summary>
''' Produkty (SKLAD_Produkty): udaje drzi Core.Shared.NETCore.Produkty.Produkt (038).
''' </summary>
Public Class Produkt
    Inherits Core.[Shared].NETCore.Produkty.Produkt

    Private Shared iInterface As IxlezaInterface_Produkty = Nothing

    ''' <summary>Rozhrani produktu, ktere pri startu preda MapClasses.</summary>
    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Produkty)
        iInterface = Value
    End Sub

    Public Shared ReadOnly Property GetNew As IxlezaInterface_Produkty
        Get
            Return iInterface
        End Get
    End Property
End Class
End Namespace
