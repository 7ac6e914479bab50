' Builds the pricing-settings form for one customer partner. The constructor fills the price-level
' and price-area combos and sets the pricing-mode checkbox. It then reads the partner's fixed-rate
' and purchase-reference settings from its contact row, loads the supplier list and structure
' tree, and locks columns and controls according to access rights. The supplier list marks with
' "X" each supplier for which this customer already has discount rows, and RefresSpplierlInfo
' re-queries that count for one supplier. The search box filters suppliers by name once Loaded is
' set at the end of a successful constructor.
Option Compare Text
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Controls
Partial Public Class frmSlevy
    Inherits Ixleza.Controls.IForm

    Private iIDPartner As Integer = -1
    ''' <summary>
    ''' Starts at -1, the value RefresSpplierlInfo treats as no supplier and ignores.
    ''' </summary>
    Private iIDDodavatel As Integer = -1
    ''' <summary>
    ''' Becomes True only as the last step of a constructor that did not throw; until then the
    ''' search handler returns at once, and after a failed constructor it stays False.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Stays 0 unless one of rights 7515 to 7525 is granted; the constructor then leaves the
    ''' highest granted step here.
    ''' </summary>
    Private MaxAdditionalRabat As Double = 0
    ''' <summary>
    ''' True when the user lacks right 7552, the right for the maximum calculation markup.
    ''' </summary>
    Private LimitReferenceProfit As Boolean = False
    Private iIDHladinaReferencni As Integer = -1

    ''' <summary>
    ''' Starts as DBNull.Value, so no discount value is present until one is assigned.
    ''' </summary>
    Private CurrentRabat As Object = DBNull.Value

    Public Sub New(ByVal IDPartner As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Try
            iIDPartner = IDPartner
            ' Price-level and price-area combos are filled with this partner's current level and
            ' area passed in as the preselected value.
            iIDHladinaReferencni = Core.NETCore.PriceLevels.PriceLevel.IDReferencePriceLevel
            Core.NETCore.PriceLevels.UI.FillListOfPriceLevels(CboCenovaSkupina, Core.NETCore.Partneri.Partner.CenovaHladina(IDPartner))
            Core.NETCore.PriceAreas.UI.FillListOfPriceAreas(cboRegionlaniCenik, Core.NETCore.Partneri.Partner.CenovaOblast(IDPartner))
            ' Only the percentage-discount and markup modes tick a box; any other mode leaves both
            ' checkboxes unchecked.
            Select Case Core.NETCore.Partneri.Partner.CenovyRezim(iIDPartner)
                Case Core.NETCore.Partneri.Partner.CenovyRezimZakaznika.ProcentniSlevy
                    chkPocitatSlevu.Checked = True
                Case Core.NETCore.Partneri.Partner.CenovyRezimZakaznika.Prirazky
                    chkPocitatPrirazku.Checked = True
            End Select

            '======================================
            ' Jestliže nejde vidět dodavatel na cenách, skryjeme, vidí jen ty, kteří ho vidí v cenách
            '======================================
            If Core.NETCore.Users.User.RolePriceView(Core.CurrentConnection.mdCurrent.User.ID).HideSupplier = True Then
                pnDodavatele.Visible = False
                UltraSplitter1.Visible = False
            End If
            '======================================


            Dim cmdLoadStatus As New SqlClient.SqlCommand
            ' Starts as Nothing so the Finally close can still run if ExecuteReader throws before
            ' a reader exists.
            Dim ReaderLoadStatus As SqlClient.SqlDataReader = Nothing

            cmdLoadStatus.Connection = Core.NETCore.Database.Connection

            Try
                cmdLoadStatus.CommandText = "SELECT * FROM SYSTEM_Kontakty with (nolock) WHERE ID=@ID"
                cmdLoadStatus.Parameters.AddWithValue("@ID", IDPartner)

                ReaderLoadStatus = cmdLoadStatus.ExecuteReader()

                If ReaderLoadStatus.Read Then
                    ' Appending "" turns a NULL column into an empty string before conversion, so
                    ' a missing rate does not throw on DBNull.
                    nmPevnyKurz.Value = Core.NETCore.Database.cSysnum(ReaderLoadStatus("PevnyKurzHodnota") & "")
                    ' Only a stored 1 ticks the box; NULL becomes "" and Val("") is 0, so it stays
                    ' unchecked.
                    chkPevnyKurz.Checked = IIf(Val(ReaderLoadStatus("PevnyKurz") & "") = 1, True, False)
                    ' A NULL Price_RCLevel becomes 0 through Val before it is passed as the
                    ' preselected level.
                    Core.NETCore.Ceny.Nakupni.UI.FillListOfRefferencePriceLevel(cboNakupniCena, Val(ReaderLoadStatus("Price_RCLevel") & ""), True)
                End If
                ReaderLoadStatus.Close()
            Catch ex As Exception
                ' This inner handler reports the error and lets construction continue, so
                ' suppliers and the tree still load even when the contact row fails.
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
            Finally
                Core.NETCore.Database.Close(ReaderLoadStatus, cmdLoadStatus)
            End Try

            ' Runs after iIDPartner is assigned, because the "X" counts are filtered by this
            ' customer.
            LoadSuppliers()
            LoadStructure()

            CtlMeziskupinySpojeni1.NacistPartner(IDPartner)

            SetGridLayout()
            SetButtonLayout()

            ' Without right 7550 the minimum-margin column becomes read-only and shows a lock
            ' icon; right 7551 does the same for minimum discount below.
            If Core.NETCore.Users.AccessRightManager.OveritOpravneni(7550, False) = False Then
                treeStructure.ColumnSettings.RootColumnSet.Columns("MinMarze").AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.ReadOnly
                treeStructure.ColumnSettings.RootColumnSet.Columns("MinMarze").CellAppearance.Image = My.Resources.lock_16
            End If

            If Core.NETCore.Users.AccessRightManager.OveritOpravneni(7551, False) = False Then
                treeStructure.ColumnSettings.RootColumnSet.Columns("MinRabat").AllowCellEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.ReadOnly
                treeStructure.ColumnSettings.RootColumnSet.Columns("MinRabat").CellAppearance.Image = My.Resources.lock_16
            End If

            ' Oprávnění maximální kalkulační přirážky
            LimitReferenceProfit = Core.NETCore.Users.AccessRightManager.OveritOpravneni(7552, False) = False

            '
            '   Oprávnění na jaký režim cen je uživatel oprávněn
            '
            If Core.NETCore.Users.AccessRightManager.OveritOpravneni(7595, False) = False Then
                ' Without right 7595 the user cannot switch pricing mode, though the loaded mode
                ' is still shown.
                chkPocitatPrirazku.Enabled = False
                chkPocitatSlevu.Enabled = False
            End If

            ' The checks run in ascending order and each overwrites the last, so the highest
            ' granted right wins; a user holding 7516 and 7520 ends with 30, and one holding none
            ' keeps 0.
            If Core.NETCore.Users.AccessRightManager.OveritOpravneni(7515, False) Then MaxAdditionalRabat = 5
            If Core.NETCore.Users.AccessRightManager.OveritOpravneni(7516, False) Then MaxAdditionalRabat = 10
            If Core.NETCore.Users.AccessRightManager.OveritOpravneni(7517, False) Then MaxAdditionalRabat = 15
            If Core.NETCore.Users.AccessRightManager.OveritOpravneni(7518, False) Then MaxAdditionalRabat = 20
            If Core.NETCore.Users.AccessRightManager.OveritOpravneni(7519, False) Then MaxAdditionalRabat = 25
            If Core.NETCore.Users.AccessRightManager.OveritOpravneni(7520, False) Then MaxAdditionalRabat = 30
            If Core.NETCore.Users.AccessRightManager.OveritOpravneni(7521, False) Then MaxAdditionalRabat = 35
            If Core.NETCore.Users.AccessRightManager.OveritOpravneni(7522, False) Then MaxAdditionalRabat = 40
            If Core.NETCore.Users.AccessRightManager.OveritOpravneni(7523, False) Then MaxAdditionalRabat = 45
            If Core.NETCore.Users.AccessRightManager.OveritOpravneni(7524, False) Then MaxAdditionalRabat = 50
            If Core.NETCore.Users.AccessRightManager.OveritOpravneni(7525, False) Then MaxAdditionalRabat = 100

            Loaded = True

        Catch ex As Exception
            ' An outer failure disables the settings tab and Panel2, and Loaded stays False, so
            ' the supplier search does nothing.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
            tbNastaveniCen.Enabled = False
            Panel2.Enabled = False
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the supplier list from the database inside BeginUpdate/EndUpdate; EndUpdate sits
    ''' after the Try so it runs even when the query fails.
    ''' </summary>
    Private Sub LoadSuppliers()
        lstDodavatele.BeginUpdate()
        lstDodavatele.Items.Clear()
        lstDodavatele.ViewSettingsDetails.ImageSize = System.Drawing.Size.Empty

        Dim cmdLoadStatus As New SqlClient.SqlCommand
        Dim ReaderLoadStatus As SqlClient.SqlDataReader = Nothing

        Try
            ' The grouped subquery counts this customer's discount rows per supplier; the LEFT
            ' JOIN plus isnull gives 0 for suppliers with none, and only rows with JeDodavatel=1
            ' and ID above 0 are listed, ordered by name.
            cmdLoadStatus.CommandText = "SELECT          SYSTEM_Kontakty.ID, 				isnull(SYSTEM_Kontakty.Price_GlobalPricing,0) as GlobalPrice , " & _
                                        "               v_KONTAKTY_Nazev.Nazev, " & _
                                        "               SYSTEM_Kontakty.JeDodavatel_Zkratka , " & _
                                        "               isnull(PocetRabatu.Pocet,0) as PocetNastaveni" & _
                                        "              FROM          SYSTEM_Kontakty " & _
                                        "                       LEFT JOIN       " & _
                                        "                       v_KONTAKTY_Nazev                        " & _
                                        "                       ON v_KONTAKTY_Nazev.ID=SYSTEM_Kontakty.ID" & _
                                        "                       LEFT JOIN" & _
                                        "                       (SELECT Count (ID) as Pocet, ID_Dodavatel FROM SYSTEM_Kontakty_Slevy WHERE ID_Zakaznik=@IDZakaznik GROUP BY ID_Dodavatel,ID_Zakaznik)  PocetRabatu " & _
                                        "                        ON PocetRabatu.ID_Dodavatel=SYSTEM_Kontakty.ID" & _
                                        " WHERE			SYSTEM_Kontakty.JeDodavatel=1" & _
                                        " AND SYSTEM_Kontakty.ID > 0" & _
                                        " ORDER BY      v_KONTAKTY_Nazev.Nazev "
            cmdLoadStatus.Parameters.AddWithValue("@IDZakaznik", iIDPartner)

            cmdLoadStatus.Connection = Core.NETCore.Database.Connection
            ReaderLoadStatus = cmdLoadStatus.ExecuteReader()

            While ReaderLoadStatus.Read

                ' The item key is the supplier ID as text, which RefresSpplierlInfo later matches
                ' with Val(Key).
                Dim ListViewItemData As New Infragistics.Win.UltraWinListView.UltraListViewItem(CStr(ReaderLoadStatus("ID")))
                ListViewItemData.Value = ReaderLoadStatus("Nazev") & ""

                ' The item is added before its sub-items are set, and those are looked up by the
                ' list's "Zkratka" and "HasSetting" column keys.
                lstDodavatele.Items.Add(ListViewItemData)
                ListViewItemData.SubItems("Zkratka").Value = ReaderLoadStatus("JeDodavatel_Zkratka") & ""
                ' A count of 3 shows "X"; a count of 0, including the isnull default, shows an
                ' empty cell.
                ListViewItemData.SubItems("HasSetting").Value = IIf(Val(ReaderLoadStatus("PocetNastaveni") & "") > 0, "X", "")
                ListViewItemData.SubItems("HasSetting").Appearance.TextHAlign = Infragistics.Win.HAlign.Center

                ' Suppliers flagged for global pricing are greyed but stay selectable.
                If Val(ReaderLoadStatus("GlobalPrice") & "") = 1 Then
                    ListViewItemData.Appearance.ForeColor = Color.DarkGray
                End If

            End While

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        Finally
            Core.NETCore.Database.Close(ReaderLoadStatus, cmdLoadStatus)
        End Try

        lstDodavatele.EndUpdate()
    End Sub

    ''' <summary>
    ''' Re-runs the count query for a single supplier and updates only that supplier's "X" mark. An
    ''' ID of -1 returns before any query, and a supplier missing from the list changes nothing.
    ''' </summary>
    Private Sub RefresSpplierlInfo(ByVal IDDodavatel As Integer)
        If IDDodavatel = -1 Then Exit Sub

        Dim cmdLoadStatus As New SqlClient.SqlCommand
        Dim ReaderLoadStatus As SqlClient.SqlDataReader = Nothing

        Try
            cmdLoadStatus.CommandText = "SELECT          SYSTEM_Kontakty.ID, " & _
                                        "               v_KONTAKTY_Nazev.Nazev, " & _
                                        "               SYSTEM_Kontakty.JeDodavatel_Zkratka , " & _
                                        "               isnull(PocetRabatu.Pocet,0) as PocetNastaveni" & _
                                        "              FROM          SYSTEM_Kontakty " & _
                                        "                       LEFT JOIN       " & _
                                        "                       v_KONTAKTY_Nazev                        " & _
                                        "                       ON v_KONTAKTY_Nazev.ID=SYSTEM_Kontakty.ID" & _
                                        "                       LEFT JOIN" & _
                                        "                       (SELECT Count (ID) as Pocet, ID_Dodavatel FROM SYSTEM_Kontakty_Slevy WHERE ID_Zakaznik=@IDZakaznik GROUP BY ID_Dodavatel,ID_Zakaznik)  PocetRabatu " & _
                                        "                        ON PocetRabatu.ID_Dodavatel=SYSTEM_Kontakty.ID" & _
                                        " WHERE          SYSTEM_Kontakty.ID =@IDDodavatel" & _
                                        "                         "
            cmdLoadStatus.Parameters.AddWithValue("@IDZakaznik", iIDPartner)
            cmdLoadStatus.Parameters.AddWithValue("@IDDodavatel", IDDodavatel)

            cmdLoadStatus.Connection = Core.NETCore.Database.Connection
            ReaderLoadStatus = cmdLoadStatus.ExecuteReader()

            ' If no row matches the supplier ID, the list is left as it was.
            If ReaderLoadStatus.Read Then
                For Each ListViewItemData As Infragistics.Win.UltraWinListView.UltraListViewItem In lstDodavatele.Items
                    ' Keys hold the numeric ID as text, so Val turns "15" back into 15 for the
                    ' comparison.
                    If Val(ListViewItemData.Key) = IDDodavatel Then
                        ListViewItemData.SubItems("HasSetting").Value = IIf(Val(ReaderLoadStatus("PocetNastaveni") & "") > 0, "X", "")
                        lstDodavatele.Refresh()
                    End If
                Next
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        Finally
            Core.NETCore.Database.Close(ReaderLoadStatus, cmdLoadStatus)
        End Try
    End Sub

    ''' <summary>
    ''' Filters suppliers by name as the user types; an empty box shows every item again.
    ''' </summary>
    Private Sub txtHledaniDodavatele_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHledaniDodavatele.ValueChanged
        Try
            If Loaded = False Then Exit Sub
            Dim ListItem As Infragistics.Win.UltraWinListView.UltraListViewItem

            lstDodavatele.BeginUpdate()

            If txtHledaniDodavatele.Text.Length = 0 Then
                For Each ListItem In lstDodavatele.Items
                    ListItem.Visible = True
                Next
                ' Exit Sub inside the Try still runs the Finally, so EndUpdate is called here too.
                Exit Sub
            End If

            For Each ListItem In lstDodavatele.Items
                ' InStr returns the match position, or 0 when there is no match; any nonzero
                ' position counts as True. Searching "ab" in "CABLE" gives 2, so that item stays
                ' visible.
                If InStr(ListItem.Value.ToString().ToUpper(), txtHledaniDodavatele.Text.ToUpper()) Then
                    ListItem.Visible = True
                Else
                    ListItem.Visible = False
                End If


            Next

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        Finally
            lstDodavatele.EndUpdate()
        End Try
    End Sub
End Class
