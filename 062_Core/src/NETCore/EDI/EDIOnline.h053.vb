Namespace NETCore.EDI
''' <summary>
''' On-line vymena se dodavateli, jak ji volaji objednavky (053): rozhrani casti EDI (023 PCL), ktere
''' program pri startu preda (MapClasses: EDIOnline.SetNew).
''' </summary>
Public Interface IEDI
    ''' <summary>Odesle objednavku OrderID dodavateli IDSupplier jeho on-line sluzbou.</summary>
    Function OnlineExportOrder(ByVal Parent As Ixleza.Controls.IForm, ByVal OrderID As Integer, ByVal IDSupplier As Integer) As Boolean
End Interface

Partial Public Class EDIOnline
    Private Shared iInterface As IEDI = Nothing

    Public Shared Sub SetNew(ByVal Value As IEDI)
        iInterface = Value
    End Sub

    Public Shared Function GetInterface() As IEDI
        Return iInterface
    End Function
End Class
End Namespace
