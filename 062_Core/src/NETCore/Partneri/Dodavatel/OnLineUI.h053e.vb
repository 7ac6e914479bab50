Namespace NETCore.Partneri.Dodavatel.OnLine
Partial Public Class UI
    ''' <summary>
    ''' Dostupnost skupiny zbozi u dodavatele pres jeho on-line sluzbu (OnlineWSController s nastavenim
    ''' dodavatele pro stredisko relace), zapsana do bunky mrizky, jakmile sluzba odpovi. Dotaz bezi na
    ''' pozadi; kod dodavatele je Kod_Zbozi jeho produktu ve skupine. Bez odpovedi (chyba, sluzba
    ''' dotaz neumi) bunka zustava, jak byla.
    ''' </summary>
    Public Class OnlineWSLoader
        Private ReadOnly iCell As Infragistics.Win.UltraWinGrid.UltraGridCell
        Private ReadOnly iContext As Threading.SynchronizationContext
        Private WithEvents iController As OnlineWSController

        Public Sub New(ByVal Cell As Infragistics.Win.UltraWinGrid.UltraGridCell, ByVal IDDodavatel As Integer, ByVal WSType As Integer, ByVal IDSkupina As Integer)
            iCell = Cell
            iContext = Threading.SynchronizationContext.Current
            Dim Kod As String = ""
            Dim cm As New SqlCommand("SELECT TOP 1 Kod_Zbozi FROM SKLAD_Produkty WHERE ID_Parent=@S AND ID_Dodavatel=@D", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@S", IDSkupina)
                cm.Parameters.AddWithValue("@D", IDDodavatel)
                Kod = Trim(cm.ExecuteScalar() & "")
            Finally
                Database.Close(cm)
            End Try
            If Kod = "" Then Exit Sub
            iController = New OnlineWSController(CType(WSType, Suppliers), Dodavatel.OnlineWSConfiguration(IDDodavatel, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko))
            iController.GetItemsAsync(New List(Of wsStateRequestItem) From {New wsStateRequestItem(IDSkupina, "", Kod, "")})
        End Sub

        Private Sub iController_AsyncLoadEnd(ByVal r As wsStateResponse) Handles iController.AsyncLoadEnd
            If r.ResponseState <> wsStateResponse.ResponseStates.OK OrElse r.Items.Count = 0 Then Exit Sub
            Dim Qty As Double = r.Items(0).Qty
            If iContext IsNot Nothing Then
                iContext.Post(Sub() iCell.Value = Qty, Nothing)
            Else
                iCell.Value = Qty
            End If
        End Sub
    End Class
End Class
End Namespace
