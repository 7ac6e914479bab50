Namespace NETCore.Warehouse.SkladoveKarty
''' <summary>Skladove karty (SKLAD_Karty): drzi rozhrani, ktere jim preda SetNew.</summary>
Public Class Karta
    Private Shared iInterface As IxlezaInterface_Karta = Nothing
    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Karta)
        iInterface = Value
    End Sub
    Public Shared ReadOnly Property GetNew As IxlezaInterface_Karta
        Get
            Return iInterface
        End Get
    End Property
End Class
End Namespace
