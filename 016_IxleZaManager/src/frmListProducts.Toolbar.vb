' Handles the toolbar, tabs, buttons and grid events of the product list form, and exposes the row
' picked when the form closes. The ToolClick handler branches on the tool key. Most branches first
' check a numbered access right through OveritOpravneni and stop silently if it is denied, then
' act on the first selected grid row and call Nacist after a successful change. SetTlacitka runs
' on every selection change and enables only the tools whose row data is valid. When the form
' closes with OK, the closing handler copies that row's IDs into the ext properties, which a
' caller reads through IListProducts.
Imports Ixleza.Controls

Partial Public Class frmListProducts
    Inherits NForm
    Implements IListProducts

#Region "Toolbar etc"

#Region "Jen pokud poustim zvne"
    ''' <summary>
    ''' Each branch that uses the grid reads only row 0 of the selection, even when several rows are
    ''' selected. Empty keys such as "mn" and "mn_PopUp" take the click and do nothing.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "mn"   ' Hlavn

            Case "ZmenaNazvu"
                If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(35) Then Exit Sub
                ' ZmenitNazev must return more than zero before the grid is reloaded and
                ' AdditionalInit runs again, so a cancelled rename leaves the form as it is.
                If Core.NETCore.Produkty.Skupina.ZmenitNazev(iIDProdukt) > 0 Then
                    Me.Nacist()
                    AdditionalInit()
                End If

            Case "FastInventaryAdd"
                If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(7802) Then Exit Sub
                ' AndAlso stops before Item(0) when nothing is selected. Appending "" turns an
                ' empty cell into "", and Val gives 0 for that.
                If Grd.Selected.Rows.Count > 0 AndAlso Core.NETCore.Warehouse.Prijemka.GetNew.FastInventaryAdd(Val(Grd.Selected.Rows.Item(0).Cells.Item("IDPodprodukt").Value & "")) Then Nacist()
            Case "FastInventaryRemove"
                If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(7802) Then Exit Sub
                If Grd.Selected.Rows.Count > 0 AndAlso Core.NETCore.Warehouse.Vydejka.GetNew.FastInventaryRemove(Val(Grd.Selected.Rows.Item(0).Cells.Item("IDPodprodukt").Value & "")) Then Nacist()


            Case "mn_SK"    ' Skladov karta
                If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(30) Then Exit Sub
                ' DialogResult is set to Cancel before the form closes, so the closing handler
                ' skips the copy and the ext properties keep their values. The form is hidden
                ' while the stock card view is open.
                Me.DialogResult = DialogResult.Cancel
                Me.Hide()
                Core.NETCore.Warehouse.SkladoveKarty.Skupina.GetNew.Open(iIDProdukt)
                Me.Close()

            Case "mn_SKP"   ' Skladov karta
                If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(30) Then Exit Sub
                ' The selection count is not checked here. SetTlacitka keeps mn_SKP disabled
                ' unless a row is selected and its IDSkladKarta is at least 1. A zero or empty ID
                ' leads to the Else message.
                If Val(Grd.Selected.Rows.Item(0).Cells.Item("IDSkladKarta").Value & "") > 0 Then


                    Me.DialogResult = DialogResult.Cancel

                    Me.Hide()
                    Core.NETCore.Warehouse.SkladoveKarty.Karta.GetNew.Open(Val(Grd.Selected.Rows.Item(0).Cells.Item("IDSkladKarta").Value & ""))
                    ' Cancel is set again after Open returns, so Close runs with Cancel whatever
                    ' the dialog result became while the other view was open.
                    Me.DialogResult = DialogResult.Cancel
                    Me.Close()
                Else
                    UI.MsgboxTranslated(Translator.LocalizedString(394), MsgBoxStyle.Information, Nothing, "")
                End If

            Case "mn_KP"    ' Katalogov pohled
                If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(35) Then Exit Sub
                Me.DialogResult = DialogResult.Cancel

                Me.Hide()
                Core.NETCore.Produkty.Skupina.GetNew.Open(iIDProdukt)

                Me.DialogResult = DialogResult.Cancel
                Me.Close()
            Case "mn_PP"    ' Produktov pohled
                If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(36) Then Exit Sub
                Me.DialogResult = DialogResult.Cancel

                Me.Hide()
                ' The product view opens the selected row's IDPodprodukt, while the catalog view
                ' above opens the group iIDProdukt.
                Core.NETCore.Produkty.Produkt.GetNew.Open(Val(Grd.Selected.Rows.Item(0).Cells.Item("IDPodprodukt").Value & ""))

                Me.DialogResult = DialogResult.Cancel
                Me.Close()
            Case "mn_PopUp"

            Case "mn_Refresh"
                Me.Nacist()    ' Je to proklik stejn polozky

#Region "Podpovdn ceny"
            Case "ZadatPult"
                If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(35) Then Exit Sub
                If Grd.Selected.Rows.Count = 0 Then Exit Sub
                ' The lock message is shown to every user, but only a supervisor goes on to enter
                ' the price.
                If Core.NETCore.Produkty.Skupina.LockedByManager(iIDProdukt) Then
                    UI.MsgboxTranslated("Karta je uzamčena pro editaci. Změny v kartě mohou provádět pouze její manažeři nebo správci.", MsgBoxStyle.Information, Nothing, "")
                    If Not Core.CurrentConnection.mdCurrent.User.IsSupervisor Then Exit Sub
                End If
                ' The InputBox offers "0" by default. Any converted value that is not above zero
                ' ends the branch without a change.
                Dim cena As Double = Core.NETCore.Database.cSysnum(InputBox("Zadejte MOC", "Zadání MOC", "0"))
                If cena > 0 Then ' zmna na vc cen
                    ' The supplier of the selected subproduct decides the target. Without a global
                    ' price policy, the counter price and the proposed prices are set on the
                    ' subproduct. With one, they are set on the whole group iIDProdukt through
                    ' NavrhnoutCenySkupiny. Both paths use iIDArea.
                    If Not Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.GlobalniCenovaPolitika(Core.NETCore.Produkty.Produkt.IDDodavatel(Grd.Selected.Rows.Item(0).Cells.Item("IDPodprodukt").Value)) Then
                        Core.NETCore.Ceny.Prodejni.Produktove.PultovaCena(Grd.Selected.Rows.Item(0).Cells.Item("IDPodprodukt").Value, iIDArea) = cena
                        Core.NETCore.Ceny.Prodejni.Produktove.NavrhnoutCenyProduktu(Grd.Selected.Rows.Item(0).Cells.Item("IDPodprodukt").Value, iIDArea)
                    Else
                        Core.NETCore.Ceny.Prodejni.Produktove.PultovaCena(iIDProdukt, iIDArea) = cena
                        Core.NETCore.Ceny.Prodejni.Produktove.NavrhnoutCenySkupiny(iIDProdukt, iIDArea)
                    End If
                    Me.Nacist()
                End If


            Case "ZadatNakup"
                If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(35) Then Exit Sub
                If Grd.Selected.Rows.Count = 0 Then Exit Sub
                Dim nakup As Double = Core.NETCore.Database.cSysnum(InputBox("Zadejte nákupní cenu", "Zadání nákupní ceny", "0"))
                If nakup > 0 Then
                    ' The purchase price is stored first, then the counter price is proposed with
                    ' factor 1.0, then the remaining product prices are proposed, so each proposal
                    ' runs after the value it follows is in place.
                    Core.NETCore.Ceny.Nakupni.Produktove.NakupniCena(Grd.Selected.Rows.Item(0).Cells.Item("IDPodprodukt").Value) = nakup

                    Core.NETCore.Ceny.Prodejni.Produktove.NavrhnoutPultovouCenuProduktu(Grd.Selected.Rows.Item(0).Cells.Item("IDPodprodukt").Value, 1.0, iIDArea)

                    Core.NETCore.Ceny.Prodejni.Produktove.NavrhnoutCenyProduktu(Grd.Selected.Rows.Item(0).Cells.Item("IDPodprodukt").Value, iIDArea)
                    Call Nacist()
                End If

#End Region
            Case "AddProdukt"
                If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(34) Then Exit Sub
                ' btnAddProdukt_Click has no Handles clause, so in this file it is reached only
                ' from this branch.
                btnAddProdukt_Click(sender, New System.EventArgs)


            Case "PriceInfo"
                If Grd.Selected.Rows.Count = 0 Then Exit Sub
                ' No access right is checked here. This opens the same modal price dialog as
                ' btnVypocetCeny.
                Dim frmPrice As New Core.frmPriceInfo(Grd.Selected.Rows.Item(0).Cells.Item("IDPodprodukt").Value, iIDKontakt, iIDPrijemce)
                frmPrice.ShowDialog()

            Case "PrintStockLabel"
                ' SetTlacitka enables PrintStockLabel only when exactly one row is selected and
                ' its IDSkladKarta is above zero.
                PrintStitek(Val(Grd.Selected.Rows.Item(0).Cells.Item("IDSkladKarta").Value & ""))
            Case "ObjednatNaSklad"
                If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(385) Then Exit Sub

                Dim iIDProduktSklad As Integer
                ' This local copy of the group ID shadows the field of the same name for the rest
                ' of the branch.
                Dim iIDProdukt As Integer = Me.iIDProdukt
                Dim iIDProduktDodavatel As Integer = Grd.SelectedID("IDPodprodukt")


                ' GetID receives the selected subproduct and the session's warehouse, with True as
                ' its third argument. The supplier and that supplier's price list currency follow
                ' from the same subproduct.
                iIDProduktSklad = Core.NETCore.Warehouse.SkladoveKarty.Karta.GetID(iIDProduktDodavatel, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True)
                Dim iDodavatel As Integer = Core.NETCore.Produkty.Produkt.IDDodavatel(iIDProduktDodavatel)
                Dim iMena As Integer = Core.NETCore.Partneri.Partner.IDCurrencyPriceList(iDodavatel)


                ' The order header is created first, using the purchase exchange rate for the
                ' supplier's currency and the tag "SKLAD". Its item is added in the next step.
                Dim iNewOrder As Integer = Core.NETCore.Objednavky.Dodavatele.Objednavka.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iDodavatel, iMena, Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.Nakup, iMena, -1).exRate, "SKLAD")

                Dim iRet As Integer = Core.NETCore.Objednavky.Dodavatele.Objednavka.CreateItem(iDodavatel, iNewOrder, iIDProdukt, iIDProduktSklad)

                ' CreateItem returns -1 when the item is not added. The header is then deleted so
                ' no order is left without items. Otherwise the order is committed and opened with
                ' this form as its owner.
                If iRet = -1 Then
                    Core.NETCore.Objednavky.Dodavatele.Objednavka.GetInterface.Delete(iNewOrder)
                Else
                    Core.NETCore.Objednavky.Dodavatele.Objednavka.CommitOrderCreated(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iNewOrder)

                    Core.NETCore.Objednavky.Dodavatele.Objednavka.GetInterface.Open(Me, iNewOrder)

                End If


            Case "AddMinicross"
                If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(34) Then Exit Sub
                If Core.NETCore.Produkty.Produkt.GetNew.AddSuplierCode(Grd.SelectedID("IDPodprodukt")) > 0 Then
                End If

            Case "PricesEP"
                ' No access right is checked here. The price dialog opens modally for the current
                ' group.
                Dim frmP As New frmPricesEP(iIDProdukt)
                frmP.ShowDialog()


        End Select
    End Sub

    ''' <summary>
    ''' Opens print dialog 203 for the given stock card. Any exception goes to the shared error
    ''' handler along with the current method.
    ''' </summary>
    Private Sub PrintStitek(ByVal IDSkladkarta As Integer)
        Try
            Core.Printing.UI.PrintDialog(203, IDSkladkarta, "Štítek na zboží", Me, -1)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod, Core.Login.Enums.InterfaceTypes.ClientApp)
        End Try
    End Sub

    ''' <summary>
    ''' The first block enables or disables three tools based only on whether a row is selected. The
    ''' later blocks override mn_SKP and mn_PP by checking the row's IDs. For example, a selected
    ''' row with IDSkladKarta 0 first enables mn_SKP, then the second block disables it again.
    ''' </summary>
    Private Sub SetTlacitka()
        Try
            If Grd.Selected.Rows.Count > 0 Then
                UltraToolbarsManager1.Tools.Item("mn_SKP").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools.Item("mn_PP").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools.Item("AddMinicross").SharedProps.Enabled = True


            Else
                UltraToolbarsManager1.Tools.Item("mn_SKP").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools.Item("mn_PP").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools.Item("AddMinicross").SharedProps.Enabled = False
            End If

            ' OrElse skips reading row 0 when nothing is selected, so an empty selection never
            ' touches Item(0).
            If Grd.Selected.Rows.Count = 0 OrElse Val(Grd.Selected.Rows.Item(0).Cells.Item("IDSkladKarta").Value & "") < 1 Then
                UltraToolbarsManager1.Tools.Item("mn_SKP").SharedProps.Enabled = False
            Else
                UltraToolbarsManager1.Tools.Item("mn_SKP").SharedProps.Enabled = True
            End If

            If Grd.Selected.Rows.Count = 0 OrElse Val(Grd.Selected.Rows.Item(0).Cells.Item("IDPodprodukt").Value & "") < 1 Then
                UltraToolbarsManager1.Tools.Item("mn_PP").SharedProps.Enabled = False
            Else
                UltraToolbarsManager1.Tools.Item("mn_PP").SharedProps.Enabled = True
            End If
            If Grd.Selected.Rows.Count = 1 AndAlso Val(Grd.Selected.Rows.Item(0).Cells.Item("IDSkladKarta").Value & "") > 0 Then
                UltraToolbarsManager1.Tools.Item("PrintStockLabel").SharedProps.Enabled = True
            Else
                UltraToolbarsManager1.Tools.Item("PrintStockLabel").SharedProps.Enabled = False
            End If

        Catch ex As Exception

            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod, Core.Login.Enums.InterfaceTypes.ClientApp)

        End Try

    End Sub

    ''' <summary>
    ''' Once Loaded is true, every cancel-update on a grid row is cancelled, so a row's pending
    ''' changes are not reverted this way. Before loading, the event passes through.
    ''' </summary>
    Private Sub Grd_BeforeRowCancelUpdate(sender As Object, e As Infragistics.Win.UltraWinGrid.CancelableRowEventArgs) Handles Grd.BeforeRowCancelUpdate
        If Not Loaded Then Exit Sub
        e.Cancel = True
    End Sub

#End Region

#End Region

#Region "Propertces - It return selected item from product grid"

    ''' <summary>
    ''' The three ext properties are written by the closing handler when the form closes with OK,
    ''' and read by the code that opened the form.
    ''' </summary>
    Public Property extIDPodprodukt() As Integer Implements IListProducts.extIDPodprodukt
        Get
            Return _extIDPodprodukt
        End Get
        Set(ByVal value As Integer)
            _extIDPodprodukt = value
        End Set
    End Property

    Public Property extIDSkladKarta() As Integer Implements IListProducts.extIDSkladKarta
        Get
            Return _extIDSkladKarta
        End Get
        Set(ByVal value As Integer)
            _extIDSkladKarta = value
        End Set
    End Property

    Public Property extMJSkladem() As Double Implements IListProducts.extMJSkladem
        Get
            Return _extMJSkladem
        End Get
        Set(ByVal value As Double)
            _extMJSkladem = value
        End Set
    End Property

    ''' <summary>
    ''' The price is looked up fresh on each read from the selected IDPodprodukt. With no selection,
    ''' a new CatalogItemPrice(-1) is returned.
    ''' </summary>
    Public ReadOnly Property extPrice As InterfaceDefinition.RALMETEC.CatalogItemPrice Implements IListProducts.extPrice
        Get
            If Grd.Selected.Rows.Count > 0 Then

                Return iCeny.ItemByIDProdukt(Val(Grd.Selected.Rows.Item(0).Cells.Item("IDPodprodukt").Value & ""))
            End If
            Return New InterfaceDefinition.RALMETEC.CatalogItemPrice(-1)
        End Get
    End Property

    ''' <summary>
    ''' Only an OK result copies the first selected row into the ext properties and stops
    ''' CtlReplacing2 loading. Any exception is caught and ignored, the form still closes, and
    ''' values assigned before the exception stay in place.
    ''' </summary>
    Private Sub GetPodProdukt_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.FormClosing
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
            Try
                Me.extIDPodprodukt = Val(Grd.Selected.Rows.Item(0).Cells.Item("IDPodprodukt").Value & "")
                Me.extIDSkladKarta = Val(Grd.Selected.Rows.Item(0).Cells.Item("IDSkladKarta").Value & "")
                ' MJ_Dispozice goes through cSysnum rather than Val, the same conversion used for
                ' prices typed into the InputBox prompts.
                Me.extMJSkladem = Core.NETCore.Database.cSysnum(Grd.Selected.Rows.Item(0).Cells.Item("MJ_Dispozice").Value & "")
                CtlReplacing2.CancelLoad()
            Catch ex As Exception

            End Try

        End If
    End Sub

#End Region

#Region "My Controls"
    ''' <summary>
    ''' Each tab's control is loaded only when that tab is selected. Selecting the tab again reloads
    ''' it for the current iIDProdukt.
    ''' </summary>
    Private Sub tbMain_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles tbMain.SelectedTabChanged
        Select Case e.Tab.Key
            Case "Nahrady_TecDoc"

            Case "Nahrady"
                ' The replacement depth comes from the current user's settings, looked up by user
                ' ID.
                Call CtlReplacing1.initreplacing(iIDProdukt, iIDKontakt, iIDPrijemce, Core.Settings.User.ConatactCenter.ReplacementLevels(Core.CurrentConnection.mdCurrent.User.ID))

            Case "Rozklady"
                Call CtlCrossSearchInterfaceParts1.Nacist(Cross.ctlCrossSearchInterfaceParts.crs_TypKarty.Katalog, iIDProdukt)
            Case "Obrazek"
                Me.AX_Obrazky1.Nacist(iIDProdukt)
            Case "dodcen"
                Call CtlSupplierItems1.Init(Me.iIDProdukt)
        End Select
    End Sub

    Private Sub btnAddProdukt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Add must return more than zero before the grid reloads, so a cancelled add changes
        ' nothing.
        If Core.NETCore.Produkty.Produkt.GetNew.Add(iIDProdukt, False) > 0 Then Nacist()
    End Sub

    ''' <summary>
    ''' Shows on the tab whether the group has replacements: an " (ANO)" suffix in bold crimson, or
    ''' " (NE)" in plain black. SetObrazky and SetRozklad follow the same pattern for their tabs.
    ''' </summary>
    Private Sub SetNahrady()
        If Not Core.NETCore.Produkty.Skupina.MaNahrady(iIDProdukt) Then
            tbMain.Tabs("Nahrady").Text = Translator.LocalizedString(350) + " (NE)"
            tbMain.Tabs("Nahrady").Appearance.ForeColor = System.Drawing.Color.Black
            tbMain.Tabs("Nahrady").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
        Else
            tbMain.Tabs("Nahrady").Text = Translator.LocalizedString(350) + " (ANO)"
            tbMain.Tabs("Nahrady").Appearance.ForeColor = System.Drawing.Color.Crimson
            tbMain.Tabs("Nahrady").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        End If

    End Sub
    Private Sub SetObrazky()
        If Core.NETCore.Produkty.Skupina.MaObrazky(iIDProdukt) Then
            tbMain.Tabs("Obrazek").Text = "Obrázky (ANO)"
            tbMain.Tabs("Obrazek").Appearance.ForeColor = System.Drawing.Color.Crimson
            tbMain.Tabs("Obrazek").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        Else
            tbMain.Tabs("Obrazek").Text = "Obrázky (NE)"
            tbMain.Tabs("Obrazek").Appearance.ForeColor = System.Drawing.Color.Black
            tbMain.Tabs("Obrazek").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
        End If

    End Sub

    Private Sub SetRozklad()
        If Not Core.NETCore.Produkty.Skupina.MaRozklad(iIDProdukt) Then
            tbMain.Tabs("Rozklady").Text = "Rozklad (NE)"
            tbMain.Tabs("Rozklady").Appearance.ForeColor = System.Drawing.Color.Black
            tbMain.Tabs("Rozklady").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
        Else
            tbMain.Tabs("Rozklady").Text = "Rozklad (ANO)"
            tbMain.Tabs("Rozklady").Appearance.ForeColor = System.Drawing.Color.Crimson
            tbMain.Tabs("Rozklady").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        End If
    End Sub


    ''' <summary>
    ''' TotalCount is not used. The tab label is rebuilt from MaNahrady instead.
    ''' </summary>
    Private Sub CtlReplacing1_ItemsChanged(ByVal TotalCount As Integer) Handles CtlReplacing1.ItemsChanged
        Call SetNahrady()

    End Sub
    ''' <summary>
    ''' Switches the form to the chosen group. iIDLevel becomes 1 and iIDProdukt becomes IDSkupina
    ''' before Nacist and AdditionalInit run. The first tab is then selected again.
    ''' </summary>
    Private Sub CtlReplacing1_ToBasket(IDSkupina As Integer) Handles CtlReplacing1.ToBasket

        iIDLevel = 1
        iIDLevel2Product = -1 'pokrauje se s IDPodprodukt, lze provst update
        iIDProdukt = IDSkupina
        Nacist()
        AdditionalInit()
        tbMain.Tabs(0).Selected = True


    End Sub
    Private Sub CtlCrossSearchInterfaceParts1_ToBasket(IDSkupina As Integer) Handles CtlCrossSearchInterfaceParts1.ToBasket
        iIDLevel = 1
        iIDLevel2Product = -1 'pokrauje se s IDPodprodukt, lze provst update
        iIDProdukt = IDSkupina
        Nacist()
        AdditionalInit()
        tbMain.Tabs(0).Selected = True
    End Sub

    Private Sub Grd_OnAddClick() Handles Grd.OnAddClick
        If Core.NETCore.Produkty.Produkt.GetNew.Add(iIDProdukt, False) > 0 Then Nacist()
        ' Resetting DialogResult to None keeps the form open after an add through the grid.
        Me.DialogResult = System.Windows.Forms.DialogResult.None  'Zustana v product selectoru
    End Sub

    ''' <summary>
    ''' Cancelling the change keeps the current tab, so without right 721 SelectedTabChanged never
    ''' fires for "dodcen" and CtlSupplierItems1 is never initialised.
    ''' </summary>
    Private Sub tbMain_SelectedTabChanging(sender As Object, e As Infragistics.Win.UltraWinTabControl.SelectedTabChangingEventArgs) Handles tbMain.SelectedTabChanging
        Select Case e.Tab.Key
            Case "dodcen"
                If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(721) Then
                    e.Cancel = True

                End If
        End Select
    End Sub


#End Region

    ''' <summary>
    ''' An edit in the grid closes the form with OK, which makes the closing handler copy the
    ''' selected row into the ext properties.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    ''' <summary>
    ''' After each selection change, the tool states are refreshed and CtlPosition1 reloads for the
    ''' selected row's ID_Dodavatel in the form's warehouse.
    ''' </summary>
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        SetTlacitka()
        CtlPosition1.Nacist(iIDProdukt, Grd.SelectedID("ID_Dodavatel"), iIDSklad)
    End Sub


    Private Sub btnUkazRezervace_Click(sender As Object, e As EventArgs) Handles btnUkazRezervace.Click
        Core.NETCore.Warehouse.SkladoveKarty.Skupina.GetNew.ShowUI_Rezervace(iIDProdukt)
    End Sub

    Private Sub btnUkazObjednavky_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUkazObjednavky.Click
        Core.NETCore.Warehouse.SkladoveKarty.Skupina.GetNew.ShowUI_Objednavky(iIDProdukt)
    End Sub

    Private Sub btnVypocetCeny_Click(sender As Object, e As EventArgs) Handles btnVypocetCeny.Click
        If Grd.Selected.Rows.Count = 0 Then Exit Sub
        Dim frm As New Core.frmPriceInfo(Grd.Selected.Rows.Item(0).Cells.Item("IDPodprodukt").Value, iIDKontakt, iIDPrijemce)
        frm.ShowDialog()

    End Sub

    Private Sub btnStavyDodavatelu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStavyDodavatelu.Click
        ' The supplier stock form gets the group ID and arrStockConfig, and is shown through
        ' FormManager with this form as its owner.
        Dim frmStavyDodavatelu As New frmSupplierStockDetails(iIDProdukt, Me.arrStockConfig)

        Core.NETCore.UserInterface.FormManager.Show(frmStavyDodavatelu, Me)
    End Sub
End Class
