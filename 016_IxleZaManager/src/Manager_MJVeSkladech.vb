' Lists the warehouses, other than the session's own, that hold stock of one product group, and
' lets the user order a product from the selected warehouse. Nacist(ID) stores the group in
' iIDSkupina and fills the grid from one SQL query. The grid sorts rows into a "Skladem" group and
' an "Ostatní" group, and the grid events style them. SetButtonLayout enables the "Objednat" tool
' only when exactly one data row is selected. The tool's click handler relies on that selection to
' create a pair of linked orders, print them if the centre is set up for it, and reload the list.
Imports Core
Imports Core.NETCore
Imports Core.CurrentConnection
Imports Ixleza.Controls.UI
Partial Public Class Manager_MJVeSkladech
    ''' <summary>
    ''' Holds the product group the query filters on. It stays -1 until the public Nacist is called,
    ''' and the reload after an order reuses it.
    ''' </summary>
    Dim iIDSkupina As Integer = -1
    Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Public entry point. It stores the group so that the parameterless Nacist, which runs again
    ''' after each order, queries the same group.
    ''' </summary>
    Public Sub Nacist(ByVal IDSkupina As Integer)
        Me.iIDSkupina = IDSkupina
        Me.Nacist()
    End Sub
    Private Sub Nacist()
        Try
            Dim sSQL As String = ""
            ' Each card's free stock is MJ_FIFO minus MJ_Rezervace. Each card is labelled
            ' 'Skladem' or 'Ostatní' before the sum, so one warehouse can give two rows: cards
            ' holding 5 and 0 give a Skladem row of 5 and an Ostatní row of 0. The outer filter
            ' drops the session warehouse, and it keeps a row only if the row has positive stock
            ' or the warehouse is at level 1.
            sSQL = sSQL + _
                    "			SELECT * from 				" + _
                    " 			(SELECT     ID_Level,  						ID_Sklad as ID,  						sum(Skladem) as Skladem,  						Sklad, 						MJ_Min,  						Skupina 			from		(SELECT     PROVOZOVNY_CIS_Sklady.ID as ID_Sklad,  				 									CASE WHEN isnull(SkladoveKarty.Skladem,0.00) > 0 THEN 'Skladem' ELSE 'Ostatní' END as Skupina, 				 									PROVOZOVNY_CIS_Sklady.Number +  ' - ' + PROVOZOVNY_CIS_Sklady.Name AS Sklad,  				 									PROVOZOVNY_CIS_Sklady.ID_Level , 				 									isnull(SkladoveKarty.Skladem,0.00) as Skladem,  				 									isnull(v_SKLAD_MinMax_Group_Season.MJ_Min,0.0) as MJ_Min  						FROM		PROVOZOVNY_CIS_Sklady  with (nolock) 				 									LEFT JOIN 				 									(SELECT SKLAD_Karty.ID,  											SKLAD_Karty.ID_Sklad, 											isnull(SKLAD_Karty.MJ_FIFO,0.00)  - isnull(SKLAD_Karty.MJ_Rezervace,0.00) AS Skladem 									 FROM	SKLAD_Karty with (nolock) 	 												JOIN  											SKLAD_Produkty with (nolock) ON SKLAD_Karty.ID_Produkt = SKLAD_Produkty.ID  									 WHERE	SKLAD_Produkty.ID_Parent = @IDSkupina 									 ) SkladoveKarty 	ON SkladoveKarty.ID_Sklad = PROVOZOVNY_CIS_Sklady.ID 		 											LEFT JOIN 				 									v_SKLAD_MinMax_Group_Season with (nolock) ON v_SKLAD_MinMax_Group_Season.ID_Skupina=@IDSkupina AND v_SKLAD_MinMax_Group_Season.ID_Sklad=PROVOZOVNY_CIS_Sklady.ID  						 						) DTBL GROUP BY		ID_Sklad, Sklad,ID_Level, MJ_Min, Skupina			 									) DTBL where (ID != @IDSklad and isnull(Skladem,0.00) > 0) or (ID != @IDSklad and id_level = 1) "

            Dim Data As DataSet = New DataSet
            Dim Adp As New SqlClient.SqlDataAdapter(sSQL, NETCore.Database.Connection)
            Adp.SelectCommand.Parameters.AddWithValue("@IDSkupina", Me.iIDSkupina)
            ' The session's own warehouse is excluded by the query, because it cannot order from
            ' itself.
            Adp.SelectCommand.Parameters.AddWithValue("@IDSklad", CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
            Adp.Fill(Data, "Tbl")
            Grd.DataSource = Data.Tables(0)
            NETCore.Database.Close(Adp)
            ' Sorts descending on Skupina and also groups by it, so "Skladem" comes before
            ' "Ostatní".
            Grd.DisplayLayout.Bands(0).SortedColumns.Add("Skupina", True, True)

            Grd.DisplayLayout.Override.GroupByRowInitialExpansionState = Infragistics.Win.UltraWinGrid.GroupByRowInitialExpansionState.Expanded
            Return

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' Runs after a failed load as well, so the order button always matches the current
            ' selection.
            SetButtonLayout()

        End Try
    End Sub
    Private Sub Grd_InitializeGroupByRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeGroupByRowEventArgs) Handles Grd.InitializeGroupByRow
        ' Keeps group header rows from being edited. SetButtonLayout likewise refuses them as an
        ' order source.
        e.Row.Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

    End Sub
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        ' A click selects the whole row, and extended selection allows several rows, but ordering
        ' needs exactly one.
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        e.Layout.Bands(0).ColHeadersVisible = False
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        e.Layout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        e.Layout.GroupByBox.Hidden = True

        With e.Layout
            .Override.GroupByRowAppearance.BackColor = Color.WhiteSmoke
            .Override.GroupByRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
            .Override.GroupByRowAppearance.ForeColor = Color.Black
            .Override.GroupByRowAppearance.BorderColor = Color.Transparent
            .Override.GroupByRowExpansionStyle = Infragistics.Win.UltraWinGrid.GroupByRowExpansionStyle.Disabled
            ' Shows only the group value, such as "Skladem", in the header, with no column name or
            ' count.
            .Override.GroupByRowDescriptionMask = "[value]"
            With .Bands(0)
                .Indentation = 0
                .IndentationGroupByRow = 0
            End With
        End With

        ' By the SELECT order these are ID_Level and ID. Both are still read later for ordering.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns("Sklad").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("Skladem").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("Sklad").Header.Caption = "Sklad"
        e.Layout.Bands(0).Columns("Skladem").Header.Caption = "Skladem"
        e.Layout.Bands(0).Columns("MJ_Min").Header.Caption = "Minimum"
        ' Splits the grid's inner width 50/25/25: a 402-pixel grid gives (400/100)*50 = 200 for
        ' Sklad and 100 each for the others.
        e.Layout.Bands(0).Columns("Sklad").Width = CInt(((Me.Grd.Width - 2) / 100) * 50)
        e.Layout.Bands(0).Columns("Skladem").Width = CInt(((Me.Grd.Width - 2) / 100) * 25)
        e.Layout.Bands(0).Columns("MJ_Min").Width = CInt(((Me.Grd.Width - 2) / 100) * 25)

        e.Layout.Bands(0).Columns("Sklad").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Skladem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("MJ_Min").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Sklad").Format = ""
        e.Layout.Bands(0).Columns("Skladem").Format = "#0.00"
        ' The parentheses make the minimum read as secondary: 3 shows as "(3.00)".
        e.Layout.Bands(0).Columns("MJ_Min").Format = "(#0.00)"

        e.Layout.Bands(0).Columns("MJ_Min").CellAppearance.FontData.SizeInPoints = 8
        e.Layout.Bands(0).Columns("Skladem").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
    End Sub
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            ' The shared grey appearance is created once, on the first row, and reused for all
            ' later rows.
            If Grd.DisplayLayout.Appearances.Exists("NoOnStock") = False Then
                Dim appCell = New Infragistics.Win.Appearance("NoOnStock")

                appCell.ForeColor = Color.Gray
                Grd.DisplayLayout.Appearances.Add(appCell)
            End If
            ' A row whose stock is null or not above zero is drawn grey. Any error in this styling
            ' is ignored, so a bad row still loads.
            If Not IsDBNull(e.Row.Cells("Skladem").Value) Then

                If e.Row.Cells("Skladem").Value > 0 Then

                Else
                    e.Row.CellAppearance = Grd.DisplayLayout.Appearances("NoOnStock")
                End If
            Else
                e.Row.CellAppearance = Grd.DisplayLayout.Appearances("NoOnStock")
            End If

        Catch ex As Exception

        End Try

    End Sub
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        SetButtonLayout()

    End Sub
    Private Sub SetButtonLayout()
        ' Enabled only for a single selected data row. ToolClick reads Selected.Rows(0) and
        ' assumes this.
        If Me.Grd.Selected.Rows.Count = 1 Then
            If Me.Grd.Selected.Rows(0).IsDataRow Then
                Me.UltraToolbarsManager1.Tools("Objednat").SharedProps.Enabled = True
            Else
                Me.UltraToolbarsManager1.Tools("Objednat").SharedProps.Enabled = False
            End If
        Else
            Me.UltraToolbarsManager1.Tools("Objednat").SharedProps.Enabled = False

        End If

    End Sub
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Dim sKey As String = e.Tool.Key
        Select Case sKey
            Case "Objednat"
                ' Appending "" turns a null level into "", which Val reads as 0, so the warning
                ' below appears only for levels above 1.
                If Val(Me.Grd.Selected.Rows(0).Cells("ID_Level").Value & "") > 1 Then
                    If Ixleza.Controls.UI.MsgboxTranslated("Pokoušíte se objednat položky z podskladu. Přejete si pokračovat?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then
                        Return
                    End If
                End If

                Dim iMnozstvi As Double = 1
                ' The product is chosen within the group and the selected warehouse. Only a
                ' positive ID leads on to the dialog and the orders.
                Dim IDProdukt As Integer = NETCore.Produkty.UI.List_Produkty(Me.iIDSkupina, Me.Grd.SelectedID, True, -1, -1, False, False, False)
                ' This is the row's stock summed over the whole group, not the stock of the chosen
                ' product alone.
                Dim MJSkladem As Double = Database.cSysnum(Me.Grd.SelectedValue("Skladem"))
                If IDProdukt > 0 Then
                    Using frm As New frmObjednatZeSkladu(IDProdukt, Me.Grd.SelectedID)
                    If frm.ShowDialog() = DialogResult.OK Then
                        iMnozstvi = frm.nmPozadavek.Value
                        ' Takes the product's card in the session warehouse for the supplier-order
                        ' item, and its card in the source warehouse for the stock price.
                        Dim IDKarta As Integer = Warehouse.SkladoveKarty.Karta.GetID(IDProdukt, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True)
                        Dim IDKartaObjednani As Integer = Warehouse.SkladoveKarty.Karta.GetID(IDProdukt, Me.Grd.SelectedID, True)
                        Dim Cena As Double = Warehouse.SkladoveKarty.Karta.Cena_Skladova(IDKartaObjednani)
                        ' The supplier-side order is created first, because its ID links the
                        ' customer-side order created next.
                        Dim IDObjDodav As Integer = NETCore.Objednavky.Dodavatele.Objednavka.CreateAnotherStore(Me.Grd.SelectedID, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, "")
                        Dim IDObj As Integer = NETCore.Objednavky.Odberatele.Objednavka.CreateFromAnotherStore(CurrentConnection.mdCurrent.GetCurrentSessionInfo, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, Me.Grd.SelectedID, "", IDObjDodav)


                        Dim IDObjDodavPol As Integer = NETCore.Objednavky.Dodavatele.Objednavka.CreateItem(NETCore.Produkty.Produkt.IDDodavatel(IDProdukt), IDObjDodav, NETCore.Produkty.Produkt.IDSkupina(IDProdukt), IDKarta, iMnozstvi)
                        Dim IDObjPol As Integer = NETCore.Objednavky.Odberatele.Objednavka.CreateItem(IDObj, IDProdukt, iMnozstvi, 0, Cena, Cena, 0)

                        ' If the source row already holds enough, the customer item is flagged
                        ' Neobjednavat: 4 in stock with 3 requested sets the flag, and 5 requested
                        ' does not.
                        If MJSkladem >= iMnozstvi Then
                            NETCore.Objednavky.Odberatele.Objednavka.Neobjednavat(IDObjPol) = True
                        End If

                        ' Both orders are committed only after their items exist: the supplier
                        ' order first, then the customer order.
                        NETCore.Objednavky.Dodavatele.Objednavka.CommitOrderCreated(CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDObjDodav)
                        NETCore.Objednavky.Odberatele.Objednavka.CommitOrderCreated(IDObj)

                        ' The print settings come from the centre of the source warehouse, not
                        ' from the session's centre.
                        Dim IDStredisko As Integer = Warehouse.Sklady.IDStredisko(Me.Grd.SelectedID)
                        If Strediska.Stredisko.TiskMeziPobObj(IDStredisko) Then
                            Dim PrintSetting As [Shared].Setting.Structures.PrintDocumentSetting = Setting.SettingForPrint.DocumentSetting(Strediska.Stredisko.TiskMeziPobObj_IDReport(IDStredisko))
                            ' Depending on the centre's setting, the customer order is printed
                            ' either through a named virtual printer or on a server printer with
                            ' the report's copies, quality and paper source.
                            If Strediska.Stredisko.TiskMeziPobObj_TiskPresVS(IDStredisko) Then
                                Printing.Print.PrintOnVirtualPrinter(Strediska.Stredisko.TiskMeziPobObj_IDReport(IDStredisko), IDObj, "", "", "", "", PrintSetting.Copies, Printing.Enums.QryType.ObjednavkaZeSkladu, Strediska.Stredisko.TiskMeziPobObj_VSName(IDStredisko))
                            Else
                                Printing.Print.PrintOnServer(Strediska.Stredisko.TiskMeziPobObj_IDReport(IDStredisko), Setting.SettingForPrint.DocumentSetting(Strediska.Stredisko.TiskMeziPobObj_IDReport(IDStredisko)).DocName, IDObj, "", "", "", "", Strediska.Stredisko.TiskMeziPobObj_PrinterName(IDStredisko), PrintSetting.Copies, PrintSetting.Quality, PrintSetting.PaperSource, IDStredisko)
                            End If
                        End If

                        ' Reloads with the stored group so the stock figures reflect the new
                        ' order, and this also refreshes the button state.
                        Me.Nacist()
                        Ixleza.Controls.UI.MsgboxTranslated("Hotovo", MsgBoxStyle.Information, Nothing, "")
                    End If
                    End Using

                End If
        End Select

    End Sub

End Class
