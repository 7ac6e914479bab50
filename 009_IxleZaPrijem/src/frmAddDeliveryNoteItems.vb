' Lists the unassigned document items (DOKLADY_Polozky rows whose ID_Doklad is null or -1) whose
' delivery-note document's ID_Kontakt matches the partner passed in. It lets the user pick single
' items, or whole delivery notes, to attach to the document whose ID is also passed in. Nacist
' fills lstItems with one row per item and lstDodListy with one row per distinct delivery note,
' and links them by storing each item's delivery-note ID in its Tag. Check-state handlers on
' either list keep the other list in step, recolour rows and call Vypocet to refresh the totals,
' using iLoaded to ignore the events their own changes raise. When the form's OnSaveForm event
' fires, Ulozit writes the link rows and stamps the checked items with the target document ID.
Imports Core.NETCore.Database
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic
Imports Core.CurrentConnection

Public Class frmAddDeliveryNoteItems
    ''' <summary>
    ''' Partner ID; the load query keeps only delivery notes whose ID_Kontakt equals it.
    ''' </summary>
    Dim iIDDodavatel As Integer = -1
    ''' <summary>
    ''' Target document ID that Ulozit writes into DOKLADY_Polozky.ID_Doklad and into the link
    ''' table.
    ''' </summary>
    Dim iIDDoklad As Integer = -1
    ''' <summary>
    ''' Event guard. It is False while the constructor loads data and while a handler is changing
    ''' check states itself, so the check and search handlers return at once instead of reacting to
    ''' programmatic changes.
    ''' </summary>
    Dim iLoaded As Boolean = False

    Sub New(ByVal IDDodavatel As Integer, ByVal IDDoklad As Integer)

        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Panel1.BringToFront()
        ' Nacist reads iIDDodavatel, so both IDs must be stored before it runs.
        iIDDodavatel = IDDodavatel
        iIDDoklad = IDDoklad
        ICaptionEditForm1.Description = Core.NETCore.Partneri.Partner.Nazev(IDDodavatel)
        ' Loading happens before iLoaded becomes True, so nothing added to the lists here runs the
        ' check or search handlers.
        Nacist()
        iLoaded = True


    End Sub

    ''' <summary>
    ''' Fills both lists from one query. Every item row carries its delivery note's header columns,
    ''' so the note list is built as a side effect of reading the items.
    ''' </summary>
    Private Sub Nacist()
        Dim tmpCmd As New SqlCommand
        Dim tmpReader As SqlDataReader = Nothing
        Dim sSQLCommand As String
        Try


            ' Each list is cleared and put into BeginUpdate before the query; the Finally block
            ' ends both updates even when the query fails.
            lstItems.Items.Clear()
            lstItems.BeginUpdate()
            lstItems.ViewSettingsDetails.ImageSize = System.Drawing.Size.Empty
            lstDodListy.Items.Clear()
            lstDodListy.BeginUpdate()
            lstDodListy.ViewSettingsDetails.ImageSize = System.Drawing.Size.Empty


            ' Columns come from DOKLADY_Polozky joined to its delivery-note header (DOKLADY,
            ' joined twice under different aliases on ID_DodaciList), currencies, cost centre,
            ' unit, group and product levels, and stock cards of the current session's warehouse
            ' (IDSklad). CorrectionWarn is 1 only for an item marked for receipt, not yet
            ' received, with a negative quantity whose absolute value exceeds MJ_FIFO. The
            ' reservation join matches -999 when ID_Skupina is not positive, so items without a
            ' group get no reservation row.
            sSQLCommand = "SELECT     DOKLADY_Polozky.ID, " & _
            "            DOKLADY_Polozky.ID_Zaloha, " & _
            "            DOKLADY_Polozky.ID_DodaciList, " & _
            "            DOKLADY_Polozky.ID_Prijemka, " & _
            "            DOKLADY_Polozky.ID_Produkt, " & _
            "            DOKLADY_Polozky.ID_Skupina, " & _
            "            DOKLADY_Polozky.ID_SkladKarta, " & _
            "            DOKLADY_Polozky.ID_DruhPohybu , " & _
            "            DOKLADY_Polozky.ID_MJednotka, " & _
            "           DOKLADY_Polozky.ID_DPH , " & _
            "            DOKLADY_Polozky.ID_Typ , " & _
            "            DOKLADY_Polozky.PrijmoutNaSklad , " & _
            "           DOKLADY_Polozky.PrijmutoNaSklad ,  " & _
            "			  CASE WHEN isnull(DOKLADY_Polozky.PrijmoutNaSklad,0)=1 AND isnull(DOKLADY_Polozky.PrijmutoNaSklad,0)=0 AND isnull(SklZustatek.MJ_FIFO,0.0) < ABS(DOKLADY_Polozky.Mnozstvi_Prijem) AND DOKLADY_Polozky.Mnozstvi_Prijem < 0.00 THEN 1 ELSE 0 END as CorrectionWarn, " & _
            "           DOKLADY_Polozky_Typy.Nazev as TypPolozky , " & _
            "           CASE WHEN DOKLADY_Polozky.ID_Typ=1 OR DOKLADY_Polozky.ID_Typ=10 THEN isnull(Skupiny.Kod_Zbozi,'') + ' (' + isnull(Skupiny.TecDoc_BrandName,'') + ') - ' + isnull(SKLAD_CIS_Nazvy.Nazev,'') ELSE isnull(DOKLADY_Polozky.Cizi_Nazev,'') END as Fakturovana_Polozka , " & _
            "           Produkty.Kod_Zbozi as CisloProduktu, " & _
            "           Skupiny.Kod_Zbozi as CisloSkupiny, " & _
            "           Skupiny.TecDoc_BrandName as Znacka , " & _
            "           isnull(SKLAD_CIS_Nazvy.Nazev, '') + ' ' + isnull(Skupiny.Nazev_2,'')  as Nazev , " & _
            "            ltrim(isnull(DOKLADY_Polozky.Cizi_Kod,'') + ' ' + isnull(DOKLADY_Polozky.Cizi_Nazev,'')) as Fakturovana_Polozka_Cizi , " & _
            "           CASE WHEN DOKLADY_Polozky.ID_Typ=1  OR DOKLADY_Polozky.ID_Typ=10 THEN DOKLADY_Polozky.Cizi_Kod ELSE '' END as Cizi_Kod , " & _
            "           CASE WHEN DOKLADY_Polozky.ID_Typ=1  OR DOKLADY_Polozky.ID_Typ=10 THEN DOKLADY_Polozky.Cizi_Nazev ELSE '' END as Cizi_Nazev , " & _
            "           DOKLADY_Polozky.Mnozstvi_Prijem , " & _
            "            a_Ciselnik.Val_3 AS MJ_Zkratka, " & _
            "            DOKLADY_Polozky.Cena_MJ, " & _
            "            DOKLADY_Polozky.Cena_Celkem, " & _
            "           DOKLADY_Polozky.Cena_MJ_Cizi , " & _
            "            DOKLADY_Polozky.Cena_Celkem_Cizi, " & _
            "           DOKLADY_Polozky.Sleva_Procenta, " & _
            "           DOKLADY_Polozky.Sleva_Castka, " & _
            "           DOKLADY_Polozky.Sleva_Castka_Cizi, " & _
            "           DOKLADY_Polozky.Cena_MJ_PoSleve, " & _
            "           DOKLADY_Polozky.Cena_MJ_PoSleve_Cizi, " & _
            "           DOKLADY_Polozky.Cena_Celkem_PoSleve, " & _
            "           DOKLADY_Polozky.Cena_Celkem_PoSleve_Cizi, " & _
            "			 DOKLADY_Polozky.Cena_Celkem_DPH_Cizi , " & _
            "           DOKLADY_DodaciListy.Cislo_Dokladu as Cislo, " & _
            "            DOKLADY_DodaciListy.Datum as Datum, " & _
            "            DOKLADY_Polozky.Poznamka , " & _
            "			CASE WHEN isnull(DOKLADY_Polozky.PrijmoutNaSklad,0)=1 AND isnull(DOKLADY_Polozky.PrijmutoNaSklad,0)=0 AND isnull(SklZustatek.MJ_FIFO,0.0) < ABS(DOKLADY_Polozky.Mnozstvi_Prijem) AND DOKLADY_Polozky.Mnozstvi_Prijem < 0.00 THEN 'Není zásoba' ELSE '' END as CorrectionWarnText, " & _
            "				DOKLADY_Prijemky.Datum as PrijemkaDatum, " & _
            "				DOKLADY_Prijemky.Cislo as PrijemkaCislo, " & _
            "				PROVOZOVNY_CIS_Sklady.Number + PROVOZOVNY_CIS_Sklady.Name as PrijemkaSklad, " & _
            "			isnull(DOKLADY.Castka_Zaklad,0.00 ) as Castka_Zaklad, " & _
            "			isnull(DOKLADY.Castka_Celkem,0.00) as Castka_Celkem , " & _
            "			MenyZaklad.Val_2 as MenaZaklad, " & _
            "			isnull(DOKLADY.Castka_Zaklad_Cizi,0.00 ) as Castka_Zaklad_Cizi, " & _
            "			isnull(DOKLADY.Castka_Celkem_Cizi,0.00) as Castka_Celkem_Cizi , " & _
            "			Meny.Val_2 as Mena, " & _
            "           '(' + PROVOZOVNY_CIS_Strediska.Number + ') -' + PROVOZOVNY_CIS_Strediska.Nazev as Stredisko " & _
            "FROM       DOKLADY_Polozky with (nolock) " & _
            "				LEFT JOIN " & _
            "				DOKLADY with (nolock) ON DOKLADY.ID=DOKLADY_Polozky.ID_DodaciList " & _
            "				LEFT JOIN a_Ciselnik Meny " & _
            "				ON Meny.ID=DOKLADY.ID_Mena_Cizi " & _
            "				LEFT JOIN a_Ciselnik MenyZaklad " & _
            "				ON MenyZaklad.ID=DOKLADY.ID_Mena " & _
            "           LEFT JOIN " & _
            "           PROVOZOVNY_CIS_Strediska ON PROVOZOVNY_CIS_Strediska.ID = DOKLADY.ID_Stredisko " & _
            "           LEFT JOIN " & _
            "           DOKLADY_Polozky_Typy  with (nolock) ON DOKLADY_Polozky_Typy.ID=DOKLADY_Polozky.ID_Typ " & _
            "           LEFT  JOIN " & _
            "           SKLAD_Produkty  with (nolock) ON DOKLADY_Polozky.ID_Produkt=SKLAD_Produkty.ID " & _
            "			 LEFT JOIN " & _
            "			DOKLADY_Prijemky with (nolock) ON DOKLADY_Prijemky.ID=DOKLADY_Polozky.ID_Prijemka " & _
            "			 LEFT JOIN " & _
            "			PROVOZOVNY_CIS_Sklady with (nolock) ON DOKLADY_Prijemky.ID_Sklad=PROVOZOVNY_CIS_Sklady.ID " & _
            "           LEFT JOIN " & _
            "           std_Produkty  with (nolock) ON std_Produkty.ID = SKLAD_Produkty.ID_Parent " & _
            "           LEFT JOIN " & _
            "           a_Ciselnik  with (nolock) ON DOKLADY_Polozky.ID_MJednotka = a_Ciselnik.ID " & _
            "           LEFT JOIN " & _
            "           DOKLADY DOKLADY_DodaciListy  with (nolock) ON DOKLADY_Polozky.ID_DodaciList = DOKLADY_DodaciListy.ID " & _
            "           LEFT JOIN " & _
            "           (SELECT ID, TecDoc_BrandName, Nazev_2, ID_Nazev, Kod_Zbozi FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1) Skupiny ON DOKLADY_Polozky.ID_Skupina = Skupiny.ID " & _
            "           LEFT JOIN " & _
            "           (SELECT ID,  Kod_Zbozi FROM SKLAD_Produkty with (nolock) WHERE ID_Level=2) Produkty ON DOKLADY_Polozky.ID_Produkt = Produkty.ID " & _
            "           LEFT JOIN " & _
            "           SKLAD_CIS_Nazvy  with (nolock) ON Skupiny.ID_Nazev = SKLAD_CIS_Nazvy.ID " & _
            "           LEFT JOIN " & _
            "           (SELECT Sum (isnull(SKLAD_Karty.MJ_Rezervace,0.0)) as MJRezervace , SKLAD_Produkty.ID_Parent as ID_Skupina FROM " & _
            "(SELECT MJ_Rezervace,ID_Produkt FROM SKLAD_Karty with (nolock) " & _
            " WHERE ID_Sklad=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & _
            ") SKLAD_Karty JOIN SKLAD_Produkty with (nolock) ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt " & _
            " GROUP BY SKLAD_Produkty.ID_Parent) " & _
            " Rezervace " & _
            "           ON Rezervace.ID_Skupina = CASE WHEN DOKLADY_Polozky.ID_Skupina > 0 THEN DOKLADY_Polozky.ID_Skupina ELSE -999 END " & _
            "            LEFT JOIN " & _
            "          (SELECT MJ_FIFO, ID_Produkt FROM SKLAD_Karty  with (nolock) WHERE ID_Sklad=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & ") SklZustatek ON SklZustatek.ID_Produkt = DOKLADY_Polozky.ID_Produkt "

            ' Keeps only items not yet attached to any document (null ID_Doklad counts as -1)
            ' whose delivery note belongs to the partner. Because DOKLADY_DodaciListy is tested
            ' here, items whose note row is missing are dropped despite the LEFT JOIN.
            sSQLCommand = sSQLCommand & _
          " WHERE      isnull(DOKLADY_Polozky.ID_Doklad,-1) = -1 and DOKLADY_DodaciListy.ID_Kontakt=" & iIDDodavatel & ""


            ' Wrapping the query as a derived table lets ORDER BY ID sort rows by item ID. Each
            ' note's list row therefore takes its values from the note's lowest-ID item.
            sSQLCommand = "SELECT * FROM (" & sSQLCommand & ") DTBL ORDER BY ID "
            tmpCmd.CommandText = sSQLCommand
            tmpCmd.Connection = Core.NETCore.Database.Connection
            tmpReader = tmpCmd.ExecuteReader

            Dim i As Infragistics.Win.UltraWinListView.UltraListViewItem
            Dim ii As Infragistics.Win.UltraWinListView.UltraListViewItem
            While tmpReader.Read = True
                ' The item is created from the row's ID, which the code later reads back through
                ' Key; its displayed value is the product code.
                i = New Infragistics.Win.UltraWinListView.UltraListViewItem(tmpReader("ID"))
                Me.lstItems.Items.Add(i)
                i.Value = Trim(tmpReader("CisloProduktu") & "")
                ' Tag holds the delivery-note ID as a number; AreAllItemsChecked, CheckItems and
                ' Ulozit compare it with note IDs to find a note's items. Val turns a null ID into
                ' 0.
                i.Tag = Val(tmpReader("ID_DodaciList") & "")
                i.SubItems("kod_skupiny").Value = tmpReader("CisloSkupiny")
                i.SubItems("Vyrobce").Value = Trim(tmpReader("Znacka") & "")
                i.SubItems("Nazev").Value = Trim(tmpReader("Nazev") & "")
                i.SubItems("mnozstvi").Value = tmpReader("Mnozstvi_Prijem")
                ' Shown prices are the foreign-currency amounts after discount, and Vypocet sums
                ' CenaCelkem and CenaCelkemCiziDPH from these subitems.
                i.SubItems("CenaMJ").Value = tmpReader("Cena_MJ_PoSleve_Cizi")
                i.SubItems("CenaCelkem").Value = tmpReader("Cena_Celkem_PoSleve_Cizi")
                i.SubItems("CenaCelkemCiziDPH").Value = tmpReader("Cena_Celkem_DPH_Cizi")
                i.SubItems("DodList").Value = tmpReader("Cislo")
                i.SubItems("Datum").Value = Format(tmpReader("Datum"), "dd.MM.yyyy HH:mm")
                ' A note is added only the first time one of its items is read, so each delivery
                ' note appears once even when it has several items. Its header values come from
                ' that first row.
                If Not lstDodListy.Items.Exists(tmpReader("ID_DodaciList")) Then
                    ii = New Infragistics.Win.UltraWinListView.UltraListViewItem(tmpReader("ID_DodaciList"))
                    Me.lstDodListy.Items.Add(ii)
                    ii.Value = Trim(tmpReader("Cislo") & "")
                    ii.SubItems("Datum").Value = tmpReader("Datum")
                    ii.SubItems("Celkem").Value = tmpReader("Castka_Zaklad_Cizi")
                    ii.SubItems("CelkemDPH").Value = tmpReader("Castka_Celkem_Cizi")
                    ii.SubItems("Mena").Value = Trim(tmpReader("Mena") & "")
                    ii.SubItems("CelkemBezDPHZakladni").Value = tmpReader("Castka_Zaklad")
                    ii.SubItems("CelkemsDPHZakladni").Value = tmpReader("Castka_Celkem")
                    ii.SubItems("MenaZaklad").Value = Trim(tmpReader("MenaZaklad") & "")
                    ii.SubItems("Stredisko").Value = Trim(tmpReader("Stredisko") & "")
                End If
            End While
            ' Set after filling, so the bold style applies to the whole group-code column rather
            ' than row by row.
            lstItems.SubItemColumns("kod_skupiny").SubItemAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        
        Catch ex As Exception
            ' A failure while reading goes to the shared error handler, and the lists keep
            ' whatever rows were added before it.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            lstDodListy.EndUpdate()
            lstItems.EndUpdate()
            ' Reader and command are handed to Close in Finally, on success and failure alike.
            Core.NETCore.Database.Close(tmpReader, tmpCmd)
        End Try


    End Sub

    ''' <summary>
    ''' Recolours the clicked item, then derives its delivery note's check state from all items of
    ''' that note and refreshes the totals.
    ''' </summary>
    Private Sub lstItems_ItemCheckStateChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemCheckStateChangedEventArgs) Handles lstItems.ItemCheckStateChanged
        If iLoaded = False Then Return
        Try
            ' Cleared so that setting the note's CheckState in CheckDeliveryNotes does not
            ' re-enter the lstDodListy handler. Without this, that handler would push the note's
            ' state back onto every item of the note.
            iLoaded = False

            If e.Item.CheckState = CheckState.Unchecked Then
                e.Item.Appearance.BackColor = Color.White
                e.Item.Appearance.ForeColor = Color.Black
            Else
                e.Item.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
                e.Item.Appearance.ForeColor = Color.White
            End If
            ' Tag is the item's delivery-note ID. For example, checking 2 of a note's 3 items
            ' makes the note Indeterminate.
            CheckDeliveryNotes(e.Item.Tag)
            Vypocet()

        Catch ex As Exception : Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Restored in Finally so an exception cannot leave every handler switched off.
            iLoaded = True
        End Try
    End Sub


    ''' <summary>
    ''' Checking or unchecking a delivery note applies the same state to all its items and
    ''' recalculates the totals.
    ''' </summary>
    Private Sub lstDodListy_ItemCheckStateChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemCheckStateChangedEventArgs) Handles lstDodListy.ItemCheckStateChanged
        If iLoaded = False Then Return

        Try
            iLoaded = False
            ' An Indeterminate state arriving here becomes Unchecked, so a note click ends either
            ' Checked or Unchecked. Because iLoaded is False, this assignment does not run the
            ' handler again.
            If e.Item.CheckState = CheckState.Indeterminate Then e.Item.CheckState = CheckState.Unchecked
            If e.Item.CheckState = CheckState.Unchecked Then
                e.Item.Appearance.BackColor = Color.White
                e.Item.Appearance.ForeColor = Color.Black
            Else
                e.Item.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
                e.Item.Appearance.ForeColor = Color.White
            End If

            ' The note's key is its delivery-note ID, which is matched against each item's Tag.
            CheckItems(e.Item.Key, IIf(e.Item.CheckState = CheckState.Checked, True, False))
            Vypocet()
        Catch ex As Exception : Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            iLoaded = True
        End Try

    End Sub

    ''' <summary>
    ''' Sets a delivery note's check state from its items and recolours the note row; the note is
    ''' looked up by its ID as a string key.
    ''' </summary>
    Private Sub CheckDeliveryNotes(ByVal IDDelivery As Integer)
        lstDodListy.Items(IDDelivery.ToString).CheckState = AreAllItemsChecked(IDDelivery)
        ApplyCheckColors(lstDodListy.Items(IDDelivery.ToString))
    End Sub

    ''' <summary>
    ''' Counts the items whose Tag equals the note ID. No items, or none checked, gives Unchecked;
    ''' all checked gives Checked; a mix gives Indeterminate. Example: 3 items with 2 checked gives
    ''' Indeterminate.
    ''' </summary>
    Private Function AreAllItemsChecked(ByVal IDDelivery As Integer) As CheckState
        Dim iAreAllChecked As CheckState
        Dim iCheckedItems As Integer = 0
        Dim iUncheckedItems As Integer = 0

        ' Items hidden by the search box are counted too, since lstItems.Items still holds them.
        For Each item As Infragistics.Win.UltraWinListView.UltraListViewItem In lstItems.Items
            If item.Tag = IDDelivery Then
                If item.CheckState = CheckState.Checked Then
                    iCheckedItems = iCheckedItems + 1
                Else
                    iUncheckedItems = iUncheckedItems + 1
                End If
            End If
        Next
        If iCheckedItems = 0 And iUncheckedItems = 0 Then
            Return CheckState.Unchecked
        ElseIf iCheckedItems = 0 And iUncheckedItems > 0 Then
            Return CheckState.Unchecked
        ElseIf iCheckedItems > 0 And iUncheckedItems = 0 Then
            Return CheckState.Checked
        ElseIf iCheckedItems > 0 And iUncheckedItems > 0 Then
            Return CheckState.Indeterminate
        End If
        Return iAreAllChecked
    End Function

    ''' <summary>
    ''' Sets every item of the given delivery note, including hidden ones, to Checked or Unchecked
    ''' and recolours it. It is called with iLoaded False, so the item handler does not run for each
    ''' change.
    ''' </summary>
    Private Sub CheckItems(ByVal IDDelivery As Integer, ByVal Check As Boolean)
        For Each item As Infragistics.Win.UltraWinListView.UltraListViewItem In lstItems.Items
            If item.Tag = IDDelivery Then
                If Check Then
                    item.CheckState = CheckState.Checked
                Else
                    item.CheckState = CheckState.Unchecked
                End If
                ApplyCheckColors(item)

            End If
        Next
    End Sub

    ''' <summary>
    ''' Colours an item from its check state; anything other than Unchecked is drawn as selected.
    ''' </summary>
    Private Sub ApplyCheckColors(ByVal item As Infragistics.Win.UltraWinListView.UltraListViewItem)
        If item.CheckState = CheckState.Unchecked Then
            item.Appearance.BackColor = Color.White
            item.Appearance.ForeColor = Color.Black
        Else
            item.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
            item.Appearance.ForeColor = Color.White
        End If
    End Sub


    ''' <summary>
    ''' Recomputes both total labels from all checked items, visible or not.
    ''' </summary>
    Private Sub Vypocet()
        Try

            Dim klsCastka As Double = 0.0
            Dim klsCastkaDPH As Double = 0.0

            For Each it As Infragistics.Win.UltraWinListView.UltraListViewItem In lstItems.CheckedItems
                klsCastka = klsCastka + it.SubItems("CenaCelkem").Value
                ' The VAT column is added to the net amount, so the second label shows net plus
                ' VAT. An item at 100.00 with 21.00 VAT adds 100.00 to the first label and 121.00
                ' to the second.
                klsCastkaDPH = klsCastkaDPH + (it.SubItems("CenaCelkemCiziDPH").Value + it.SubItems("CenaCelkem").Value)
            Next
            ' The pattern groups thousands with spaces: 1234567.5 shows as 1 234 567 followed by
            ' the current culture's decimal mark and 50.
            lblCelkemBezDPH.Text = Format(klsCastka, "# ### ##0.00")
            lblCelkemsDPH.Text = Format(klsCastkaDPH, "# ### ##0.00")
        Catch ex As Exception : Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        End Try

    End Sub

    ''' <summary>
    ''' For each delivery note that is Checked or Indeterminate, replaces its link to the target
    ''' document and stamps that note's checked items with the target document ID. Unchecked notes
    ''' are skipped.
    ''' </summary>
    Private Sub Ulozit()
        Dim tmpCmd As New SqlCommand
        tmpCmd.Connection = Core.NETCore.Database.Connection
        Try

            Dim iIDDodaciList As Integer

            ' Each statement runs on its own with no transaction set on the command. If one fails,
            ' the loop stops, the error handler reports it, and statements already run stay
            ' applied.
            For Each it As Infragistics.Win.UltraWinListView.UltraListViewItem In lstDodListy.Items
                If it.CheckState <> CheckState.Unchecked Then
                    iIDDodaciList = Val("" & it.Key & "")
                    ' Removes any existing link between this note and the target document before
                    ' the link row is written, so a repeated save starts from no link for that
                    ' pair.
                    tmpCmd.CommandText = "DELETE DOKLADY_VAZBY_DodaciListy WHERE ID_DodaciList=" & iIDDodaciList & _
                    " AND ID_Doklad=" & iIDDoklad
                    tmpCmd.ExecuteNonQuery()
                    ' Writes the document ID, the note ID, the note's date taken from Doklady and
                    ' an empty note text. The target is the DOKLADY_VAZBY_DodaciListy row with the
                    ' ID that Core.NETCore.Database.NewID returns for that table.
                    tmpCmd.CommandText = "UPDATE		DOKLADY_VAZBY_DodaciListy SET " & vbTab & _
                    "		ID_Doklad=" & iIDDoklad & ", " & vbTab & _
                    "		ID_DodaciList=" & iIDDodaciList & ", " & vbTab & _
                    "		Datum=(SELECT Datum FROM Doklady WHERE ID=" & iIDDodaciList & "), " & vbTab & _
                    "		Poznamka='' WHERE		ID=" & Core.NETCore.Database.NewID("DOKLADY_VAZBY_DodaciListy")
                    tmpCmd.ExecuteNonQuery()

                    ' Only checked items of this note get the target document ID. In an
                    ' Indeterminate note, the unchecked items stay unassigned and appear again the
                    ' next time the form loads.
                    For Each ii As Infragistics.Win.UltraWinListView.UltraListViewItem In lstItems.CheckedItems
                        If ii.Tag = iIDDodaciList Then
                            tmpCmd.CommandText = "UPDATE		DOKLADY_Polozky SET ID_Doklad=" & iIDDoklad & " WHERE ID=" & Val("" & ii.Key & "")
                            tmpCmd.ExecuteNonQuery()
                        End If
                    Next

                End If
            Next

            ' Return still runs the Finally block, so the command is closed on every path.
            Return

        Catch ex As Exception : Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(tmpCmd)
        End Try
    End Sub


    ''' <summary>
    ''' Saving the form runs Ulozit; errors inside it are reported by Ulozit's own handler rather
    ''' than raised here.
    ''' </summary>
    Private Sub frmAddDeliveryNoteItems_OnSaveForm() Handles Me.OnSaveForm
        Ulozit()
    End Sub

    ''' <summary>
    ''' Shows only delivery notes whose number contains the typed text, ignoring case; an empty box
    ''' shows all. Hiding a note does not change its check state, and Ulozit still processes it.
    ''' </summary>
    Private Sub txtDeliverySearch_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDeliverySearch.ValueChanged
        If iLoaded = False Then Return
        lstDodListy.BeginUpdate()
        If txtDeliverySearch.Text.Length > 0 Then
            For Each i As Infragistics.Win.UltraWinListView.UltraListViewItem In lstDodListy.Items
                If i.Value.ToString.ToUpper.Contains(txtDeliverySearch.Text.ToUpper) Then
                    i.Visible = True
                Else
                    i.Visible = False
                End If
            Next
        Else
            For Each i As Infragistics.Win.UltraWinListView.UltraListViewItem In lstDodListy.Items
                i.Visible = True
            Next
        End If
        lstDodListy.EndUpdate()

    End Sub

    ''' <summary>
    ''' Filters the item list the same way; hidden items keep their check state and still count in
    ''' the totals.
    ''' </summary>
    Private Sub txtItemSearch_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtItemSearch.ValueChanged
        If iLoaded = False Then Return
        lstItems.BeginUpdate()
        If txtItemSearch.Text.Length > 0 Then
            For Each i As Infragistics.Win.UltraWinListView.UltraListViewItem In lstItems.Items
                ' An item stays visible when the text appears in its product code, group code or
                ' delivery-note number, with all values compared in upper case.
                If i.Value.ToString.ToUpper.Contains(txtItemSearch.Text.ToUpper) Or i.SubItems("kod_skupiny").Value.ToString.ToUpper.Contains(txtItemSearch.Text.ToUpper) _
                                                                               Or i.SubItems("DodList").Value.ToString.ToUpper.Contains(txtItemSearch.Text.ToUpper) Then
                    i.Visible = True
                Else
                    i.Visible = False
                End If
            Next
        Else
            For Each i As Infragistics.Win.UltraWinListView.UltraListViewItem In lstItems.Items
                i.Visible = True
            Next
        End If
        lstItems.EndUpdate()
    End Sub

    Private Sub lblCelkemsDPH_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblCelkemsDPH.Click

    End Sub

    Private Sub lblCelkemBezDPH_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblCelkemBezDPH.Click

    End Sub
End Class
