''' <summary>
''' Shows the prices, margin and stock levels of one catalog item in labels, or hides the table tlb1
''' and shows lblNoInSystem when there is no valid item. Assigning ItemValue stores the item and at
''' once calls Init, which recomputes every label from the item's price and stock data. ViewMarze
''' shows or hides the margin value and its caption together.
''' </summary>
Public Class ctlGridPriceInfo
    ''' <summary>
    ''' The getter reads only lblMarze, so it is accurate only while the setter keeps both labels in
    ''' step.
    ''' </summary>
    Public Property ViewMarze() As Boolean
        Get
            Return lblMarze.Visible
        End Get
        Set(ByVal value As Boolean)
            Me.lblMarze.Visible = value
            Me.lblmarzeLabel.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' This default gives ItemValue an item before any assignment, but Init never runs for it, so
    ''' the labels keep their designer values until the first set.
    ''' </summary>
    Private iItem As New InterfaceDefinition.RALMETEC.WebCatalogItem(New InterfaceDefinition.RALMETEC.CatalogItem, InterfaceDefinition.RALMETEC.WebCatalogItem.WebCatalogItemSourceType.SearcherGrid)
    Public Property ItemValue() As InterfaceDefinition.RALMETEC.WebCatalogItem
        Get
            Return iItem
        End Get
        Set(ByVal value As InterfaceDefinition.RALMETEC.WebCatalogItem)
            iItem = value
            ' Assigning Nothing is stored as is, and Init then hides the table.
            Call Init(value)
        End Set
    End Property

    Private Sub Init(ByVal item As InterfaceDefinition.RALMETEC.WebCatalogItem)
        If Not item Is Nothing Then
            If item.CatalogItem.Valid Then
                ' Without a positive IDProdukt the label texts are cleared while the table is still
                ' shown.
                If item.CatalogItemDetail.IDProdukt > 0 Then
                    Me.lblMOCBezDPH.Text = Format(item.CatalogItemDetail.Cena.CenaPultova, "# ### ##0.00")
                    ' The price with tax is the net price times (1 + rate/100). For example, 100
                    ' at a rate of 21 gives 121.
                    Me.lblMOCsDPH.Text = Format(item.CatalogItemDetail.Cena.CenaPultova * (1 + item.CatalogItem.DPHSazba / 100), "# ### ##0.00")
                    Me.lblPCBezDPH.Text = Format(item.CatalogItemDetail.Cena.CenaProdejni, "# ### ##0.00")
                    Me.lblPCsDPH.Text = Format(item.CatalogItemDetail.Cena.CenaProdejni * (1 + item.CatalogItem.DPHSazba / 100), "# ### ##0.00")
                    Me.lblSkladem.Text = Format(item.CatalogItem.StavySkladu.Sklad_Hlavni_Dispozice, "#0.00")
                    Me.lblSklademDodavatel.Text = Format(item.CatalogItem.StavySkladu.Sklad_Dodavatel_Dispozice, "#0.00")
                    If (item.CatalogItemDetail.Cena.CenaNakupni > 0) Then
                        ' The margin is a percentage of the purchase price. For example, a
                        ' purchase price of 80 and a selling price of 100 gives 100/80*20 = 25.0
                        ' %. The guard above avoids division by zero.
                        Me.lblMarze.Text = Format(100 / item.CatalogItemDetail.Cena.CenaNakupni * (item.CatalogItemDetail.Cena.CenaProdejni - item.CatalogItemDetail.Cena.CenaNakupni), "#0.0") & " %"
                    Else
                        Me.lblMarze.Text = "?"
                    End If

                    ' Stock above zero gets the available icon in bold, while zero or negative
                    ' stock gets the unavailable icon in normal weight.
                    If item.CatalogItem.StavySkladu.Sklad_Hlavni_Dispozice > 0 Then
                        Me.lblSkladem.Appearance.Image = My.Resources.avail
                        Me.lblSkladem.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    Else
                        Me.lblSkladem.Appearance.Image = My.Resources.notavail
                        Me.lblSkladem.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                    End If

                    If item.CatalogItem.StavySkladu.Sklad_Dodavatel_Dispozice > 0 Then
                        Me.lblSklademDodavatel.Appearance.Image = My.Resources.avail
                        Me.lblSklademDodavatel.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    Else
                        Me.lblSklademDodavatel.Appearance.Image = My.Resources.notavail
                        Me.lblSklademDodavatel.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                    End If
                Else
                    Me.lblMOCBezDPH.Text = String.Empty
                    Me.lblMOCsDPH.Text = String.Empty
                    Me.lblPCBezDPH.Text = String.Empty
                    Me.lblPCsDPH.Text = String.Empty
                    Me.lblSkladem.Text = String.Empty
                    Me.lblSklademDodavatel.Text = String.Empty
                    Me.lblMarze.Text = String.Empty
                    Me.tlb1.Visible = True
                    Me.lblNoInSystem.Visible = False
                End If

                ' This runs after both branches, so the table is shown whenever the item is valid,
                ' even when its texts were just cleared.
                Me.tlb1.Visible = True
                Me.lblNoInSystem.Visible = False
            Else
                ' The label texts are not cleared here, so old values stay hidden in the table.
                Me.tlb1.Visible = False
                Me.lblNoInSystem.Visible = True
            End If
        Else
            Me.tlb1.Visible = False
            Me.lblNoInSystem.Visible = True
        End If
    End Sub

    Private Sub tlb1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tlb1.Paint

    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so nothing shown here calls it.
    ''' </summary>
    Private Sub UltraButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
