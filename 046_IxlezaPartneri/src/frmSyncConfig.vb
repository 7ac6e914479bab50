' This form edits one partner's synchronization settings. These are an enabled flag, a login, a
' password and two surcharge percentages, read and written through the Partner accessors. It also
' covers three checklists stored in SYSTEM_Kontakty_AllowSupplier, which are told apart by ID_Typ
' 0, 1 and 2, and a per-brand percentage grid stored in SYSTEM_Kontakty_SYNC_Prices. The
' constructor loads everything through Nacist, which ends with NacistCeny, and then calls
' SetTlacitka to set which controls are usable. On OnSaveForm, Ulozit writes the partner values
' and the checklist rows, and then the handler rewrites the brand percentages. Both writes delete
' the partner's existing rows first and then insert the current ones. Checking a supplier in the
' merged list disables and unchecks the same supplier in the separate list.
Imports Core.Shared.UI
Imports Core.Ciselniky
Imports Core.Login
Imports Core.Ares
Imports Ixleza.Controls
Imports Core.Shared
Imports Core
Imports Infragistics.Win.UltraWinListView

Public Class frmSyncConfig


    ''' <summary>
    ''' The partner whose settings are edited. It stays -1 until the constructor runs, and every
    ''' query and accessor call in the form is keyed by it, so nothing may load or save before it is
    ''' assigned.
    ''' </summary>
    Private iIDPartner As Integer = -1
    Public Sub New(ByVal IDPartner As Integer)

        ' Toto volání je vyžadováno Návrhářem.
        InitializeComponent()

        ' Přidat libovolnou inicializaci po volání funkce InitializeComponent().

        Try
            ' The ID must be stored before Nacist runs, because all three list queries and the
            ' price query concatenate it into their SQL.
            Me.iIDPartner = IDPartner
            ICaptionEditForm1.Description = Core.NETCore.Partneri.Partner.Nazev(IDPartner)
            Me.TextDescription = ICaptionEditForm1.Description

            ' Nacist runs before SetTlacitka because SetTlacitka reads chkEnabled and the list
            ' selections that Nacist fills.
            Nacist()
            SetTlacitka()

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Fills the five scalar controls, then the three checklists, then the brand grid, all for
    ''' iIDPartner. One SqlCommand is reused for the three list queries, so each reader is closed
    ''' before the next ExecuteReader. The Finally block releases the reader and command and ends
    ''' the update mode of all three lists even when a query fails.
    ''' </summary>
    Private Sub Nacist()


        Dim cmdSel As New SqlClient.SqlCommand
        Dim rd As SqlClient.SqlDataReader = Nothing
        Try


            ' These values come from the Partner accessors, and Ulozit writes the same five values
            ' back through the matching setters.
            chkEnabled.Checked = Core.NETCore.Partneri.Partner.SYNCEnabled(iIDPartner)
            TxtLogin.Text = Core.NETCore.Partneri.Partner.SYNCLogin(iIDPartner)
            txtPwd.Text = Core.NETCore.Partneri.Partner.SYNCPwd(iIDPartner)
            nmPrirazkaPovoleni.Value = Core.NETCore.Partneri.Partner.SYNCChargePercent_Separate(iIDPartner)
            nmPrirazkaSlouceni.Value = Core.NETCore.Partneri.Partner.SYNCChargePercent_Merged(iIDPartner)


            Dim item As UltraListViewItem
            Me.lstDodavatelePovoleni.Items.Clear()
            ' An empty image size keeps the list from reserving space for item icons.
            Me.lstDodavatelePovoleni.ViewSettingsDetails.ImageSize = Size.Empty
            ' BeginUpdate suspends repainting while the rows are added. The matching EndUpdate is
            ' in Finally, so the list is not left frozen after an error.
            Me.lstDodavatelePovoleni.BeginUpdate()

            ' Lists every supplier contact (JeDodavatel=1, ID above 0) with its name and
            ' abbreviation. Povoleno is 1 when the partner has an allow row with ID_Typ 0 for that
            ' supplier, and a null ID_Typ counts as 0 through isnull. For example, a row
            ' (ID_Customer = partner, ID_Supplier = 15, ID_Typ = 0) makes supplier 15 come back
            ' with Povoleno 1 and appear checked.
            cmdSel.CommandText = "SELECT " & _
                                 "         SYSTEM_Kontakty.ID, " & _
                                 "                       v_KONTAKTY_Nazev.Nazev, " & _
                                 "                       SYSTEM_Kontakty.JeDodavatel_Zkratka ," & _
                                 "                       CASE WHEN PovoleniDodavatele.ID is null THEN 0 ELSE 1 END as Povoleno " & _
                                 " FROM " & _
                                 "            SYSTEM_Kontakty " & _
                                 "                       LEFT JOIN " & _
                                 "                       v_KONTAKTY_Nazev " & _
                                 "                       ON v_KONTAKTY_Nazev.ID=SYSTEM_Kontakty.ID " & _
                                 "                       LEFT JOIN " & _
                                 "                       (SELECT ID, ID_Supplier FROM SYSTEM_Kontakty_AllowSupplier with (nolock) WHERE ID_Customer=" & iIDPartner & " AND isnull(ID_Typ,0)=0) PovoleniDodavatele " & _
                                 "                       ON PovoleniDodavatele.ID_Supplier=SYSTEM_Kontakty.ID" & _
                                 " WHERE " & _
                                 "         SYSTEM_Kontakty.JeDodavatel=1 AND SYSTEM_Kontakty.ID > 0" & _
                                 " ORDER BY " & _
                                 " v_KONTAKTY_Nazev.Nazev "

            cmdSel.Connection = NETCore.Database.Connection
            rd = cmdSel.ExecuteReader
            Do While Not rd Is Nothing AndAlso rd.Read
                Dim neco As Object
                ' The key is the contact ID. Ulozit converts this key back to the supplier ID, and
                ' the merged-list handler matches items across the two lists by it.
                item = New UltraListViewItem(rd("ID"))
                item.Tag = rd("ID")
                ' Concatenating with an empty string turns a DBNull name into an empty string,
                ' which matters when a contact has no row in v_KONTAKTY_Nazev.
                item.Value = rd("Nazev") & ""
                Me.lstDodavatelePovoleni.Items.Add(item)
                ' The subitem is addressed by the column key Zkratka, so that column must exist in
                ' the list's designer settings.
                item.SubItems("Zkratka").Value = rd("JeDodavatel_Zkratka") & ""

                neco = rd("Povoleno") & ""
                ' Val of the string "1" is 1, so only an existing allow row checks the item, and
                ' any other value leaves it unchecked.
                If Val(neco) = 1 Then
                    item.CheckState = CheckState.Checked
                Else
                    item.CheckState = CheckState.Unchecked
                End If
            Loop
            ' The reader must be closed here because the same command and connection run the next
            ' query straight away.
            rd.Close()

            ' The separate list is already filled at this point. If check-state events fire while
            ' the merged list loads, the merged-list handler can then find and disable each
            ' matching separate item.
            Me.lstDodavateleSlouceni.Items.Clear()
            Me.lstDodavateleSlouceni.ViewSettingsDetails.ImageSize = Size.Empty
            Me.lstDodavateleSlouceni.BeginUpdate()

            ' Same supplier query as the first list, but the allow rows are filtered to ID_Typ 1,
            ' the merged mode.
            cmdSel.CommandText = "SELECT " & _
                                 "         SYSTEM_Kontakty.ID, " & _
                                 "                       v_KONTAKTY_Nazev.Nazev, " & _
                                 "                       SYSTEM_Kontakty.JeDodavatel_Zkratka ," & _
                                 "                       CASE WHEN PovoleniDodavatele.ID is null THEN 0 ELSE 1 END as Povoleno " & _
                                 " FROM " & _
                                 "            SYSTEM_Kontakty " & _
                                 "                       LEFT JOIN " & _
                                 "                       v_KONTAKTY_Nazev " & _
                                 "                       ON v_KONTAKTY_Nazev.ID=SYSTEM_Kontakty.ID " & _
                                 "                       LEFT JOIN " & _
                                 "                       (SELECT ID, ID_Supplier FROM SYSTEM_Kontakty_AllowSupplier with (nolock) WHERE ID_Customer=" & iIDPartner & " AND isnull(ID_Typ,0)=1) PovoleniDodavatele " & _
                                 "                       ON PovoleniDodavatele.ID_Supplier=SYSTEM_Kontakty.ID" & _
                                 " WHERE " & _
                                 "         SYSTEM_Kontakty.JeDodavatel=1 AND SYSTEM_Kontakty.ID > 0" & _
                                 " ORDER BY " & _
                                 " v_KONTAKTY_Nazev.Nazev "

            cmdSel.Connection = NETCore.Database.Connection
            rd = cmdSel.ExecuteReader
            Do While Not rd Is Nothing AndAlso rd.Read
                Dim neco As Object
                Dim item2 As UltraListViewItem
                item2 = New UltraListViewItem(rd("ID"))
                item2.Tag = rd("ID")
                item2.Value = rd("Nazev") & ""
                Me.lstDodavateleSlouceni.Items.Add(item2)
                item2.SubItems("Zkratka").Value = rd("JeDodavatel_Zkratka") & ""

                neco = rd("Povoleno") & ""
                If Val(neco) = 1 Then
                    item2.CheckState = CheckState.Checked
                Else
                    item2.CheckState = CheckState.Unchecked
                End If
            Loop
            rd.Close()


            'sklady
            Me.lstSklady.Items.Clear()
            Me.lstSklady.ViewSettingsDetails.ImageSize = Size.Empty
            Me.lstSklady.BeginUpdate()

            ' Lists warehouses at ID_Level 1 or 2, ordered by number, with their centre shown as
            ' "(Number) Name". For example, a centre with number 12 and no name shows as "(12) ".
            ' Here ID_Supplier in the allow table holds the warehouse ID, and ID_Typ 2 marks these
            ' rows.
            cmdSel.CommandText = "SELECT      PROVOZOVNY_CIS_Sklady.ID, " & _
                                 "						PROVOZOVNY_CIS_Sklady.Locked,           " & _
                                 "PROVOZOVNY_CIS_Sklady.Archivace, " & _
                                 "					 '(' + isnull(PROVOZOVNY_CIS_Strediska.Number,'') + ') ' + isnull(PROVOZOVNY_CIS_Strediska.Nazev,'') as Stredisko, " & _
                                 "					PROVOZOVNY_CIS_Sklady.Number, " & _
                                 "					PROVOZOVNY_CIS_Sklady.Name, " & _
                                 "					PROVOZOVNY_CIS_Sklady.Popis, " & _
                                 "					CASE WHEN isnull(EshopView,0)=1 THEN 'ANO' ELSE 'NE' END as EshopView, " & _
                                 " " & _
                                 " CASE WHEN PovoleniDodavatele.ID is null THEN 0 ELSE 1 END as Povoleno " & _
                                 " FROM " & _
                                 "           PROVOZOVNY_CIS_Sklady " & _
                                 "                   LEFT JOIN " & _
                                 "                   PROVOZOVNY_CIS_Strediska ON PROVOZOVNY_CIS_Strediska.ID= PROVOZOVNY_CIS_Sklady.ID_Stredisko " & _
                                 " " & _
                                 "                       LEFT JOIN " & _
                                 "                       (SELECT ID, ID_Supplier FROM SYSTEM_Kontakty_AllowSupplier with (nolock) WHERE ID_Customer=" & iIDPartner & " AND isnull(ID_Typ,0)=2) PovoleniDodavatele " & _
                                 "                       ON PovoleniDodavatele.ID_Supplier=PROVOZOVNY_CIS_Sklady.ID" & _
                                 " WHERE " & _
                                 "        PROVOZOVNY_CIS_Sklady.ID_Level=1 OR PROVOZOVNY_CIS_Sklady.ID_Level=2" & _
                                 " ORDER BY " & _
                                 "  PROVOZOVNY_CIS_Sklady.Number "

            cmdSel.Connection = NETCore.Database.Connection
            rd = cmdSel.ExecuteReader
            Do While Not rd Is Nothing AndAlso rd.Read
                Dim neco As Object
                Dim item3 As UltraListViewItem
                ' Warehouse items get only a key and no Tag. Ulozit reads just the key, so the key
                ' alone carries the warehouse ID.
                item3 = New UltraListViewItem(rd("ID"))
                item3.Value = Trim(rd("Name") & "")

                Me.lstSklady.Items.Add(item3)
                item3.SubItems("Cislo").Value = rd("Number") & ""
                item3.SubItems("Pobocka").Value = rd("Stredisko") & ""

                neco = rd("Povoleno") & ""
                If Val(neco) = 1 Then
                    item3.CheckState = CheckState.Checked
                Else
                    item3.CheckState = CheckState.Unchecked
                End If
            Loop
            rd.Close()


            ' The price grid is loaded inside the same Try, so a failure there goes to the same
            ' error handler.
            NacistCeny()


        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(rd, cmdSel)
            Me.lstDodavatelePovoleni.EndUpdate()
            Me.lstDodavateleSlouceni.EndUpdate()
            Me.lstSklady.EndUpdate()
        End Try


    End Sub


    ''' <summary>
    ''' Loads one grid row per distinct non-empty TecDoc_BrandName among products at ID_Level 1.
    ''' Each row is left-joined to this partner's saved surcharge for that brand, so brands with no
    ''' saved value show an empty PercentAdd.
    ''' </summary>
    Private Sub NacistCeny()
        Dim SQLL As String
        SQLL = "SELECT			" & _
               "			Vyrobci.Vyrobce, 							" & _
               "			SYSTEM_Kontakty_SYNC_Prices.PercentAdd			" & _
               "FROM				" & _
               "			(select distinct TecDoc_BrandName as Vyrobce from SKLAD_Produkty with (nolock) where ID_Level=1) Vyrobci 							" & _
               "			LEFT JOIN 							" & _
               "			(SELECT * FROM SYSTEM_Kontakty_SYNC_Prices WHERE SYSTEM_Kontakty_SYNC_Prices.IDKontakt=" & iIDPartner & ")  SYSTEM_Kontakty_SYNC_Prices ON SYSTEM_Kontakty_SYNC_Prices.BrandName=Vyrobci.Vyrobce			" & _
               "WHERE				" & _
               "				len(Vyrobci.Vyrobce) > 0		" & _
               "ORDER BY		Vyrobci.Vyrobce "


        grd.LoadData(SQLL, False)

    End Sub

    ''' <summary>
    ''' Committing the row on every cell change keeps the grid's row values current, so OnSaveForm
    ''' reads the edited percentages even if the user never leaves the cell.
    ''' </summary>
    Private Sub grd_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grd.CellChange
        e.Cell.Row.Update()
    End Sub

    ''' <summary>
    ''' Sets up the two columns returned by NacistCeny: a read-only brand column and an editable
    ''' percentage column. The two column keys must match the aliases in that query.
    ''' </summary>
    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        Dim band As Infragistics.Win.UltraWinGrid.UltraGridBand

        With e.Layout


            .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            .Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
            .Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False

            ' Get the band.
            band = .Bands(0)


            Dim ColumnTemp As Infragistics.Win.UltraWinGrid.UltraGridColumn

            ColumnTemp = band.Columns("Vyrobce")
            ColumnTemp.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            ColumnTemp.CellAppearance.BackColor = Color.WhiteSmoke
            ColumnTemp.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            ColumnTemp.CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            ColumnTemp.CellAppearance.ForeColorDisabled = Color.Black

            ColumnTemp.Header.Caption = "Výrobce"
            ' The brand column takes the form width minus the 80 pixels given to the percentage
            ' column, and ResizeAllColumns then fits both to the grid.
            ColumnTemp.Width = Me.Width - (80)
            ColumnTemp = Nothing


            ColumnTemp = band.Columns("PercentAdd")
            ColumnTemp.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            ColumnTemp.CellAppearance.BackColor = Color.White
            ColumnTemp.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            ColumnTemp.CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            ' Percentage cells are edited through UltraNumericEditor1, so the editor's settings
            ' decide which values can be entered.
            ColumnTemp.EditorComponent = UltraNumericEditor1


            ColumnTemp.Header.Caption = "Přirážka (%)"
            ColumnTemp.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnMouseEnter

            ColumnTemp.Width = 80
            ColumnTemp = Nothing
            band = Nothing

        End With
    End Sub
    ''' <summary>
    ''' Writes the five partner values through the Partner setters, then rebuilds all allow rows for
    ''' the partner. It first deletes every row whatever its ID_Typ, then inserts one row per
    ''' checked item. For example, merged items with keys 4 and 9 checked produce rows (partner, 4,
    ''' 1) and (partner, 9, 1).
    ''' </summary>
    Private Sub Ulozit()
        Dim cmdSel As New SqlClient.SqlCommand
        cmdSel.Connection = NETCore.Database.Connection
        Try
            Core.NETCore.Partneri.Partner.SYNCEnabled(iIDPartner) = chkEnabled.Checked
            Core.NETCore.Partneri.Partner.SYNCLogin(iIDPartner) = TxtLogin.Text
            Core.NETCore.Partneri.Partner.SYNCPwd(iIDPartner) = txtPwd.Text
            Core.NETCore.Partneri.Partner.SYNCChargePercent_Separate(iIDPartner) = nmPrirazkaPovoleni.Value
            Core.NETCore.Partneri.Partner.SYNCChargePercent_Merged(iIDPartner) = nmPrirazkaSlouceni.Value


            ' This delete removes the rows of all three types at once, so all three loops below
            ' must run to restore the saved state.
            cmdSel.CommandText = " DELETE SYSTEM_Kontakty_AllowSupplier  WHERE ID_Customer=" & iIDPartner & " "
            cmdSel.ExecuteNonQuery()


            Dim neco As UltraListViewItem
            ' Separate-list items unchecked by the merged-list handler are not in CheckedItems, so
            ' a supplier chosen for merging gets no ID_Typ 0 row.
            For Each neco In Me.lstDodavatelePovoleni.CheckedItems
                cmdSel.CommandText = "INSERT INTO SYSTEM_Kontakty_AllowSupplier " & _
                                     "                (ID_Customer,ID_Supplier,ID_Typ) " & _
                                     "                SELECT  " & iIDPartner & ", " & Val(neco.Key) & ",0 "
                cmdSel.ExecuteNonQuery()
            Next

            For Each neco In Me.lstDodavateleSlouceni.CheckedItems
                cmdSel.CommandText = "INSERT INTO SYSTEM_Kontakty_AllowSupplier " & _
                                     "                (ID_Customer,ID_Supplier,ID_Typ) " & _
                                     "                SELECT  " & iIDPartner & ", " & Val(neco.Key) & ",1 "
                cmdSel.ExecuteNonQuery()
            Next


            For Each neco In Me.lstSklady.CheckedItems
                cmdSel.CommandText = "INSERT INTO SYSTEM_Kontakty_AllowSupplier " & _
                                     "                (ID_Customer,ID_Supplier,ID_Typ) " & _
                                     "                SELECT  " & iIDPartner & ", " & Val(neco.Key) & ",2 "
                cmdSel.ExecuteNonQuery()
            Next


        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(cmdSel)
        End Try


    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Only the dialog result is set and the form is closed, and the settings are written by
        ' the OnSaveForm handler.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
   
    Private Sub chkEnabled_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnabled.CheckedChanged
       
        SetTlacitka()


    End Sub
    ''' <summary>
    ''' Enables the login, password, lists and toolbars only while chkEnabled is checked. Each
    ''' ManageSupplier tool is enabled only when its list has exactly one selected item with a Tag
    ''' above 0. For example, no selection, two selected items or a Tag of 0 all disable it.
    ''' </summary>
    Private Sub SetTlacitka()

        TxtLogin.Enabled = chkEnabled.Checked
        txtPwd.Enabled = chkEnabled.Checked

        lstDodavatelePovoleni.Enabled = chkEnabled.Checked
        lstDodavateleSlouceni.Enabled = chkEnabled.Checked
        lstSklady.Enabled = chkEnabled.Checked
        tbSuppliersMerge.Enabled = chkEnabled.Checked
        tbSuppliersAllow.Enabled = chkEnabled.Checked


        If Me.lstDodavatelePovoleni.SelectedItems.Count = 1 Then
            If Val(Me.lstDodavatelePovoleni.SelectedItems(0).Tag & "") > 0 Then
                Me.tbSuppliersAllow.Tools("ManageSupplier").SharedProps.Enabled = True
            Else
                Me.tbSuppliersAllow.Tools("ManageSupplier").SharedProps.Enabled = False
            End If
        Else
            Me.tbSuppliersAllow.Tools("ManageSupplier").SharedProps.Enabled = False
        End If

        If Me.lstDodavateleSlouceni.SelectedItems.Count = 1 Then
            If Val(Me.lstDodavateleSlouceni.SelectedItems(0).Tag & "") > 0 Then
                Me.tbSuppliersMerge.Tools("ManageSupplier").SharedProps.Enabled = True
            Else
                Me.tbSuppliersMerge.Tools("ManageSupplier").SharedProps.Enabled = False
            End If
        Else
            Me.tbSuppliersMerge.Tools("ManageSupplier").SharedProps.Enabled = False
        End If
    End Sub

    Private Sub lstDodavateleSlouceni_ItemActivated(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemActivatedEventArgs) Handles lstDodavateleSlouceni.ItemActivated

    End Sub

    ''' <summary>
    ''' One handler serves both supplier lists, since a selection change in either can change which
    ''' ManageSupplier tool is usable.
    ''' </summary>
    Private Sub lstDodavatele_ItemSelectionChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemSelectionChangedEventArgs) Handles lstDodavatelePovoleni.ItemSelectionChanged, lstDodavateleSlouceni.ItemSelectionChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' When a supplier is checked in the merged list, its item in the separate list is unchecked,
    ''' disabled, greyed and struck through, so the two modes can't both be chosen. When it is
    ''' unchecked, that item is enabled and restored to normal look but stays unchecked. The Exists
    ''' test skips keys that are missing from the separate list.
    ''' </summary>
    Private Sub lstDodavateleSlouceni_ItemCheckStateChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemCheckStateChangedEventArgs) Handles lstDodavateleSlouceni.ItemCheckStateChanged

        If Me.lstDodavatelePovoleni.Items.Exists(e.Item.Key) AndAlso e.Item.CheckState = CheckState.Checked Then
            Me.lstDodavatelePovoleni.Items(e.Item.Key).Enabled = False
            Me.lstDodavatelePovoleni.Items(e.Item.Key).CheckState = CheckState.Unchecked
            Me.lstDodavatelePovoleni.Items(e.Item.Key).Appearance.ForeColor = Color.DimGray
            Me.lstDodavatelePovoleni.Items(e.Item.Key).Appearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.True
        ElseIf Me.lstDodavatelePovoleni.Items.Exists(e.Item.Key) Then
            Me.lstDodavatelePovoleni.Items(e.Item.Key).Enabled = True
            Me.lstDodavatelePovoleni.Items(e.Item.Key).Appearance.ForeColor = Color.Black
            Me.lstDodavatelePovoleni.Items(e.Item.Key).Appearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.False
        End If

    End Sub

    ''' <summary>
    ''' SelectAll and DeselectAll set every merged item. AllNotAllowed checks each merged item whose
    ''' supplier is not checked in the separate list, or is not in it at all, and leaves the others
    ''' as they are. For example, supplier 7 checked in the separate list is left alone, while
    ''' supplier 8 unchecked there becomes checked here and so disables separate item 8.
    ''' </summary>
    Private Sub tbSuppliersMerge_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbSuppliersMerge.ToolClick
        Select Case e.Tool.Key
            Case "SelectAll"
                Dim itm As UltraListViewItem
                Me.lstDodavateleSlouceni.BeginUpdate()
                For Each itm In Me.lstDodavateleSlouceni.Items
                    itm.CheckState = CheckState.Checked
                Next
                Me.lstDodavateleSlouceni.EndUpdate()
            Case "DeselectAll"
                Dim itm As UltraListViewItem
                Me.lstDodavateleSlouceni.BeginUpdate()
                For Each itm In Me.lstDodavateleSlouceni.Items
                    itm.CheckState = CheckState.Unchecked
                Next
                Me.lstDodavateleSlouceni.EndUpdate()
            Case "AllNotAllowed"
                Dim itm As UltraListViewItem
                Me.lstDodavateleSlouceni.BeginUpdate()
                For Each itm In Me.lstDodavateleSlouceni.Items
                    If Me.lstDodavatelePovoleni.Items.Exists(itm.Key) Then
                        If Me.lstDodavatelePovoleni.Items(itm.Key).CheckState <> CheckState.Checked Then
                            itm.CheckState = CheckState.Checked
                        End If
                    Else
                        itm.CheckState = CheckState.Checked
                    End If
                Next
                Me.lstDodavateleSlouceni.EndUpdate()
            Case "ManageSupplier"
                ' SelectedItems(0) relies on SetTlacitka enabling this tool only when exactly one
                ' item is selected.
                Core.NETCore.Partneri.Partner.GetNew.ShowSetting_Supplier(Val(Me.lstDodavateleSlouceni.SelectedItems(0).Key & ""))


        End Select
        ' Refreshes the controls after any tool, since checking items can change what is enabled.
        SetTlacitka()


    End Sub

    ''' <summary>
    ''' Toolbar actions for the separate list. It has no AllNotAllowed case.
    ''' </summary>
    Private Sub tbSuppliersAllow_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbSuppliersAllow.ToolClick
        Select Case e.Tool.Key
            Case "SelectAll"
                Dim itm As UltraListViewItem
                Me.lstDodavatelePovoleni.BeginUpdate()
                For Each itm In Me.lstDodavatelePovoleni.Items
                    ' Disabled items are skipped, so suppliers already checked in the merged list
                    ' stay unchecked here.
                    If itm.Enabled Then itm.CheckState = CheckState.Checked
                Next
                Me.lstDodavatelePovoleni.EndUpdate()
            Case "DeselectAll"
                Dim itm As UltraListViewItem
                Me.lstDodavatelePovoleni.BeginUpdate()
                For Each itm In Me.lstDodavatelePovoleni.Items
                    itm.CheckState = CheckState.Unchecked
                Next
                Me.lstDodavatelePovoleni.EndUpdate()
            Case "ManageSupplier"
                ' Opens the supplier settings for the single selected item, relying on the same
                ' selection rule as the merged toolbar.
                Core.NETCore.Partneri.Partner.GetNew.ShowSetting_Supplier(Val(Me.lstDodavatelePovoleni.SelectedItems(0).Key & ""))

        End Select
        SetTlacitka()

    End Sub



    ''' <summary>
    ''' Saves in two stages. Ulozit first writes the partner values and the checklist rows, and then
    ''' this handler deletes the partner's brand percentages and inserts one row per grid row whose
    ''' value is not 0. A brand left at 0 is therefore not stored, and on reload it comes back with
    ''' an empty PercentAdd from the left join.
    ''' </summary>
    Private Sub frmSyncConfig_OnSaveForm() Handles Me.OnSaveForm

        Ulozit()

        Dim cmdSel As New SqlClient.SqlCommand
        cmdSel.Connection = NETCore.Database.Connection
        Try

            cmdSel.CommandText = "DELETE	SYSTEM_Kontakty_SYNC_Prices  WHERE IDKontakt = " & iIDPartner & "  "

            cmdSel.ExecuteNonQuery()


            Dim RowB As Infragistics.Win.UltraWinGrid.UltraGridRow


            Dim sVyrobce As String
            Dim dPerc As Double


            For Each RowB In grd.Rows
                sVyrobce = Trim(RowB.Cells("Vyrobce").Value & "")
                ' cSysnum converts the cell text to a number, and only a nonzero result leads to
                ' an insert.
                dPerc = Core.NETCore.Database.cSysnum(RowB.Cells("PercentAdd").Value & "")

                If dPerc <> 0 Then

                    ' The brand name goes in as a parameter, and the percentage is formatted by
                    ' cSQLnum into the SQL text.
                    cmdSel.CommandText = "INSERT INTO SYSTEM_Kontakty_SYNC_Prices (IDKontakt, BrandName, PercentAdd) " & _
                                         " SELECT  " & iIDPartner & ", " & "@BrandName, " & Core.NETCore.Database.cSQLnum(dPerc)
                    ' The command is reused for every row, so the old parameters are cleared
                    ' first. Otherwise each row would add another @BrandName to the command.
                    cmdSel.Parameters.Clear()
                    cmdSel.Parameters.AddWithValue("@BrandName", sVyrobce)
                    cmdSel.ExecuteNonQuery()
                End If

            Next


        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(cmdSel)
        End Try


    End Sub



End Class
