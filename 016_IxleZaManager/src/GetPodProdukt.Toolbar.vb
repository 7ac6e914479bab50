' Handles the toolbar, grid and keyboard events of a dialog that lists sub-products and lets the
' user pick one. OK, Enter-style double clicks and BtnOK set DialogResult to OK, and the Closing
' handler then copies the selected row's IDPodprodukt, IDSkladKarta and MJ_Dispozice into the
' properties exposed through IListProducts. SetTlacitka runs after grid key and mouse-up events,
' so the enabled toolbar tools follow the current selection. ToolClick dispatches on the tool key.
' Price and inventory tools write through NETCore and then call Nacist to reload the grid.
' Navigation tools hide this dialog, open another window and close it with Cancel.
Imports IxleZa.Produkty
Imports System.Data.OleDb
Imports System.IO
Imports Ixleza.Controls
Imports Core
Imports Infragistics
Imports Infragistics.Win
Imports Core.Shared.Objects.Warehouse
Imports InterfaceDefinition.RALMETEC
Imports InterfaceDefinition.RALMETEC.Objects

Partial Public Class GetPodProdukt
  Inherits Ixleza.Controls.IForm
  Implements IListProducts

  ''' <summary>
  ''' The three ext properties are written by GetPodProdukt_Closing only when the dialog closes with
  ''' OK. Otherwise they keep whatever was last assigned, which is 0 for a fresh form.
  ''' </summary>
  Public Property extIDPodprodukt As Integer Implements IListProducts.extIDPodprodukt
    Get
      Return _extIDPodprodukt
    End Get
    Set(value As Integer)
      _extIDPodprodukt = value
    End Set
  End Property

  Public Property extIDSkladKarta As Integer Implements IListProducts.extIDSkladKarta
    Get
      Return _extIDSkladKarta
    End Get
    Set(value As Integer)
      _extIDSkladKarta = value
    End Set
  End Property

  Public Property extMJSkladem As Double Implements IListProducts.extMJSkladem
    Get
      Return _extMJSkladem
    End Get
    Set(value As Double)
      _extMJSkladem = value
    End Set
  End Property

  ''' <summary>
  ''' Scans every grid row for the lowest positive CenaZakaznik and records that price and its
  ''' IDPodprodukt in NejlevnejsiCena and NejlevnejsiID. Neither field is reset here, so a value
  ''' left from an earlier call takes part in the comparison.
  ''' </summary>
  Private Sub VyznacNejlepsiCenu()
    For index As Integer = 0 To Grd.Rows.Count - 1
      ' While NejlevnejsiCena is still zero, the current row seeds it, even with a zero price. For
      ' prices 0, 12.5, 8, row one seeds 0 and row two seeds 12.5. Row three then replaces it
      ' because 8 is below 12.5 and above 0.
      If NejlevnejsiCena = 0 Then
        NejlevnejsiCena = cSysnum(Grd.Rows(index).Cells("CenaZakaznik").Value & "")
        NejlevnejsiID = Val(Grd.Rows(index).Cells("IDPodprodukt").Value & "")
      End If
      If cSysnum(Grd.Rows(index).Cells("CenaZakaznik").Value & "") < NejlevnejsiCena And cSysnum(Grd.Rows(index).Cells("CenaZakaznik").Value & "") > 0 Then
        NejlevnejsiCena = cSysnum(Grd.Rows(index).Cells("CenaZakaznik").Value & "")
        NejlevnejsiID = Val(Grd.Rows(index).Cells("IDPodprodukt").Value & "")
      End If
    Next
    For index As Integer = 0 To Grd.Rows.Count - 1
      If Val(Grd.Rows(index).Cells("IDPodprodukt").Value & "") = NejlevnejsiID Then
      End If
    Next
  End Sub

  ''' <summary>
  ''' Refreshes tool states after keyboard navigation may have moved the selection.
  ''' </summary>
  Private Sub Grd_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
    SetTlacitka()
  End Sub

  ''' <summary>
  ''' Refreshes tool states after a click may have changed the selection.
  ''' </summary>
  Private Sub Grd_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
    SetTlacitka()
  End Sub

  ''' <summary>
  ''' Accepts the row under the pointer only when the last entered UI element is a row element or
  ''' lies inside one. Double clicks on other parts of the grid do nothing.
  ''' </summary>
  Private Sub Grd_DoubleClick(sender As System.Object, e As System.EventArgs) Handles Grd.DoubleClick

    ' This local Grd is the control that raised the event and shadows the form's Grd field within
    ' this handler.
    Dim Grd As UltraWinGrid.UltraGrid = CType(sender, UltraWinGrid.UltraGrid)
    ' Toto je pro to, abys nemusel klikat na samý text v buňce
    Dim la As UIElement = Grd.DisplayLayout.UIElement.LastElementEntered
    Dim Rw As UltraWinGrid.RowUIElement
    If TypeOf la Is UltraWinGrid.RowUIElement Then
      Rw = la
    Else
      ' GetAncestor returns Nothing for elements outside any row, and the handler then exits
      ' without closing.
      Rw = la.GetAncestor(GetType(UltraWinGrid.RowUIElement))
      If Rw Is Nothing Then Exit Sub
    End If

    ' Closing reads the selected row into the ext properties because the result is OK.
    DialogResult = Windows.Forms.DialogResult.OK
    Close()

  End Sub

  ''' <summary>
  ''' Errors raised while focusing are ignored, so that activation itself never fails.
  ''' </summary>
  Private Sub Get_Podkarta_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
    On Error Resume Next
    Grd.Focus()
  End Sub

  Private Sub BtnStorno_Click(sender As System.Object, e As System.EventArgs)
    DialogResult = Windows.Forms.DialogResult.Cancel
    Me.Close()
  End Sub

  ''' <summary>
  ''' Fills four labels with values for iIDProdukt in the session's warehouse IDSklad, formatted
  ''' with two decimals; for example, 3 is shown as 3.00.
  ''' </summary>
  Sub GetMinMax()
    LblMin.Text = Format(NETCore.Warehouse.SkladoveKarty.Skupina.Minimum(iIDProdukt, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad), "#0.00")
    LblMax.Text = Format(NETCore.Warehouse.SkladoveKarty.Skupina.Maximum(iIDProdukt, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad), "#0.00")
    LblMinProdukt.Text = Format(NETCore.Warehouse.SkladoveKarty.Skupina.MinimumSpecific(iIDProdukt, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad), "#0.00")
    LblMaxProdukty.Text = Format(NETCore.Warehouse.SkladoveKarty.Skupina.MaximumSpecific(iIDProdukt, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad), "#0.00")
  End Sub

  Private Sub UltraToolbarsManager1_ToolClick(sender As System.Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) _
    Handles UltraToolbarsManager1.ToolClick


    ' These tools read Grd.Selected.Rows(0), so they return silently with no selection. mn_SKP,
    ' mn_PP and PrintStockLabel also read Rows(0) and rely on SetTlacitka having disabled them.
    Select Case e.Tool.Key
      Case "FastInventaryAdd", "FastInventaryRemove", "ZadatPult", "ZadatNakup", "PriceInfo"
        If Grd.Selected.Rows.Count = 0 Then Return
    End Select

    Select Case e.Tool.Key
      Case "mn"
      Case "ZmenaNazvu"
        ' A positive ID means the rename succeeded, so the grid and the extra controls are
        ' reloaded for iIDProdukt.
        Dim newID As Integer = NETCore.Produkty.Skupina.ZmenitNazev(iIDProdukt)
        If newID > 0 Then
          Nacist()
          AdditionalInit()
        End If
      Case "FastInventaryAdd"
        ' The grid is reloaded only when the quick stock operation reports success.
        If NETCore.Warehouse.Prijemka.GetNew.FastInventaryAdd(Val(Grd.Selected.Rows(0).Cells("IDPodprodukt").Value & "")) Then
          Nacist()
        End If
      Case "FastInventaryRemove"
        If NETCore.Warehouse.Vydejka.GetNew.FastInventaryRemove(Val(Grd.Selected.Rows(0).Cells("IDPodprodukt").Value & "")) Then
          Nacist()
        End If
      Case "mn_SK"

        ' Hides this dialog while the group stock card is open and closes it afterwards with
        ' Cancel. The caller therefore receives no selection, and Return skips the rest of the
        ' handler.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Hide()
        NETCore.Warehouse.SkladoveKarty.Skupina.GetNew.Open(iIDProdukt)
        Me.Close()

        Return

      Case "mn_SKP"

        ' A row without a positive stock card ID shows a localized message, and the dialog stays
        ' open.
        If Val(Grd.Selected.Rows(0).Cells("IDSkladKarta").Value & "") <= 0 Then
          Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(394), vbInformation, Nothing, "")

        Else
          Me.DialogResult = Windows.Forms.DialogResult.Cancel
          Me.Hide()
          NETCore.Warehouse.SkladoveKarty.Karta.GetNew.Open(Val(Grd.Selected.Rows(0).Cells("IDSkladKarta").Value & ""))
          Me.DialogResult = Windows.Forms.DialogResult.Cancel
          Me.Close()


          Return
        End If

      Case "mn_KP"

        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Hide()
        NETCore.Produkty.Skupina.GetNew.Open(iIDProdukt)
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
        Return

      Case "mn_PP"

        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Hide()
        NETCore.Produkty.Produkt.GetNew.Open(Val(Grd.Selected.Rows(0).Cells("IDPodprodukt").Value & ""))
        Me.DialogResult = DialogResult.Cancel
        Me.Close()

        Return

      Case "mn_PopUp"
      Case "mn_Refresh"
        Nacist()
      Case "ZadatPult"
        ' Every user sees the lock message, but only supervisors continue to enter the price.
        If NETCore.Produkty.Skupina.LockedByManager(iIDProdukt) Then
          Ixleza.Controls.UI.MsgboxTranslated("Karta je uzamčena pro editaci. Změny v kartě mohou provádět pouze její manažeři nebo správci.", vbInformation, Nothing, "")
          If Not CurrentConnection.mdCurrent.User.IsSupervisor Then
            Return
          End If
        End If

        ' A cancelled or non-positive entry leaves all prices unchanged and skips the reload.
        Dim PultovaCena As Double = cSysnum(InputBox("Zadejte MOC", "Zadání MOC", "0"))
        If PultovaCena > 0 Then
          ' When the selected sub-product's supplier has no global price policy, the price is set
          ' on that sub-product and its prices are proposed. Otherwise the price is set on the
          ' whole group iIDProdukt and group prices are proposed.
          If Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.GlobalniCenovaPolitika(NETCore.Produkty.Produkt.IDDodavatel(Grd.Selected.Rows(0).Cells("IDPodprodukt").Value)) = False Then

            NETCore.Ceny.Prodejni.Produktove.PultovaCena(CInt(Grd.Selected.Rows(0).Cells("IDPodprodukt").Value), iIDArea) = PultovaCena
            NETCore.Ceny.Prodejni.Produktove.NavrhnoutCenyProduktu(CInt(Grd.Selected.Rows(0).Cells("IDPodprodukt").Value), iIDArea)
          Else
            NETCore.Ceny.Prodejni.Produktove.PultovaCena(iIDProdukt, iIDArea) = PultovaCena
            NETCore.Ceny.Prodejni.Produktove.NavrhnoutCenySkupiny(iIDProdukt, iIDArea)
          End If
          Nacist()
        End If

      Case "ZadatNakup"
        ' The purchase price is stored first, because the counter price and then the product
        ' prices are proposed from it, in that order, before the reload.
        Dim NakupniCena As Double = cSysnum(InputBox("Zadejte nákupní cenu", "Zadání nákupní ceny", "0"))
        If NakupniCena > 0 Then
          NETCore.Ceny.Nakupni.Produktove.NakupniCena(CInt(Grd.Selected.Rows(0).Cells("IDPodprodukt").Value)) = NakupniCena
          NETCore.Ceny.Prodejni.Produktove.NavrhnoutPultovouCenuProduktu(CInt(Grd.Selected.Rows(0).Cells("IDPodprodukt").Value), 1, iIDArea)
          NETCore.Ceny.Prodejni.Produktove.NavrhnoutCenyProduktu(CInt(Grd.Selected.Rows(0).Cells("IDPodprodukt").Value), iIDArea)
          Nacist()
        End If
      Case "AddProdukt"
        Call btnAddProdukt_Click(sender, New System.EventArgs)
      Case "PriceInfo"

        ' Opens modally, so control returns here only after the price info window closes.
        Dim frmInfo As New frmPriceInfo(Grd.Selected.Rows(0).Cells("IDPodprodukt").Value, iIDKontakt, iIDPrijemce)
        frmInfo.ShowDialog()

      Case "PrintStockLabel"
        PrintStitek(Val(Grd.Selected.Rows(0).Cells("IDSkladKarta").Value & ""))
      Case "ObjednatNaSklad"
        Dim IDProduktPopkarta As Integer = iIDProdukt
        ' Orders the selected sub-product's stock card, creating the card if needed, from that
        ' sub-product's supplier in the currency of the supplier's price list.
        Dim iIDPodProdukt As Integer = Me.Grd.SelectedID("IDPodprodukt")
        Dim IDSkladkarta As Integer = NETCore.Warehouse.SkladoveKarty.Karta.GetID(iIDPodProdukt, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True)
        Dim IDDodavatel As Integer = NETCore.Produkty.Produkt.IDDodavatel(iIDPodProdukt)
        Dim IDCurrecy As Integer = NETCore.Partneri.Partner.IDCurrencyPriceList(IDDodavatel)
        Dim IDObjednavka As Integer = NETCore.Objednavky.Dodavatele.Objednavka.Create(CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDDodavatel, IDCurrecy, Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.Objednavky, IDCurrecy, -1).exRate, "SKLAD")
        ' The order item uses the group ID iIDProdukt together with the sub-product's stock card.
        Dim newID As Integer = NETCore.Objednavky.Dodavatele.Objednavka.CreateItem(IDDodavatel, IDObjednavka, Me.iIDProdukt, IDSkladkarta)
        ' A failed item (-1) deletes the just-created order so that no empty order is left.
        ' Otherwise the order is committed and opened with this form as owner.
        If newID = -1 Then
          NETCore.Objednavky.Dodavatele.Objednavka.GetInterface.Delete(IDObjednavka)
        Else
          NETCore.Objednavky.Dodavatele.Objednavka.CommitOrderCreated(CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDObjednavka)
          NETCore.Objednavky.Dodavatele.Objednavka.GetInterface.Open(Me, IDObjednavka)
        End If


      Case "AddMinicross"
        Dim newid As Integer = NETCore.Produkty.Produkt.GetNew.AddSuplierCode(Me.Grd.SelectedID("IDPodprodukt"))
        If newid > 0 Then
        End If
    End Select

  End Sub

  ''' <summary>
  ''' Called only from PrintStockLabel with the selected row's stock card ID.
  ''' </summary>
  Private Sub PrintStitek(IDSkladkarta As Integer)

    Try
      ' A failed label print is reported and leaves the dialog open and unchanged.
      Core.Printing.UI.PrintDialog(203, IDSkladkarta, "Štítek na zboží", Me, -1)
    Catch ex As Exception
      NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
    End Try

  End Sub

  Private Sub SetTlacitka()
    Try

      ' Enables row-dependent tools when at least one row is selected. With a selection,
      ' PrintStockLabel is decided further down instead.
      If Grd.Selected.Rows.Count > 0 Then
        UltraToolbarsManager1.Tools("mn_SKP").SharedProps.Enabled = True
        UltraToolbarsManager1.Tools("mn_PP").SharedProps.Enabled = True
        UltraToolbarsManager1.Tools("AddMinicross").SharedProps.Enabled = True
      Else
        UltraToolbarsManager1.Tools("mn_SKP").SharedProps.Enabled = False
        UltraToolbarsManager1.Tools("mn_PP").SharedProps.Enabled = False
        UltraToolbarsManager1.Tools("AddMinicross").SharedProps.Enabled = False
        UltraToolbarsManager1.Tools("PrintStockLabel").SharedProps.Enabled = False
      End If

      ' With no selected row, Rows(0) throws here and the Catch swallows it. mn_SKP and mn_PP then
      ' stay disabled from the block above, and PrintStockLabel also stays disabled from that
      ' block.
      If Val(Grd.Selected.Rows(0).Cells("IDSkladKarta").Value & "") < 1 Then
        UltraToolbarsManager1.Tools("mn_SKP").SharedProps.Enabled = False
      Else
        UltraToolbarsManager1.Tools("mn_SKP").SharedProps.Enabled = True
      End If

      ' The sub-product tool needs a positive IDPodprodukt in the first selected row.
      If Val(Grd.Selected.Rows(0).Cells("IDPodprodukt").Value & "") < 1 Then
        UltraToolbarsManager1.Tools("mn_PP").SharedProps.Enabled = False
      Else
        UltraToolbarsManager1.Tools("mn_PP").SharedProps.Enabled = True
      End If

      ' Label printing needs exactly one selected row with a positive stock card ID.
      If Grd.Selected.Rows.Count = 1 And Val(Grd.Selected.Rows(0).Cells("IDSkladKarta").Value & "") > 0 Then
        UltraToolbarsManager1.Tools("PrintStockLabel").SharedProps.Enabled = True
      Else
        UltraToolbarsManager1.Tools("PrintStockLabel").SharedProps.Enabled = False
      End If

    Catch ex As Exception

    End Try

  End Sub

  ''' <summary>
  ''' Once Loaded is set, cancelling the grid's cancel-update keeps a row's pending edits instead of
  ''' reverting them. Before loading, the grid behaves by default.
  ''' </summary>
  Private Sub Grd_BeforeRowCancelUpdate(sender As System.Object, e As UltraWinGrid.CancelableRowEventArgs) _
    Handles Grd.BeforeRowCancelUpdate
    If Loaded = False Then Return
    e.Cancel = True
  End Sub

  Private _extIDPodprodukt As Integer
  Private _extIDSkladKarta As Integer
  Private _extMJSkladem As Double

  Private Sub BtnOK_Click(sender As System.Object, e As System.EventArgs) Handles BtnOK.Click
    DialogResult = Windows.Forms.DialogResult.OK
    Close()
  End Sub

  Private Sub BtnCancel_Click(sender As System.Object, e As System.EventArgs) Handles BtnCancel.Click
    DialogResult = Windows.Forms.DialogResult.Cancel
    Close()
  End Sub

  Private Sub GetPodProdukt_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) _
    Handles Me.KeyDown
    ' F9 shows supplier stock details for the group through FormManager, with this form as owner.
    If e.KeyCode = Windows.Forms.Keys.F9 Then
      Dim f As New frmSupplierStockDetails(iIDProdukt, Nothing)
      NETCore.UserInterface.FormManager.Show(f, Me)
    End If
  End Sub

  Private Sub GetPodProdukt_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) _
    Handles Me.KeyPress
    ' Character 27 is Escape, which closes the dialog with Cancel.
    If Asc(e.KeyChar) = 27 Then
      Me.DialogResult = Windows.Forms.DialogResult.Cancel
      Me.Close()
    End If
  End Sub

  ''' <summary>
  ''' Looks up the price of the first selected row's sub-product in iCeny. With no selection it
  ''' returns a CatalogItemPrice built with -1.
  ''' </summary>
  Public ReadOnly Property extPrice As CatalogItemPrice Implements IListProducts.extPrice
    Get
      If Grd.Selected.Rows.Count > 0 Then
        Return iCeny.ItemByIDProdukt(Val(Grd.Selected.Rows(0).Cells("IDPodprodukt").Value & ""))
      Else
        Return New CatalogItemPrice(-1)
      End If
    End Get
  End Property

  Private Sub GetPodProdukt_Closing(sender As System.Object, e As System.ComponentModel.CancelEventArgs) _
    Handles Me.Closing
    ' Only an OK result copies the row. Any exception, such as when no row is selected, is
    ' swallowed, and the properties keep their earlier values.
    If Me.DialogResult = Windows.Forms.DialogResult.OK Then
      Try
        extIDPodprodukt = Val(Grd.Selected.Rows(0).Cells("IDPodprodukt").Value & "")
        extIDSkladKarta = Val(Grd.Selected.Rows(0).Cells("IDSkladKarta").Value & "")
        extMJSkladem = cSysnum(Grd.Selected.Rows(0).Cells("MJ_Dispozice").Value & "")
      Catch ex As Exception

      End Try

    End If
  End Sub

  Private Sub ImgPodleRidiciho_Click(sender As System.Object, e As System.EventArgs)

  End Sub

  Private Sub LblSleva_Special_Click(sender As System.Object, e As System.EventArgs)

  End Sub

  Private Sub LblSleva_Special_TextChanged(sender As System.Object, e As System.EventArgs)

  End Sub

  ''' <summary>
  ''' Each tab's control loads its data for iIDProdukt when the tab is selected, and again on every
  ''' later switch to it.
  ''' </summary>
  Private Sub tbMain_SelectedTabChanged(sender As System.Object, e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) _
    Handles tbMain.SelectedTabChanged

    Select Case e.Tab.Key
      Case "Nahrady_TecDoc"
        CtlTecDocReplacement1.Initialize()
        CtlTecDocReplacement1.Hledat(NETCore.Produkty.Skupina.KodSkupiny(iIDProdukt), True)
      Case "Nahrady"
        ' Replacement levels come from the settings of the current user.
        CtlReplacing1.initreplacing(iIDProdukt, iIDKontakt, iIDPrijemce, Core.Settings.User.ConatactCenter.ReplacementLevels(CurrentConnection.mdCurrent.User.ID))
      Case "Rozklady"
        CtlCrossSearchInterfaceParts1.Nacist(Cross.ctlCrossSearchInterfaceParts.crs_TypKarty.KarotaSkupina, iIDProdukt)
      Case "Obrazek"
        AX_Obrazky1.Nacist(iIDProdukt)
      Case "dodcen"
        CtlSupplierItems1.Init(iIDProdukt)
    End Select

  End Sub

  ''' <summary>
  ''' Switches the dialog to the group chosen in the TecDoc replacements. It resets the level
  ''' fields, reloads the grid and extra controls, and returns to the first tab.
  ''' </summary>
  Private Sub CtlTecDocReplacement1_ToBasket(ByVal IDSkupina As Integer) Handles CtlTecDocReplacement1.ToBasket
    iIDLevel = 1
    iIDLevel2Product = -1
    iIDProdukt = IDSkupina
    Nacist()
    AdditionalInit()
    tbMain.Tabs(0).Selected = True
  End Sub

#Region " Akční menu "

  ''' <summary>
  ''' Shows reservations for the group iIDProdukt, not for the selected row.
  ''' </summary>
  Private Sub btnRezervace_Click(sender As System.Object, e As System.EventArgs) Handles btnRezervace.Click
    NETCore.Warehouse.SkladoveKarty.Skupina.GetNew.ShowUI_Rezervace(iIDProdukt)
  End Sub

  ''' <summary>
  ''' Shows orders for the group iIDProdukt, not for the selected row.
  ''' </summary>
  Private Sub btnObjednavky_Click(sender As System.Object, e As System.EventArgs) Handles btnObjednavky.Click
    NETCore.Warehouse.SkladoveKarty.Skupina.GetNew.ShowUI_Objednavky(iIDProdukt)
  End Sub

#End Region

End Class
