''' <summary>
''' Loads a partner's alternative stock and back-order settings into the form and writes them back.
''' LoadConfiguration must run first, because it stores the partner ID that SaveOrderConfigForm
''' writes to; before that the ID is -1.
''' </summary>
Public Class ctlOrderConfigPersonalFast

    Private iIDPartner As Integer = -1

#Region "Public metody"

    Public Sub LoadConfiguration(ByVal IDPartner As Integer)
        iIDPartner = IDPartner
        ' The stock list preselects the partner's stored alternative stock ID.
        Core.NETCore.Warehouse.UI.SeznamSkladu(Me.cboStrediskoAlternativa, New Core.NETCore.Warehouse.UI.WarehouseListOptions With {.SelectID = Core.NETCore.Partneri.Partner.CustomOrder_PersonalFastIDAlternativeStock(iIDPartner), .JenHlavni = True})
        chkBackOrder.Checked = Core.NETCore.Partneri.Partner.CustomOrder_PersonalFastTakeBO(iIDPartner)
        SetTlacitka()
    End Sub

    Public Sub SaveOrderConfigForm()
        Try
            ' If no stock is selected or this write fails, the exception goes to the error
            ' handler, so the back-order flag below is not saved either.
            Core.NETCore.Partneri.Partner.CustomOrder_PersonalFastIDAlternativeStock(iIDPartner) = CInt(cboStrediskoAlternativa.SelectedItem.DataValue)
            Core.NETCore.Partneri.Partner.CustomOrder_PersonalFastTakeBO(iIDPartner) = chkBackOrder.Checked
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
#End Region

#Region "Vnitřní"

    Private Sub SetTlacitka()

    End Sub

#End Region

End Class
