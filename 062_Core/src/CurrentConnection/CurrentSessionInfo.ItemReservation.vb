Namespace CurrentConnection
Partial Public Class CurrentSessionInfo
    ''' <summary>Zapise rezervaci polozky IDPolozka prijateho dokladu IDDoklad za tuto relaci (Doklad.ItemReservationInfoSave).</summary>
    Public Sub ItemReservationInfoSave(ByVal IDDoklad As Integer, ByVal IDPolozka As Integer, ByVal IDSkupina As Integer)
        NETCore.Doklady.Prijate.Doklad.ItemReservationInfoSave(Me, IDDoklad, IDPolozka, IDSkupina)
    End Sub
End Class
End Namespace
