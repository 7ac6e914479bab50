Namespace NETCore.Objednavky.Odberatele
''' <summary>
''' Objednavky odberatelu: zakladani a prevody drzi Core.Shared.Objednavky.Odberatele.Objednavka
''' (038), tato trida je dedi a pridava rozhrani casti Objednavky (SetNew/GetInterface).
''' </summary>
Partial Public Class Objednavka
    Inherits Core.[Shared].Objednavky.Odberatele.Objednavka

    Private Shared iInterface As IxlezaInterface_Objednavky = Nothing

    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Objednavky)
        iInterface = Value
    End Sub

    Public Shared Function GetInterface() As IxlezaInterface_Objednavky
        Return iInterface
    End Function
End Class
End Namespace
