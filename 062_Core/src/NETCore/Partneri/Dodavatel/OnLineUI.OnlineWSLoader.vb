Namespace NETCore.Partneri.Dodavatel.OnLine
Partial Public Class UI
    ''' <summary>
    ''' Dostupnost skupiny zbozi u dodavatele pres jeho on-line sluzbu (OnlineWSController s nastavenim
    ''' dodavatele pro stredisko relace), zapsana do bunky mrizky, jakmile sluzba odpovi. Dotaz bezi na
    ''' pozadi; kod dodavatele je Kod_Zbozi jeho produktu ve skupine. Bez odpovedi (chyba, sluzba
    ''' dotaz neumi) bunka zustava, jak byla. Do seznamu nahrad (022 ctlReplacing) se s JenSkladem
    ''' nulova zasoba nezapise.
    ''' </summary>
    Public Class OnlineWSLoader
        Private ReadOnly iZapsat As Action(Of Double)
        Private ReadOnly iContext As Threading.SynchronizationContext
        Private WithEvents iController As OnlineWSController

        Public Sub New(ByVal Cell As Infragistics.Win.UltraWinGrid.UltraGridCell, ByVal IDDodavatel As Integer, ByVal WSType As Integer, ByVal IDSkupina As Integer)
            Me.New(Sub(q) Cell.Value = q, IDDodavatel, WSType, IDSkupina)
        End Sub

        Public Sub New(ByVal Bunka As Infragistics.Win.UltraWinListView.UltraListViewSubItem, ByVal IDDodavatel As Integer, ByVal Typ As Suppliers, ByVal IDSkupina As Integer, ByVal JenSkladem As Boolean)
            Me.New(Sub(q) If q > 0 OrElse Not JenSkladem Then Bunka.Value = q, IDDodavatel, CInt(Typ), IDSkupina)
        End Sub

        Private Sub New(ByVal Zapsat As Action(Of Double), ByVal IDDodavatel As Integer, ByVal WSType As Integer, ByVal IDSkupina As Integer)
            iZapsat = Zapsat
            iContext = Threading.SynchronizationContext.Current
            Dim Kod As String = ""
            Kod = Trim(Database.Scalar("SELECT TOP 1 Kod_Zbozi FROM SKLAD_Produkty WHERE ID_Parent=@S AND ID_Dodavatel=@D", "@S", IDSkupina, "@D", IDDodavatel) & "")
            If Kod = "" Then Exit Sub
            iController = New OnlineWSController(CType(WSType, Suppliers), Dodavatel.OnlineWSConfiguration(IDDodavatel, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko))
            iController.GetItemsAsync(New List(Of wsStateRequestItem) From {New wsStateRequestItem(IDSkupina, "", Kod, "")})
        End Sub

        Private Sub iController_AsyncLoadEnd(ByVal r As wsStateResponse) Handles iController.AsyncLoadEnd
            If r.ResponseState <> wsStateResponse.ResponseStates.OK OrElse r.Items.Count = 0 Then Exit Sub
            Dim Qty As Double = r.Items(0).Qty
            If iContext IsNot Nothing Then
                iContext.Post(Sub() iZapsat(Qty), Nothing)
            Else
                iZapsat(Qty)
            End If
        End Sub
    End Class
End Class
End Namespace
