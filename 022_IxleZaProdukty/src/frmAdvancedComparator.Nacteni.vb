' Builds the comparator form's filter lists and lets the user move suppliers and competitors
' between source and chosen lists. The constructor fills the combo boxes and both source lists,
' then calls SetTlacitka and sets Loaded. The supplier list holds one row per goods supplier. The
' competitor list holds one row per competitor and per distinct price-list Dodavatel value. The
' four move handlers clone the selected rows into the opposite list, copy their subitem values,
' remove the originals, and then call Refresh_Dodavatele_Konkurence and SetTlacitka in that order.
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Ixleza.Dialogy
Imports Ixleza.Controls.DataGrid
Imports Infragistics.Win
Imports Ixleza.Produkty.Objednat
Imports Core
Imports Core.NETCore
Imports Core.UI
Imports System.Collections.Generic
Partial Public Class frmAdvancedComparator
    Inherits Ixleza.Controls.IForm

    Public Sub New()

        ' Volání je vyžadováno Návrhářem Windows Form.
        InitializeComponent()
        NETCore.SystemResources.ResourceManager.RegisterForm(Me)


        ' Přidejte všechny inicializace po volání funkce InitializeComponent().
        dtObratyOd.Value = Now.AddMonths(-1)
        dtObratyDo.Value = Now

        NETCore.PriceAreas.UI.FillListOfPriceAreas(Me.cboRegionalniCenik, -1)

        ' All three warehouse combos preselect the warehouse of the current session.
        NETCore.Warehouse.UI.SeznamSkladu(cboSklad, New Warehouse.UI.WarehouseListOptions() With {.SelectID = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad})
        NETCore.Warehouse.UI.SeznamSkladu(Me.cboSkladMinMax, New Warehouse.UI.WarehouseListOptions() With {.SelectID = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad})
        NETCore.Warehouse.UI.SeznamSkladu(Me.cboSkladZustatky, New Warehouse.UI.WarehouseListOptions() With {.SelectID = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad})

        NETCore.Strediska.UI.FillListOfStrediska(Me.cboStredisko, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
        NETCore.Produkty.Struktura.GetList_Sortimenty(Me.cboSortimenty, -1)
        NETCore.Produkty.Struktura.GetList_Podskupiny(Me.cboProduktPodskupiny, -1)
        NETCore.Produkty.Struktura.GetList_Skupiny(Me.cboProduktSkupiny, -1, "")

        NETCore.Produkty.Nazev.GetListGroups(cboNazvy)
        NETCore.Produkty.Skupina.GetBrandList(Me.cboZnacka)


        ' Loaded is set only as the last step, after every list, the first tab and the buttons
        ' have been prepared.
        Me.UltraTabControl1.Tabs(0).Selected = True

        Nacist()

        SetTlacitka()

        Loaded = True
    End Sub


    Public Sub Nacist()
        NacistDodavatele()
        NacistKonkurenci()
    End Sub

    ''' <summary>
    ''' Each row shows Dodavatel_Zkratka as its value, with Nazev and ID as subitems. Contacts with
    ''' an empty name are left out, and rows are ordered by name.
    ''' </summary>
    Private Sub NacistDodavatele()
        lstDodavatele.Items.Clear()
        Dim cmd As New SqlClient.SqlCommand("SELECT " & _
                                        "v_KONTAKTY_Nazev.ID, " & _
                                        "       v_KONTAKTY_Nazev.Nazev, " & _
                                        "       v_KONTAKTY_Nazev.Dodavatel_Zkratka " & _
                                        "FROM   v_KONTAKTY_Nazev " & _
                                        "       LEFT JOIN " & _
                                        "       SYSTEM_Kontakty ON SYSTEM_Kontakty.ID=v_KONTAKTY_Nazev.ID " & _
                                        "       WHERE  JeDodavatel_Zbozi=1 AND len(v_KONTAKTY_Nazev.Nazev)>0 ORDER BY Nazev " _
                                        , NETCore.Database.Connection)
        Dim dtr As SqlClient.SqlDataReader = cmd.ExecuteReader
        While dtr.Read
            Dim Item As New Infragistics.Win.UltraWinListView.UltraListViewItem
            ' Concatenating with "" yields a string even when the column is NULL. The ID is
            ' therefore stored as text here, while the competitor rows store it as an Integer.
            Item.Value = dtr("Dodavatel_Zkratka") & ""
            Me.lstDodavatele.Items.Add(Item)

            ' The item is added to the list before its subitems are set by key.
            Item.SubItems("Nazev").Value = dtr("Nazev") & ""
            Item.SubItems("ID").Value = dtr("ID") & ""

        End While
        NETCore.Database.Close(dtr, cmd)
    End Sub
    ''' <summary>
    ''' Each competitor row from this query is expanded by AddKonkurenceToList while this reader is
    ''' still open.
    ''' </summary>
    Private Sub NacistKonkurenci()
        lstKonkurence.Items.Clear()
        Dim cmd As New SqlClient.SqlCommand("SELECT " & _
                                        "v_KONTAKTY_Nazev.ID, " & _
                                        "       v_KONTAKTY_Nazev.Nazev, " & _
                                        "       v_KONTAKTY_Nazev.Dodavatel_Zkratka " & _
                                        "FROM   v_KONTAKTY_Nazev " & _
                                        "       LEFT JOIN " & _
                                        "       SYSTEM_Kontakty ON SYSTEM_Kontakty.ID=v_KONTAKTY_Nazev.ID " & _
                                        "       WHERE  SYSTEM_Kontakty.JeKonkurence=1 AND len(v_KONTAKTY_Nazev.Nazev)>0 ORDER BY Nazev " _
                                        , NETCore.Database.Connection)
        Dim dtr As SqlClient.SqlDataReader = cmd.ExecuteReader
        While dtr.Read

            AddKonkurenceToList(CInt(dtr("ID")), dtr("Nazev") & "", dtr("Dodavatel_Zkratka") & "")

        End While
        NETCore.Database.Close(dtr, cmd)
    End Sub

    Private Sub AddKonkurenceToList(ID As Integer, Nazev As String, Zkratka As String)
        ' GROUP BY returns one row per distinct Dodavatel in the partner's price list. If a
        ' partner has ten price rows from two Dodavatel values, the query returns two rows.
        Dim cmd As New SqlClient.SqlCommand("SELECT * FROM (SELECT Dodavatel FROM SYSTEM_Kontakty_ConcurencyPriceList with (nolock) WHERE ID_Partner=@ID_Partner) PriceList GROUP BY Dodavatel", NETCore.Database.Connection)
        cmd.Parameters.AddWithValue("@ID_Partner", ID)
        Dim dtr As SqlClient.SqlDataReader = cmd.ExecuteReader

        ' A competitor without any price list still gets one row, with an empty Skupina.
        If dtr.HasRows = False Then
            Dim Item As New Infragistics.Win.UltraWinListView.UltraListViewItem
            Item.Value = Zkratka
            Me.lstKonkurence.Items.Add(Item)

            Item.SubItems("Nazev").Value = Nazev
            Item.SubItems("Skupina").Value = ""
            Item.SubItems("ID").Value = ID
        Else
            While dtr.Read


                ' One row is added per Dodavatel, each repeating the same ID, Zkratka and Nazev,
                ' so a single competitor can appear several times.
                Dim Item As New Infragistics.Win.UltraWinListView.UltraListViewItem
                Item.Value = Zkratka
                Me.lstKonkurence.Items.Add(Item)

                Item.SubItems("Nazev").Value = Nazev
                Item.SubItems("Skupina").Value = dtr("Dodavatel") & ""
                Item.SubItems("ID").Value = ID


            End While
        End If
        NETCore.Database.Close(dtr, cmd)

    End Sub

    Private Sub btnAddDodavatel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddDodavatel.Click
        For Each ItemMoved As Infragistics.Win.UltraWinListView.UltraListViewItem In Me.lstDodavatele.SelectedItems
            ' The primary supplier's ID is kept in lblPrimarniDodavatel.Tag. The loose VB
            ' comparison matches the text ID "15" with Val(...) = 15. A matching row only shows a
            ' message and is not copied.
            If ItemMoved.SubItems("ID").Value = Val(Me.lblPrimarniDodavatel.Tag & "") Then
                Ixleza.Controls.UI.MsgboxTranslated(
                    (LocalizedString(816) & ItemMoved.SubItems("Nazev").Value) & LocalizedString(817), MsgBoxStyle.Information, Nothing, "")
                Continue For
            End If
            ' The clone is added to the target list first. Its subitem values are then copied
            ' across by index.
            Dim it As Infragistics.Win.UltraWinListView.UltraListViewItem = ItemMoved.Clone

            Me.lstDodavatele_Vybrani.Items.Add(it)
            For Each sub1 As Infragistics.Win.UltraWinListView.UltraListViewSubItem In ItemMoved.SubItems
                it.SubItems(sub1.Index).Value = ItemMoved.SubItems(sub1.Index).Value
            Next

        Next
        ' Rows are removed one at a time from index 0, because the selection cannot be changed
        ' while it is being enumerated. The primary supplier is only deselected, not removed.
        ' Without that, SelectedItems would never become empty and the loop would not end.
        While Me.lstDodavatele.SelectedItems.Count > 0
            If Me.lstDodavatele.SelectedItems(0).SubItems("ID").Value <> Val(Me.lblPrimarniDodavatel.Tag & "") Then
                Me.lstDodavatele.Items.Remove(Me.lstDodavatele.SelectedItems(0))
            Else
                Me.lstDodavatele.SelectedItems.Remove(Me.lstDodavatele.SelectedItems(0))
            End If

        End While
        Refresh_Dodavatele_Konkurence()
        SetTlacitka()
    End Sub

    Private Sub btnRemoveAllDodavatel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemoveAllDodavatel.Click
        ' Every chosen supplier returns to the end of the source list, so the alphabetical order
        ' from the original load is not restored.
        For Each ItemMoved As Infragistics.Win.UltraWinListView.UltraListViewItem In Me.lstDodavatele_Vybrani.Items
            Dim ul As Infragistics.Win.UltraWinListView.UltraListViewItem = ItemMoved.Clone
            Me.lstDodavatele.Items.Add(ul)
            For Each i As Infragistics.Win.UltraWinListView.UltraListViewSubItem In ItemMoved.SubItems
                ul.SubItems(i.Index).Value = ItemMoved.SubItems(i.Index).Value
            Next i
        Next
        ' The list is emptied in a separate loop because items cannot be removed during the For
        ' Each above.
        While Me.lstDodavatele_Vybrani.Items.Count > 0
            Me.lstDodavatele_Vybrani.Items.Remove(Me.lstDodavatele_Vybrani.Items(0))
        End While
        Refresh_Dodavatele_Konkurence()
        SetTlacitka()
    End Sub

    Private Sub btnRemoveDodavatel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemoveDodavatel.Click
        ' Only the selected chosen suppliers are cloned back. There is no primary-supplier check
        ' here, because only rows that passed that check can be in this list.
        For Each ItemMoved As Infragistics.Win.UltraWinListView.UltraListViewItem In Me.lstDodavatele_Vybrani.SelectedItems
            Dim ul As Infragistics.Win.UltraWinListView.UltraListViewItem = ItemMoved.Clone
            Me.lstDodavatele.Items.Add(ul)
            For Each i As Infragistics.Win.UltraWinListView.UltraListViewSubItem In ItemMoved.SubItems
                ul.SubItems(i.Index).Value = ItemMoved.SubItems(i.Index).Value
            Next i
        Next
        ' Each Remove shrinks SelectedItems, so taking index 0 repeatedly empties the selection.
        While Me.lstDodavatele_Vybrani.SelectedItems.Count > 0
            Me.lstDodavatele_Vybrani.Items.Remove(Me.lstDodavatele_Vybrani.SelectedItems(0))
        End While
        Refresh_Dodavatele_Konkurence()
        SetTlacitka()
    End Sub

    Private Sub btnKonkurenceAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnKonkurenceAdd.Click
        ' Competitor rows move one by one. A competitor with several Skupina rows can therefore be
        ' partly in each list, with the same ID in both.
        For Each ItemMoved As Infragistics.Win.UltraWinListView.UltraListViewItem In Me.lstKonkurence.SelectedItems
            Dim ul As Infragistics.Win.UltraWinListView.UltraListViewItem = ItemMoved.Clone
            Me.lstKonkurence_Vybrana.Items.Add(ul)
            For Each i As Infragistics.Win.UltraWinListView.UltraListViewSubItem In ItemMoved.SubItems
                ul.SubItems(i.Index).Value = ItemMoved.SubItems(i.Index).Value
            Next i
        Next
        While Me.lstKonkurence.SelectedItems.Count > 0
            Me.lstKonkurence.Items.Remove(Me.lstKonkurence.SelectedItems(0))
        End While
        Refresh_Dodavatele_Konkurence()
        SetTlacitka()
    End Sub

    Private Sub btnKonkurenceRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnKonkurenceRemove.Click
        ' Removed competitor rows are appended to the end of the source list rather than put back
        ' in their previous position.
        For Each ItemMoved As Infragistics.Win.UltraWinListView.UltraListViewItem In Me.lstKonkurence_Vybrana.SelectedItems
            Dim ul As Infragistics.Win.UltraWinListView.UltraListViewItem = ItemMoved.Clone
            Me.lstKonkurence.Items.Add(ul)
            For Each i As Infragistics.Win.UltraWinListView.UltraListViewSubItem In ItemMoved.SubItems
                ul.SubItems(i.Index).Value = ItemMoved.SubItems(i.Index).Value
            Next i
        Next
        While Me.lstKonkurence_Vybrana.SelectedItems.Count > 0
            Me.lstKonkurence_Vybrana.Items.Remove(Me.lstKonkurence_Vybrana.SelectedItems(0))
        End While
        Refresh_Dodavatele_Konkurence()
        SetTlacitka()
    End Sub
End Class
