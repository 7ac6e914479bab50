''' <summary>
''' A user control that shows and manages the storage positions assigned to one warehouse card. The
''' warehouse's placement mode decides which tab is shown. In the basic mode, a grid is filled from
''' SQL, and toolbar buttons add, soft-delete or export positions. In the simplified and none modes,
''' a label shows a text instead. Callers must call Nacist with a card ID before the control shows
''' any card data. Every reload goes through the private Nacist, which raises OnLoadItems after the
''' grid is filled.
''' </summary>
Public Class Umisteni

    Private iIDSkladKarta As Integer = -1
    Private iIDSklad As Integer = -1

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Try
            ' The initial tab is chosen from the session's warehouse, because no card is known yet
            ' and iIDSkladKarta is still -1 here. Any failure is swallowed so the control can
            ' still be built.
            Select Case Core.Setting.SettingForSkladProdukty.TypUmisteniVeSkladu(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
                Case eTypUmisteni.Zakladni
                    UltraTabControl1.Tabs(0).Selected = True
                Case eTypUmisteni.Zjednodusene
                    UltraTabControl1.Tabs(1).Selected = True
                    lblUmisteni.Text = Core.NETCore.Warehouse.SkladoveKarty.Karta.UmisteniZjednodusene(iIDSkladKarta)
                Case eTypUmisteni.Zadny
                    UltraTabControl1.Tabs(1).Selected = True
                    lblUmisteni.Text = "INFO: Systém umístění ve skladu není aktivní."
                Case Else
                    'Nic
            End Select
        Catch : End Try
    End Sub

    Public Sub Nacist(ByVal IDSkladKarta As Integer)
        Me.iIDSkladKarta = IDSkladKarta
        ' The warehouse must be resolved before the reload, because the private Nacist chooses the
        ' placement mode from iIDSklad.
        iIDSklad = Core.NETCore.Warehouse.SkladoveKarty.Karta.IDSklad(IDSkladKarta)
        Nacist()
    End Sub

    ''' <summary>
    ''' Raised with the grid row count only in the basic mode. The simplified and none modes exit
    ''' before loading the grid.
    ''' </summary>
    Public Event OnLoadItems(ByVal Items As Integer)

    Private Sub Nacist()
        Dim sqlString As String
        Dim sqlUmisteni As String

        Try

            ' Only the simplified and none modes leave early. The basic mode, and any value not
            ' listed, falls through to the grid query.
            Select Case Core.Setting.SettingForSkladProdukty.TypUmisteniVeSkladu(iIDSklad)
                Case eTypUmisteni.Zakladni
                    UltraTabControl1.Tabs(0).Selected = True
                Case eTypUmisteni.Zjednodusene
                    UltraTabControl1.Tabs(1).Selected = True
                    lblUmisteni.Text = Core.NETCore.Warehouse.SkladoveKarty.Karta.UmisteniZjednodusene(iIDSkladKarta)
                    Exit Sub
                Case eTypUmisteni.Zadny
                    UltraTabControl1.Tabs(1).Selected = True
                    lblUmisteni.Text = "INFO: Systém umístění ve skladu není aktivní."
                    Exit Sub
            End Select

            sqlUmisteni = Core.NETCore.Warehouse.Locations.Location.TablePositionsWithPattern()

            ' Joins the card's position links to the position catalogue, the user who created each
            ' link, and the position text from sqlUmisteni. The columns ID and Deleted come first,
            ' which Grd_InitializeLayout relies on when hiding them. Soft-deleted links are
            ' filtered out unless chkDeleted is checked.
            sqlString = "SELECT     SKLAD_Karty_Pozice.ID, 			SKLAD_Karty_Pozice.Deleted, 			Positions.Position as Umisteni,  			v_UZIVATELE_Jmeno.Uzivatel as Uzivatel,  			SKLAD_Karty_Pozice.Created_Date as Zavedeno FROM		SKLAD_CIS_Pozice with (nolock) 			JOIN 			PROVOZOVNY_CIS_Sklady 			ON SKLAD_CIS_Pozice.ID_Sklad = PROVOZOVNY_CIS_Sklady.ID 			JOIN 			SKLAD_Karty_Pozice 			ON SKLAD_Karty_Pozice.ID_Pozice=SKLAD_CIS_Pozice.ID 						LEFT JOIN 			v_UZIVATELE_Jmeno with (nolock) 			ON	v_UZIVATELE_Jmeno.ID=SKLAD_Karty_Pozice.Created_IDUser            LEFT JOIN            (" & sqlUmisteni & ") Positions ON Positions.ID = SKLAD_Karty_Pozice.ID_Pozice " & _
            "WHERE      SKLAD_Karty_Pozice.ID_SkladKarta=" & iIDSkladKarta & " " & _
            "           " & IIf(Not chkDeleted.Checked, "AND SKLAD_Karty_Pozice.Deleted=0", "") & " "

            ' Sorting is applied on an outer select over the derived table, ascending by the
            ' Umisteni alias.
            sqlString = "SELECT * FROM (" & sqlString & ") DTBLORDER  ORDER BY Umisteni Asc "

            Grd.LoadData(sqlString, True)


            Set_Tlacitka()
            RaiseEvent OnLoadItems(Grd.Rows.Count)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
            e.Layout.Bands(0).ColHeaderLines = 1
            ' Columns 0 and 1 are ID and Deleted, in the order the query selects them.
            e.Layout.Bands(0).Columns(0).Hidden = True
            e.Layout.Bands(0).Columns(1).Hidden = True
            e.Layout.Appearance.FontData.SizeInPoints = 12

            ' Read only when the layout initializes, so a later change to ShowTools shows up after
            ' the next layout.
            If Not ShowTools Then e.Layout.Bands(0).Columns("Uzivatel").Hidden = True

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            ' Appending "" turns a null cell into an empty string, which Val reads as 0, so only
            ' rows with Deleted = 1 are greyed and struck out.
            If Val(e.Row.Cells("Deleted").Value & "") = 1 Then
                e.Row.Appearance.ForeColor = Color.Gray
                e.Row.Appearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.[True]
            End If
        Catch
            'Nic
        End Try
    End Sub

    Private Sub Set_Tlacitka()
        ' The Delete button is enabled whenever one or more rows are selected, and disabled when
        ' none are.
        Select Case Grd.Selected.Rows.Count
            Case 0
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            Case 1
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            Case Else
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        End Select
    End Sub

    Public Sub Add()
        ' Requires access right 354. Exceptions are not caught here and reach the caller, such as
        ' the toolbar handler.
        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(354) Then Exit Sub
        Dim iID As Integer
        iID = Core.NETCore.Warehouse.SkladoveKarty.Karta.GetPositionList(False, Core.NETCore.Warehouse.SkladoveKarty.Karta.IDSklad(iIDSkladKarta))
        ' A result of 0 or less means no position was picked, so nothing is added or reloaded.
        If iID > 0 Then
            Call Core.NETCore.Warehouse.SkladoveKarty.Karta.AddPozice(iID, iIDSkladKarta)
            Nacist()
        End If

    End Sub

    Private Sub Delete()
        ' Requires access right 355 and a Yes answer before anything is removed.
        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(355) Then Exit Sub
        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit označené záznamy?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub

        For I As Integer = 0 To Grd.Selected.Rows.Count - 1
            ' Rows already marked deleted are skipped. With three selected rows, one of them
            ' deleted, DeletePozice is called twice, and the grid is reloaded once after the loop.
            If Val(Grd.Selected.Rows(I).Cells("Deleted").Value & "") = 0 Then
                Call Core.NETCore.Warehouse.SkladoveKarty.Karta.DeletePozice(CInt(Grd.Selected.Rows(I).Cells("ID").Value))
            End If
        Next
        Nacist()
    End Sub

    ''' <summary>
    ''' Mirrors the toolbar's visibility. It also controls whether the Uzivatel column is shown.
    ''' </summary>
    Public Property ShowTools() As Boolean
        Get
            Return UltraToolbarsManager1.Visible
        End Get
        Set(ByVal value As Boolean)
            UltraToolbarsManager1.Visible = value
        End Set
    End Property

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' Exceptions from Add, Delete and Export are passed to the error handler here.
        Try
            Select Case e.Tool.Key
                Case "Add" : Add()
                Case "Delete" : Delete()
                Case "Export" : Call Core.NETCore.Exporting.DataExporter.ExportGrid(Me.Grd)
            End Select
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim grid As Infragistics.Win.UltraWinGrid.UltraGrid
        Dim element As Infragistics.Win.UIElement
        Dim pRowUIElement As Infragistics.Win.UltraWinGrid.RowUIElement

        grid = CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid)

        ' Starts from the element under the last mouse position and walks up to its row element.
        ' It exits when the double-click was not on a row.
        element = grid.DisplayLayout.UIElement.LastElementEntered

        If TypeOf element Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            pRowUIElement = CType(element, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            pRowUIElement = CType(element.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)

            If pRowUIElement Is Nothing Then Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Selection, key and mouse events all refresh the Delete button state.
    ''' </summary>
    Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        Call Set_Tlacitka()
    End Sub

    Private Sub Grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        Call Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Grd.MouseUp
        Call Set_Tlacitka()
    End Sub

    Private Sub chkDeleted_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDeleted.CheckedChanged
        ' Reloads so the deleted-rows filter in the query follows the checkbox.
        Nacist()
    End Sub

    Private Sub UltraToolbarsManager2_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager2.ToolClick
        Dim oForm As Z_Umisteni
        Select Case e.Tool.Key
            Case "Edit_Zjednodusena"
                ' Editing the simplified placement requires access right 458. The label is
                ' reloaded only when the dialog returns OK.
                If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(458) Then Exit Sub
                oForm = New Z_Umisteni(iIDSkladKarta)
                If oForm.ShowDialog = DialogResult.OK Then
                    Nacist()
                End If
        End Select
    End Sub

End Class
