' Builds supplier orders for the wizard's chosen supplier from stock shortages and from open
' customer orders, then commits them and opens them. Nacist fills the warehouse list, cost centre,
' currency, rate and supplier; Start then creates either one combined order or a "Sklad" order
' plus one order per order group. Import_Sklad, KontrolaRozdiloveObjednavky_Sklad and
' Import_Zakaznici fill those orders through AddPolozka and direct SQL. All of them read shared
' form state: the supplier in AX_Zakaznik1.IDKontakt, the checked warehouses (via GetWhsIDs), the
' option buttons and the progress controls. The differential step must run after the stock import
' and before the customer import, because it reduces every item that is already on the order.
Option Strict Off

Imports Core
Imports Ixleza

Partial Public Class Objednavka_Dodavatel_Pruvodce
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Fills the warehouse list, cost centre, currency and supplier. ID_Dodavatel defaults to -1
    ''' and is handed to AX_Zakaznik1 unchanged. Any exception goes to the shared error handler, and
    ''' the remaining steps are skipped.
    ''' </summary>
    Private Sub Nacist(Optional ByVal ID_Dodavatel As Integer = -1)

        Try
            Me.lstSklady.Items.Clear()
            Me.lstSklady.ViewSettingsDetails.ImageSize = Drawing.Size.Empty

            ' Each item key is the warehouse ID as text. GetWhsIDs later joins the checked keys
            ' into the SQL IN lists of Import_Sklad, so the checks set here decide which
            ' warehouses are summed.
            For Each F As Integer In NETCore.Warehouse.UI.ListOfWarehouse
                Dim Itm As Infragistics.Win.UltraWinListView.UltraListViewItem = lstSklady.Items.Add(F.ToString())
                Itm.Value = NETCore.Warehouse.Sklady.Number(Itm.Key)
                Itm.SubItems.Item("Nazev").Value = NETCore.Warehouse.Sklady.Name(Itm.Key)

                ' Only the session's own warehouse starts checked. The string key is compared with
                ' an integer, which relies on Option Strict Off for the conversion.
                If Itm.Key = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad Then
                    Itm.CheckState = Windows.Forms.CheckState.Checked
                End If

            Next

            'Strediska
            NETCore.Strediska.UI.FillListOfStrediska(cboStrediskoObjednavek, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)

            'mena
            NETCore.Ciselniky.Ciselnik.FillList(19, CboMena, , Setting.SettingForMenaKurz.HlavniObchodniMena)
            ' The rate starts at 1 and is passed unchanged to every Create call in Start.
            nm_Kurz.Value = 1

            'Dodavatel
            AX_Zakaznik1.IDKontakt = ID_Dodavatel

            ' Buttons are brought in line with the loaded values; Load and Activated call
            ' SetTlacitka as well.
            SetTlacitka()

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Final step of the wizard: it shows the progress rows for the selected phases, creates and
    ''' fills the orders, commits them, optionally opens those that committed, and closes the form
    ''' with OK.
    ''' </summary>
    Private Sub Start()
        Dim ID_Objednavky As Integer
        ' Holds the IDs of committed orders, with each ID used as both item and key. A repeated ID
        ' would throw, but every ID comes from a separate Create call.
        Dim ObjednavkyNewList As New Collection

        Try

            'progress bary na viditelnost
            If ChkObjSkladu.Checked = True Then
                ' Each phase gets its own label and bar, and only the phases that will run are
                ' shown.
                lblImportInfo_1.Text = "Zpracování nedostatků skladových zásob..."
                UltraProgressBar1.Value = 0
                lblImportInfo_1.Visible = True
                UltraProgressBar1.Visible = True
            Else
                lblImportInfo_1.Visible = False
                UltraProgressBar1.Visible = False
            End If

            If ChkObjOdberatelu.Checked = True Then
                lblImportInfo_2.Text = "Zpracování objednávek odběratelů..."
                UltraProgressBar2.Value = 0
                lblImportInfo_2.Visible = True
                UltraProgressBar2.Visible = True
            Else
                lblImportInfo_2.Visible = False
                UltraProgressBar2.Visible = False
            End If

            ' The differential bar is shown when either differential option is set. The step
            ' itself runs only inside the stock branch.
            If chkRozdilovaObjednavka.Checked = True Or chkRozdilovaObjednavkaDoklady.Checked Then
                lblImportInfo_3.Text = "Zpracování rozdílové objednávky..."
                UltraProgressBar3.Value = 0
                lblImportInfo_3.Visible = True
                UltraProgressBar3.Visible = True
            Else
                lblImportInfo_3.Visible = False
                UltraProgressBar3.Visible = False
            End If

            ' Navigation is disabled because the imports call DoEvents, which lets button clicks
            ' be processed in the middle of an import.
            BtnCancel.Enabled = False
            BtnNext.Enabled = False
            BtnPrev.Enabled = False

            'vytvoreni objednavek

            If chkSamostatneObjednavky.Checked = False Then
                ' Samostatne objednavky neni zatrzene, ocenky se vkladaji do jedne objednavky
                ' Otevre se tedy pouze jedna objednavka a vkladaji se do ni jak ocenky skladu, tak objednavky zakazniku
                Dim objednavkyParam As New CurrentConnection.CurrentSessionInfo(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
                ' Combined mode creates a single order of type "Vse" that receives both stock and
                ' customer items. A currency must be selected: if SelectedItem is Nothing, the
                ' call throws into the handler below.
                ID_Objednavky = NETCore.Objednavky.Dodavatele.Objednavka.Create(objednavkyParam, AX_Zakaznik1.IDKontakt, CboMena.SelectedItem.DataValue, nm_Kurz.Value, "Vse")

                If ChkObjSkladu.Checked = True Then
                    Import_Sklad(ID_Objednavky)

                    ' This runs before Import_Zakaznici because the differential reads every item
                    ' of the order. Run later, it would also cut the customer-order items.
                    If chkRozdilovaObjednavka.Checked = True Or chkRozdilovaObjednavkaDoklady.Checked Then
                        KontrolaRozdiloveObjednavky_Sklad(ID_Objednavky)
                    End If

                End If

                If ChkObjOdberatelu.Checked = True Then
                    Import_Zakaznici(ID_Objednavky, False, "")
                End If

                ' Only orders that commit successfully are added to the list that is opened
                ' afterwards.
                If NETCore.Objednavky.Dodavatele.Objednavka.CommitOrderCreated(CurrentConnection.mdCurrent.GetCurrentSessionInfo, ID_Objednavky) Then
                    ObjednavkyNewList.Add(ID_Objednavky, ID_Objednavky)
                End If

            Else
                ' Samostatne objednavky jsou zatrzene
                ' V tomto pripade se budou vytvaret 2 objednavky
                ' 1. Typu Sklad pro vcetne ocenek ze skladu
                ' 2. Typu Odberatel pro vlozeni ocenek objednavek odberatelu

                Dim objednavkyParam As New CurrentConnection.CurrentSessionInfo(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
                ' In separate mode the "Sklad" order is created and committed even when stock
                ' import is unchecked. The commit result decides whether it is listed.
                ID_Objednavky = NETCore.Objednavky.Dodavatele.Objednavka.Create(objednavkyParam, AX_Zakaznik1.IDKontakt, CboMena.SelectedItem.DataValue, nm_Kurz.Value, "Sklad")

                If ChkObjSkladu.Checked = True Then
                    Import_Sklad(ID_Objednavky)

                    If chkRozdilovaObjednavka.Checked = True Or chkRozdilovaObjednavkaDoklady.Checked Then
                        KontrolaRozdiloveObjednavky_Sklad(ID_Objednavky)
                    End If

                End If

                If NETCore.Objednavky.Dodavatele.Objednavka.CommitOrderCreated(CurrentConnection.mdCurrent.GetCurrentSessionInfo, ID_Objednavky) Then
                    ObjednavkyNewList.Add(ID_Objednavky, ID_Objednavky)
                End If

                ' Vytvoreni objednavek Odberatele

                If ChkObjOdberatelu.Checked = True Then
                    ' Nacist seznam skupin objednavek

                    Dim ListOfSkupinaObj As Collection = NETCore.Partneri.UI.GetList_SkupinyObjednavek()

                    ' One order is created per order group, and each is filled only from customers
                    ' of that group. For example, groups A and B give orders A and B plus the
                    ' Sklad order, so three orders are created.
                    For Each Skupina As String In ListOfSkupinaObj
                        ID_Objednavky = NETCore.Objednavky.Dodavatele.Objednavka.Create(objednavkyParam, AX_Zakaznik1.IDKontakt, CboMena.SelectedItem.DataValue, nm_Kurz.Value, Skupina)
                        Import_Zakaznici(ID_Objednavky, True, Skupina)

                        If NETCore.Objednavky.Dodavatele.Objednavka.CommitOrderCreated(CurrentConnection.mdCurrent.GetCurrentSessionInfo, ID_Objednavky) Then
                            ObjednavkyNewList.Add(ID_Objednavky, ID_Objednavky)
                        End If
                    Next

                    ' This event is raised only in separate mode, after the group orders are done.
                    NETCore.Events.UI.UIPublic.AddEvent(NETCore.Events.Enums.Events.Vizualizace_Pruvodce)

                End If

            End If

            ' The buttons are enabled again before the new orders open. If an exception is thrown
            ' earlier, the handler enables them instead.
            BtnCancel.Enabled = True
            BtnNext.Enabled = True
            BtnPrev.Enabled = True

            ' The task indicator stays up while the orders open and is hidden by TaskHide below.
            NETCore.UserInterface.UI.TaskShow(Me, "Otevírání objednávek", "Otevírání objednávek", "")

            ' Otevreni nove vytvorenych objednavek
            If chkOtevritObjednavky.Checked = True And ObjednavkyNewList.Count > 0 Then

                ' The Collection yields Object items, which are converted to Integer order IDs
                ' here.
                For Each ObjItem As Integer In ObjednavkyNewList
                    NETCore.Objednavky.Dodavatele.Objednavka.GetInterface.Open(Me, ObjItem)
                Next

            End If

            NETCore.UserInterface.UI.TaskHide()

            ' OK tells the caller that orders were made. The form closes only on this success
            ' path.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

        Catch ex As Exception
            ' On failure the form stays open with navigation re-enabled, so the user can go back
            ' or cancel.
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            BtnCancel.Enabled = True
            BtnNext.Enabled = True
            BtnPrev.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Adds an item for each of the supplier's products whose group stock is short, with the
    ''' quantity chosen by the Opt and ChkSloucit options. Exceptions are reported here and not
    ''' rethrown, so Start continues with the next phase.
    ''' </summary>
    Private Sub Import_Sklad(ByVal IDObj As Integer)
        Dim oCMD As SqlClient.SqlCommand
        Dim Sql As String
        Dim cnt, INT_Lines_POCET, INT_Lines_POCET_Sum As Integer
        Dim RS As SqlClient.SqlDataReader
        Dim MnozVydej As Double
        Dim ID_Produkt, IDZboziKarta As Integer

        Try

            ' Each row is a level-2 product of this supplier together with its parent group's
            ' summed stock, minimum and maximum in the checked warehouses (KartyHlavni), plus
            ' other suppliers' stock in the same group (KartyOstatni). Example: min 10, max 50,
            ' stock 4 gives DoMinima 6, DoMaxima 46 and DoMAximaPodMinimem 46. With stock 12 these
            ' become 0, 38 and 0. Adding other-supplier stock 3 to stock 4 gives DoMinimaSlouceny
            ' 3. Rows where all six values are zero are dropped.
            Sql = "SELECT     * " & _
    "FROM " & _
"(SELECT     ID_Podprodukt, " & _
"            ID_Produkt, " & _
"            CASE WHEN (MJMin - Zustatek) > 0 THEN  (MJMin - Zustatek) ELSE 0 END as DoMinima, " & _
"           CASE WHEN (MJMax - Zustatek) > 0 THEN  (MJMax - Zustatek) ELSE 0 END as DoMaxima, " & _
"           CASE WHEN (MJMin - Zustatek) > 0 THEN  (MJMax - Zustatek) ELSE 0 END as DoMAximaPodMinimem, " & _
"           CASE WHEN (MJMin - (Zustatek+ZustatekOstatni)) > 0 THEN  (MJMin - (isnull(Zustatek,0)+isnull(ZustatekOstatni,0))) ELSE 0 END as DoMinimaSlouceny, " & _
"           CASE WHEN (MJMax - (Zustatek+ZustatekOstatni)) > 0 THEN  (MJMax - (isnull(Zustatek,0)+isnull(ZustatekOstatni,0))) ELSE 0 END as DoMaximaSlouceny, " & _
"           CASE WHEN (MJMin - (Zustatek+ZustatekOstatni)) > 0 THEN  (MJMax - (isnull(Zustatek,0)+isnull(ZustatekOstatni,0))) ELSE 0 END as DoMAximaPodMinimemSlouceny " & _
"FROM " & _
        " ( " & _
        " SELECT		Produkty.ID  as ID_Podprodukt, " & _
        "				Produkty.ID_Parent as ID_Produkt, " & _
        "				isnull(KartyHlavni.Zustatek,0)  as Zustatek, " & _
        "				isnull(KartyHlavni.Minimum_MJ,0.00) as MJMin, " & _
        "				isnull(KartyHlavni.Maximum_MJ,0.00) as MJMax, " & _
        "				isnull(KartyOstatni.Zustatek,0.00)  as ZustatekOstatni, " & _
        "				Skupiny.Kod_Zbozi " & _
        "FROM " & _
        "			(SELECT ID, ID_Parent, ID_Dodavatel " & _
        "FROM SKLAD_Produkty with (nolock) WHERE ID_Dodavatel=" & AX_Zakaznik1.IDKontakt & " and isnull(ID_Level,1)=2 and Isnull(Archivace,0)=0) Produkty " & _
        "				JOIN  " & _
        "				(SELECT ID, Kod_Zbozi FROM SKLAD_Produkty WHERE ID_Level=1 AND isnull(Archivace,0)=0) Skupiny ON Produkty.ID_Parent=Skupiny.ID " & _
        "				" & _
        "				LEFT JOIN " & _
        "				(SELECT 		sum(isnull(SKLAD_Karty.MJ_FIFO,0.00)) as Zustatek, " & _
        "								sum(isnull(SKLAD_Karty.Minimum_MJ,0.00)) as Minimum_MJ, " & _
        "								sum(isnull(SKLAD_Karty.Maximum_MJ,0.00)) as Maximum_MJ, " & _
        "								Produkty.ID_Parent " & _
        "				FROM		    SKLAD_Karty " & _
        "								LEFT JOIN " & _
        "								SKLAD_Produkty Produkty ON Produkty.ID=SKLAD_Karty.ID_Produkt " & _
        "				WHERE			Produkty.ID_Dodavatel = " & AX_Zakaznik1.IDKontakt & " AND " & _
        "								isnull(ID_Level,1)=2 AND " & _
        "								ID_Sklad in  (" & GetWhsIDs() & ") " & _
        "				GROUP BY		Produkty.ID_Parent " & _
        " 				) KartyHlavni ON KartyHlavni.ID_Parent=Skupiny.ID " & _
        " 				" & _
        "				LEFT JOIN " & _
        "				(SELECT 		sum(isnull(SKLAD_Karty.MJ_FIFO,0)) as Zustatek, " & _
        "								sum(isnull(SKLAD_Karty.Minimum_MJ,0.00)) as Minimum_MJ, " & _
        "								sum(isnull(SKLAD_Karty.Maximum_MJ,0.00)) as Maximum_MJ, " & _
        "								Produkty.ID_Parent " & _
        "				FROM		    SKLAD_Karty " & _
        "								LEFT JOIN " & _
        "								SKLAD_Produkty Produkty ON Produkty.ID=SKLAD_Karty.ID_Produkt " & _
        "				WHERE			Produkty.ID_Dodavatel != " & AX_Zakaznik1.IDKontakt & " AND " & _
        "								isnull(ID_Level,1)=2 AND " & _
        "								ID_Sklad in (" & GetWhsIDs() & ") " & _
        "				GROUP BY		Produkty.ID_Parent " & _
        " 				) KartyOstatni ON KartyOstatni.ID_Parent=Skupiny.ID " & _
        " 				" & _
        ") DTBL2 ) DTBL3 WHERE     DoMinima<>0 OR DoMaxima<>0 OR  DoMAximaPodMinimem<>0 OR DoMinimaSlouceny<>0 OR DoMaximaSlouceny<>0 OR DoMAximaPodMinimemSlouceny<>0 "


            INT_Lines_POCET_Sum = 0
            INT_Lines_POCET = 0
            ' The same query is wrapped in a count so the progress bar knows its total. The & ""
            ' makes a null count read as 0.
            oCMD = New SqlClient.SqlCommand("SELECT count(*) FROM (" & Sql & ") DTBL", NETCore.Database.Connection)
            INT_Lines_POCET = CInt(Val(oCMD.ExecuteScalar & ""))
            NETCore.Database.Close(oCMD)

            oCMD = New SqlClient.SqlCommand(Sql, NETCore.Database.Connection)

            RS = oCMD.ExecuteReader
            cnt = 0
            While RS.Read
                cnt = cnt + 1
                INT_Lines_POCET_Sum = INT_Lines_POCET_Sum + 1
                'ULTRA PROGRESBAR
                lblImportInfo_1.Text = "Zpracování nedostatků skladových zásob (položka " & INT_Lines_POCET_Sum & " z " & INT_Lines_POCET & ")"
                ' The maximum is set on every row before the value, so Value never exceeds
                ' Maximum.
                UltraProgressBar1.Maximum = INT_Lines_POCET
                UltraProgressBar1.Value = INT_Lines_POCET_Sum
                ' DoEvents repaints the label and bar while the reader is still open.
                Windows.Forms.Application.DoEvents()

                'MnozVydej:
                If OptMaxPodMinim.Checked Then
                    If ChkSloucit.Checked = True Then
                        ' The & "" turns a DBNull into text before the conversion.
                        MnozVydej = NETCore.Database.cSysnum(CStr(RS.Item("DoMAximaPodMinimemSlouceny") & ""))
                    Else
                        MnozVydej = NETCore.Database.cSysnum(CStr(RS.Item("DoMAximaPodMinimem") & ""))
                    End If

                ElseIf OptDoplnitDo_Maxima.Checked Then

                    If ChkSloucit.Checked = True Then
                        MnozVydej = NETCore.Database.cSysnum(CStr(RS.Item("DoMaximaSlouceny") & ""))
                    Else
                        MnozVydej = NETCore.Database.cSysnum(CStr(RS.Item("DoMaxima") & ""))
                    End If

                ElseIf OptDoplnitDo_Minima.Checked Then

                    If ChkSloucit.Checked = True Then
                        MnozVydej = NETCore.Database.cSysnum(CStr(RS.Item("DoMinimaSlouceny") & ""))
                    Else
                        MnozVydej = NETCore.Database.cSysnum(CStr(RS.Item("DoMinima") & ""))
                    End If

                End If

                ' Only positive quantities become order items.
                If MnozVydej > 0 Then

                    ID_Produkt = CInt(Val(RS.Item("ID_Podprodukt") & ""))

                    ' The stock card is looked up in the session warehouse, whichever warehouses
                    ' were summed for the shortage.
                    IDZboziKarta = NETCore.Warehouse.SkladoveKarty.Karta.GetID(ID_Produkt, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True)

                    AddPolozka(IDObj, ID_Produkt, IDZboziKarta, MnozVydej)

                End If

            End While

            NETCore.Database.Close(RS, oCMD)

            lblImportInfo_1.Text = "Zpracování nedostatků skladových zásob je hotovo."
            ' The bar is forced to full, so an empty result also shows as finished.
            UltraProgressBar1.Maximum = 100
            UltraProgressBar1.Value = 100
            Windows.Forms.Application.DoEvents()

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Joins the keys of the checked warehouses with commas. For example, keys 3 and 7 give "3,7".
    ''' </summary>
    Private Function GetWhsIDs() As String
        GetWhsIDs = ""

        For Each Itm As Infragistics.Win.UltraWinListView.UltraListViewItem In Me.lstSklady.CheckedItems
            ' The first key is added without a leading comma.
            If GetWhsIDs.Length = 0 Then
                GetWhsIDs = GetWhsIDs & Itm.Key
            Else
                GetWhsIDs = GetWhsIDs & "," & Itm.Key
            End If
        Next
    End Function


    ''' <summary>
    ''' Polozka objednavky IDObj: produkt ID_Produkt dodavatele pruvodce (jeho skupina), skladova
    ''' karta IDZboziKarta, Mnozstvi kusu.
    ''' </summary>
    Private Sub AddPolozka(ByVal IDObj As Integer, ByVal ID_Produkt As Integer, ByVal IDZboziKarta As Integer, ByVal Mnozstvi As Double)
        ' The item is created for the product's group (IDSkupina), not for the product itself, and
        ' the returned ID is not used here.
        NETCore.Objednavky.Dodavatele.Objednavka.CreateItem(AX_Zakaznik1.IDKontakt, IDObj, NETCore.Produkty.Produkt.IDSkupina(ID_Produkt), IDZboziKarta, Mnozstvi)
    End Sub

    ''' <summary>
    ''' Prevezme do objednavky IDObj otevrene polozky objednavek odberatelu (ID_Typ 1) strediska
    ''' objednavek, jejichz zbozi vede dodavatel pruvodce: zbyvajici mnozstvi (s volbou Neobjednane
    ''' jen dosud neobjednanou cast) a vazbu polozky na polozku odberatele. S PodleSkupiny jen
    ''' odberatele skupiny objednavek Skupina.
    ''' </summary>
    Private Sub Import_Zakaznici(ByVal IDObj As Integer, ByVal PodleSkupiny As Boolean, ByVal Skupina As String)
        ' For each customer item, Zbyva is ordered minus delivered minus cancelled. Example:
        ' ordered 10, delivered 3, cancelled 1 and linked 4 give 2 with Neobjednane and 6 without.
        ' EXISTS matches through the parent group, so an item qualifies when any product in its
        ' group belongs to this supplier. Rows come in order-date order.
        Dim Polozky As New DataTable
        Dim da As New SqlClient.SqlDataAdapter(
            "SELECT P.ID, S.ID_Parent AS ID_Skupina, isnull(P.Mnozstvi,0)-isnull(P.Mnozstvi_Dodano,0)-isnull(P.Mnozstvi_Zruseno,0)" &
            " - CASE WHEN @Neobjednane=1 THEN isnull((SELECT sum(isnull(V.Mnozstvi,0)) FROM OBJEDNAVKY_Polozky_Vazby V WHERE V.ID_PolozkaOdberatele=P.ID),0) ELSE 0 END AS Zbyva" &
            " FROM OBJEDNAVKY_Polozky P JOIN OBJEDNAVKY O ON O.ID=P.ID_Objednavka JOIN SKLAD_Produkty S ON S.ID=P.ID_Produkt" &
            " LEFT JOIN SYSTEM_Kontakty K ON K.ID=O.ID_Kontakt" &
            " WHERE O.ID_Typ=1 AND isnull(O.Je_Vyrizeno,0)=0 AND O.ID_Stredisko=@Stredisko" &
            " AND EXISTS (SELECT 1 FROM SKLAD_Produkty D WHERE D.ID_Parent=S.ID_Parent AND D.ID_Dodavatel=@Dodavatel)" &
            " AND (@PodleSkupiny=0 OR isnull(K.Objednavky_Skupina,'')=@Skupina) ORDER BY O.Datum, P.ID", NETCore.Database.Connection)
        ' No Catch here, so a failed Fill still closes the adapter and then propagates to Start's
        ' handler.
        Try
            da.SelectCommand.Parameters.AddWithValue("@Neobjednane", If(OptObjOdber_Neobjednane.Checked, 1, 0))
            ' An empty cost-centre value becomes 0 through Val.
            da.SelectCommand.Parameters.AddWithValue("@Stredisko", CInt(Val(cboStrediskoObjednavek.Value & "")))
            da.SelectCommand.Parameters.AddWithValue("@Dodavatel", AX_Zakaznik1.IDKontakt)
            da.SelectCommand.Parameters.AddWithValue("@PodleSkupiny", If(PodleSkupiny, 1, 0))
            ' A Nothing group is sent as an empty string.
            da.SelectCommand.Parameters.AddWithValue("@Skupina", If(Skupina, ""))
            da.Fill(Polozky)
        Finally
            NETCore.Database.Close(da)
        End Try
        Dim Hotovo As Integer = 0
        For Each r As DataRow In Polozky.Rows
            Hotovo += 1
            lblImportInfo_2.Text = "Zpracování objednávek odběratelů (položka " & Hotovo & " z " & Polozky.Rows.Count & ")"
            ' Math.Max keeps the maximum at least 1; Value never exceeds the row count.
            UltraProgressBar2.Maximum = Math.Max(Polozky.Rows.Count, 1)
            UltraProgressBar2.Value = Hotovo
            Windows.Forms.Application.DoEvents()
            Dim Zbyva As Double = CDbl(r("Zbyva"))
            ' Rows with nothing left are skipped but still counted in the progress.
            If Zbyva <= 0 Then Continue For
            ' The item is created with stock card -1 and the customer item's group, and the new
            ' item ID is returned.
            Dim IDPolozka As Integer = NETCore.Objednavky.Dodavatele.Objednavka.CreateItem(AX_Zakaznik1.IDKontakt, IDObj, CInt(r("ID_Skupina")), -1, Zbyva)
            ' The link row ties the new supplier item to the customer item with quantity Zbyva.
            ' These link quantities are what the Neobjednane option subtracts on later runs.
            Dim cm As New SqlClient.SqlCommand("INSERT INTO OBJEDNAVKY_Polozky_Vazby (ID_Polozka, ID_PolozkaOdberatele, Mnozstvi, ID_Pripad) VALUES (@P, @O, @M, -1)", NETCore.Database.Connection)
            Try
                cm.Parameters.AddWithValue("@P", IDPolozka)
                cm.Parameters.AddWithValue("@O", r("ID"))
                cm.Parameters.AddWithValue("@M", Zbyva)
                cm.ExecuteNonQuery()
            Finally
                NETCore.Database.Close(cm)
            End Try
            ' Called once the link row for the new item has been stored.
            NETCore.Objednavky.Dodavatele.Polozka.UpdateCustomerOrders(IDPolozka)
        Next
        lblImportInfo_2.Text = "Zpracování objednávek odběratelů je hotovo."
    End Sub

    ''' <summary>
    ''' Rozdilova objednavka: od polozek objednavky IDObj odecte, co uz objednavaji zaskrtnute
    ''' otevrene objednavky dodavatele (chkRozdilovaObjednavka) a co je na zaskrtnutych prijatych
    ''' dokladech dosud nenaskladnene (chkRozdilovaObjednavkaDoklady), po skupinach zbozi; polozka
    ''' bez zbyvajiciho mnozstvi se smaze.
    ''' </summary>
    Private Sub KontrolaRozdiloveObjednavky_Sklad(ByVal IDObj As Integer)
        ' Maps a group ID (ID_Parent) to the quantity still to subtract from that group's items.
        Dim Odecet As New Dictionary(Of Integer, Double)
        ' Runs a query that returns (group, quantity) rows and adds each quantity into Odecet.
        ' Example: an order giving group 5 qty 4 and a document giving group 5 qty 3 leave
        ' Odecet(5) = 7.
        Dim Pridat = Sub(Sql As String, ID As Integer)
                         Dim cm As New SqlClient.SqlCommand(Sql, NETCore.Database.Connection)
                         Dim rd As SqlClient.SqlDataReader = Nothing
                         Try
                             cm.Parameters.AddWithValue("@ID", ID)
                             rd = cm.ExecuteReader
                             While rd.Read
                                 Dim G As Integer = CInt(Val(rd(0) & ""))
                                 ' Val of a null read as text yields 0.
                                 Odecet(G) = If(Odecet.ContainsKey(G), Odecet(G), 0) + Val(rd(1) & "")
                             End While
                         Finally
                             NETCore.Database.Close(rd, cm)
                         End Try
                     End Sub
        If chkRozdilovaObjednavka.Checked Then
            For Each Itm As Infragistics.Win.UltraWinListView.UltraListViewItem In lstObjednavkyOdecet.CheckedItems
                ' Open remaining quantity per group of each checked supplier order; the item key
                ' is the order ID.
                Pridat("SELECT S.ID_Parent, sum(isnull(P.Mnozstvi,0)-isnull(P.Mnozstvi_Dodano,0)-isnull(P.Mnozstvi_Zruseno,0)) FROM OBJEDNAVKY_Polozky P JOIN SKLAD_Produkty S ON S.ID=P.ID_Produkt WHERE P.ID_Objednavka=@ID GROUP BY S.ID_Parent", CInt(Val(Itm.Key)))
            Next
        End If
        If chkRozdilovaObjednavkaDoklady.Checked Then
            For Each Itm As ListViewItem In lstDoklady.CheckedItems
                ' Received but not yet stocked quantity per group of each checked document; the
                ' document ID is held in the ListViewItem Tag.
                Pridat("SELECT S.ID_Parent, sum(isnull(P.Mnozstvi_Prijem,0)) FROM DOKLADY_Polozky P JOIN SKLAD_Produkty S ON S.ID=P.ID_Produkt WHERE P.ID_Doklad=@ID AND isnull(P.PrijmutoNaSklad,0)=0 GROUP BY S.ID_Parent", CInt(Itm.Tag))
            Next
        End If
        Dim Polozky As New DataTable
        ' Loads every item currently on the new order, which in Start means the stock items only.
        Dim da As New SqlClient.SqlDataAdapter("SELECT P.ID, S.ID_Parent, isnull(P.Mnozstvi,0) AS Mnozstvi FROM OBJEDNAVKY_Polozky P JOIN SKLAD_Produkty S ON S.ID=P.ID_Produkt WHERE P.ID_Objednavka=@ID", NETCore.Database.Connection)
        Try
            da.SelectCommand.Parameters.AddWithValue("@ID", IDObj)
            da.Fill(Polozky)
        Finally
            NETCore.Database.Close(da)
        End Try
        Dim Hotovo As Integer = 0
        For Each r As DataRow In Polozky.Rows
            Hotovo += 1
            UltraProgressBar3.Maximum = Math.Max(Polozky.Rows.Count, 1)
            UltraProgressBar3.Value = Hotovo
            Dim G As Integer = CInt(Val(r("ID_Parent") & ""))
            ' Groups with nothing to subtract leave their items unchanged.
            If Not Odecet.ContainsKey(G) OrElse Odecet(G) <= 0 Then Continue For
            ' The deduction is spread over the group's items in row order. Example: Odecet(5) = 7
            ' with items of 4 and 10 deletes the first (4 - 4 = 0), leaves 3, and cuts the second
            ' to 7.
            Dim Odecist As Double = Math.Min(Odecet(G), CDbl(r("Mnozstvi")))
            Odecet(G) -= Odecist
            If CDbl(r("Mnozstvi")) - Odecist <= 0 Then
                NETCore.Objednavky.Dodavatele.Polozka.Delete(CInt(r("ID")))
            Else
                ' Both SET expressions read the pre-update Mnozstvi, so the total becomes unit
                ' price × (old − @M). For example, 10 − 3 gives 7 × price.
                Dim cm As New SqlClient.SqlCommand("UPDATE OBJEDNAVKY_Polozky SET Mnozstvi=Mnozstvi-@M, Cena_Celkem_PoSleve=Cena_MJ_PoSleve*(Mnozstvi-@M) WHERE ID=@ID", NETCore.Database.Connection)
                Try
                    cm.Parameters.AddWithValue("@M", Odecist)
                    cm.Parameters.AddWithValue("@ID", r("ID"))
                    cm.ExecuteNonQuery()
                Finally
                    NETCore.Database.Close(cm)
                End Try
            End If
        Next
        lblImportInfo_3.Text = "Zpracování rozdílové objednávky je hotovo."
    End Sub

    ''' <summary>Pruvodce zacina na prvni mape s tlacitky podle voleb.</summary>
    Private Sub Objednavka_Dodavatel_Pruvodce_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The wizard always opens on the first tab.
        UltraTabControl1.Tabs(0).Selected = True
        SetTlacitka()
    End Sub

    ''' <summary>Po navratu do pruvodce se tlacitka srovnaji s volbami.</summary>
    Private Sub Objednavka_Dodavatel_Pruvodce_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Buttons are re-synced each time the form is activated, for example after a dialog opened
        ' from it closes.
        SetTlacitka()
    End Sub
End Class
