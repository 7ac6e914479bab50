' Shows where one group of stock cards is located in one warehouse. It picks a view from that
' warehouse's location-type setting: a grid of static positions (0), a text summary (2), a grid of
' dynamic positions with quantities (3), or an inactive notice (-1). Callers set the group and
' warehouse through the public Nacist, which feeds the private Nacist. That method builds the
' query, fills the matching grid, refreshes the Delete tool and reports the row count. Toolbar
' tools and edit buttons check an access right, change data through the Warehouse layer, then call
' Nacist again so the view shows the change.
Imports System.Linq
Imports Core.NETCore
Imports System.Data.SqlClient
Imports Ixleza.Controls.UI
Imports Core.NETCore.UI
Imports System.Windows.Forms
Imports Ixleza.Controls

Public Class UmisteniSkupina
    ''' <summary>
    ''' Becomes True only after the public Nacist has run once; the history checkbox handler uses it
    ''' to skip reloads before any IDs are set.
    ''' </summary>
    Private Loaded As Boolean = False
#Region " Private variables"
    ''' <summary>
    ''' Both IDs stay -1 until the public Nacist supplies real values, and every query and Warehouse
    ''' call below uses them.
    ''' </summary>
    Private iIDSkupina As Integer = -1
    Private iIDSklad As Integer = -1
#End Region

#Region " Constructor "
    ''' <summary>
    ''' Chooses the starting tab from the setting of the session's warehouse, not the one passed
    ''' later, because no IDs are known yet; any failure is ignored so the control can still be
    ''' built.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Try
            Select Case Core.Setting.SettingForSkladProdukty.TypUmisteniVeSkladu(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
                Case 3
                    UltraTabControl1.Tabs(2).Selected = True
                Case 0
                    UltraTabControl1.Tabs(0).Selected = True
                Case 2
                    UltraTabControl1.Tabs(1).Selected = True
                    ' At this point both IDs still hold their initial -1, so the label text is
                    ' whatever the summary call returns for those values.
                    lblUmisteni.Text = Warehouse.SkladoveKarty.Skupina.UmisteniZjednodusene(iIDSkupina, iIDSklad)
                Case -1
                    UltraTabControl1.Tabs(1).Selected = True
                    lblUmisteni.Text = "INFO: Systém umístění ve skladu není aktivní."
                ' Mode 1 selects no tab, leaving the designer default.
                Case 1
            End Select
        Catch
        End Try


    End Sub

    ''' <summary>
    ''' Stores the IDs before loading, because the private Nacist reads them. Loaded is set only
    ''' after the first load, so the history checkbox cannot trigger a reload first.
    ''' </summary>
    Public Sub Nacist(ByVal IDSkupina As Integer, ByVal IDSklad As Integer)
        Me.iIDSkupina = IDSkupina
        Me.iIDSklad = IDSklad
        Nacist()
        Loaded = True
    End Sub
#End Region


    ''' <summary>
    ''' Raised with the number of rows in the loaded grid after each load in a grid mode.
    ''' </summary>
    Public Event OnLoadItems(ByVal Items As Integer)

    ''' <summary>
    ''' Reads the location-type setting for the stored warehouse on every call, so a setting change
    ''' shows up on the next reload. Modes 2 and -1 return early and do not raise OnLoadItems. Mode
    ''' 1 runs no query but still refreshes the tool and raises the event with Grd's current count.
    ''' Any exception is reported and the method ends without raising the event.
    ''' </summary>
    Private Sub Nacist()
        Try
            ' Subquery giving each position's display text, joined below as Positions to fill the
            ' Umisteni column.
            Dim _qryPozice As String = Warehouse.Locations.Location.TablePositionsWithPattern

            Select Case Core.Setting.SettingForSkladProdukty.TypUmisteniVeSkladu(iIDSklad)
                Case 0


                    UltraTabControl1.Tabs(0).Selected = True

                    ' Static mode lists the group's assigned positions. Column order matters: ID
                    ' and Deleted come first because the layout handler hides columns 0 and 1 by
                    ' index.
                    Dim _qry As String = "SELECT      SKLAD_Karty_Skupiny_Pozice.ID, "
                    _qry += "           SKLAD_Karty_Skupiny_Pozice.Deleted, "
                    _qry += "           Positions.Position as Umisteni,  "
                    ' Expedition NULL becomes 0 and gives 'B'; any other value, such as 1, gives
                    ' 'E'.
                    _qry += "					CASE WHEN isnull(SKLAD_CIS_Pozice.Expedition,0)=0 THEN 'B' ELSE 'E' END as Type, "
                    _qry += "           v_UZIVATELE_Jmeno.Uzivatel as Uzivatel, "
                    _qry += "            SKLAD_Karty_Skupiny_Pozice.Created_Date as Zavedeno"
                    _qry += " FROM       SKLAD_CIS_Pozice "
                    _qry += "           JOIN "
                    _qry += "           PROVOZOVNY_CIS_Sklady "
                    _qry += "           ON SKLAD_CIS_Pozice.ID_Sklad = PROVOZOVNY_CIS_Sklady.ID "
                    _qry += "           JOIN "
                    _qry += "           SKLAD_Karty_Skupiny_Pozice "
                    _qry += "           ON SKLAD_Karty_Skupiny_Pozice.ID_Pozice=SKLAD_CIS_Pozice.ID "
                    _qry += "           "
                    _qry += "           LEFT JOIN "
                    _qry += "           v_UZIVATELE_Jmeno "
                    _qry += "           ON v_UZIVATELE_Jmeno.ID=SKLAD_Karty_Skupiny_Pozice.Created_IDUser "
                    _qry += "           LEFT JOIN "
                    _qry += "           (" & _qryPozice & ") Positions ON Positions.ID = SKLAD_Karty_Skupiny_Pozice.ID_Pozice "
                    _qry += "WHERE      SKLAD_Karty_Skupiny_Pozice.ID_Skupina=" & iIDSkupina & " AND "
                    _qry += "					SKLAD_Karty_Skupiny_Pozice.ID_Sklad=" & iIDSklad & "  "
                    ' With the checkbox cleared, only rows with Deleted=0 are listed; with it
                    ' ticked, deleted assignments are listed too and styled by Grd_InitializeRow.
                    _qry += "           " & IIf(Not chkDeleted.Checked, "AND SKLAD_Karty_Skupiny_Pozice.Deleted=0", "")
                    _qry += " "

                    ' The outer select sorts the combined rows by position text, ascending.
                    _qry = "SELECT * FROM (" + _qry + ") DTBLORDER  ORDER BY Umisteni Asc "
                    Grd.LoadData(_qry, True)

                Case 2

                    UltraTabControl1.Tabs(1).Selected = True

                    lblUmisteni.Text = Warehouse.SkladoveKarty.Skupina.UmisteniZjednodusene(iIDSkupina, iIDSklad)
                    Return

                Case 3

                    UltraTabControl1.Tabs(2).Selected = True

                    ' Dynamic mode reads quantity-bearing rows. IsDeleted is aliased to Deleted so
                    ' that, as in Grd, the first two columns are ID and the deleted flag that the
                    ' layout hides.
                    Dim _qry As String = "SELECT      SKLAD_Karty_Umisteni_Dynamicke.ID, "
                    _qry += "					SKLAD_Karty_Umisteni_Dynamicke.IsDeleted as Deleted, "
                    _qry += "					Positions.Position as Umisteni,  "
                    _qry += "					CASE WHEN isnull(SKLAD_CIS_Pozice.Expedition,0)=0 THEN 'B' ELSE 'E' END as Type, "
                    _qry += "					SKLAD_Karty_Umisteni_Dynamicke.Qty as Mnozstvi, "
                    _qry += "					v_UZIVATELE_Jmeno.Uzivatel as Uzivatel,  "
                    _qry += "					SKLAD_Karty_Umisteni_Dynamicke.DateCreated as Zavedeno"
                    _qry += " FROM				SKLAD_CIS_Pozice "
                    _qry += "					JOIN "
                    _qry += "					PROVOZOVNY_CIS_Sklady "
                    _qry += "					ON SKLAD_CIS_Pozice.ID_Sklad = PROVOZOVNY_CIS_Sklady.ID "
                    _qry += "					JOIN "
                    _qry += "					SKLAD_Karty_Umisteni_Dynamicke "
                    _qry += "					ON SKLAD_Karty_Umisteni_Dynamicke.ID_Pozice=SKLAD_CIS_Pozice.ID "
                    _qry += "					"
                    _qry += "					LEFT JOIN "
                    _qry += "					v_UZIVATELE_Jmeno "
                    _qry += "					ON v_UZIVATELE_Jmeno.ID=SKLAD_Karty_Umisteni_Dynamicke.IDUserCreated "
                    _qry += "                 LEFT JOIN "
                    _qry += "                 (" & _qryPozice & ") Positions ON Positions.ID = SKLAD_Karty_Umisteni_Dynamicke.ID_Pozice "
                    _qry += "WHERE			SKLAD_Karty_Umisteni_Dynamicke.ID_Skupina=" & iIDSkupina & " AND "
                    _qry += "					SKLAD_Karty_Umisteni_Dynamicke.ID_Sklad=" & iIDSklad & "  "
                    ' Without history, a row must be undeleted and hold a positive quantity. A row
                    ' with Qty 0 is hidden here but shown once history is ticked.
                    _qry += "					" & IIf(Not chkViewLocationHistory.Checked, " AND SKLAD_Karty_Umisteni_Dynamicke.IsDeleted=0 AND SKLAD_Karty_Umisteni_Dynamicke.Qty > 0 ", "")

                    _qry = "SELECT * FROM (" + _qry + ") DTBLORDER  ORDER BY Umisteni Asc "

                    grdDynamic.LoadData(_qry, True)

                Case -1
                    UltraTabControl1.Tabs(1).Selected = True

                    lblUmisteni.Text = "INFO: Systém umístění ve skladu není aktivní."
                    Return
            End Select

            ' Nastaveni UI
            Set_Tlacitka()
            ' The count comes from grdDynamic in mode 3 and from Grd otherwise.
            RaiseEvent OnLoadItems(If(UltraTabControl1.Tabs(2).Selected, grdDynamic.Rows.Count, Grd.Rows.Count))
        Catch ex As Exception
            ' Errors go to the shared handler instead of propagating, so a failed load leaves the
            ' previous grid contents in place.
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            Return
        End Try
    End Sub

    ''' <summary>
    ''' Columns 0 and 1 are ID and Deleted from the static query. Uzivatel is hidden when the
    ''' toolbar is hidden, so it depends on ShowTools at the moment the layout is set up.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
            e.Layout.Bands(0).ColHeaderLines = 1
            e.Layout.Bands(0).Columns(0).Hidden = True
            e.Layout.Bands(0).Columns(1).Hidden = True

            e.Layout.Appearance.FontData.SizeInPoints = 12

            ' Nastaveni sirky sloupce
            With e.Layout.Bands(0)
                With .Columns("Type")
                    .Header.Caption = "Typ"
                    .Width = 40
                    .LockedWidth = True
                    .MinWidth = 40
                    .MaxWidth = 40
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                End With

            End With


            If Not ShowTools Then
                e.Layout.Bands(0).Columns("Uzivatel").Hidden = True
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            Return
        End Try
    End Sub

    ''' <summary>
    ''' Concatenating with an empty string turns a null cell into text before Val, so only a Deleted
    ''' value whose text parses to 1 gets the gray strikeout. Errors are swallowed so one bad row
    ''' does not stop the grid from loading.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            ' RowStyle pro smazane pozice
            If Val(e.Row.Cells("Deleted").Value & "") = 1 Then
                e.Row.Appearance.ForeColor = System.Drawing.Color.Gray
                e.Row.Appearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.True
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Formats the dynamic grid. Quantity shows two decimals, Zavedeno shows day and time, and the
    ''' creating user is always hidden here, unlike Grd.
    ''' </summary>
    Private Sub GrdDanymic_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grdDynamic.InitializeLayout
        Try
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
            e.Layout.Bands(0).ColHeaderLines = 1
            e.Layout.Bands(0).Columns(0).Hidden = True
            e.Layout.Bands(0).Columns(1).Hidden = True

            e.Layout.Appearance.FontData.SizeInPoints = 12

            ' Nastaveni sirky sloupce
            With e.Layout.Bands(0)
                With .Columns("Umisteni")
                    .Header.Caption = "Pozice"
                    .Width = 100
                End With

                With .Columns("Type")
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                    .Header.Caption = "Typ"
                    .Width = 40
                    .LockedWidth = True
                    .MinWidth = 40
                    .MaxWidth = 40
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                End With
                With .Columns("Mnozstvi")
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                    .Header.Caption = "Množství"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "#0.00"
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    .Width = 70
                    .LockedWidth = True
                    .MinWidth = 70
                    .MaxWidth = 70
                End With
                With .Columns("Uzivatel")
                    .Hidden = True
                End With
                With .Columns("Zavedeno")
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                    .Header.Caption = "Zavedeno"
                    .Format = "dd.MM.yyyy HH:mm"
                    .Width = 70
                End With

            End With
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            Return
        End Try
    End Sub
    ''' <summary>
    ''' Only Grd's selection counts, even in dynamic mode. Delete is disabled with no selected rows
    ''' and enabled for one or more; the separate cases for 1 and more set the same value.
    ''' </summary>
    Private Sub Set_Tlacitka()
        ' Nastavi viditelnost a vlastnosti tlacitek
        Select Case Grd.Selected.Rows.Count
            Case 0
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False

            Case 1
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True

            Case Else
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True

        End Select
    End Sub

    ''' <summary>
    ''' Needs right 354. GetPositionList returns the picked position ID; any value of 0 or less,
    ''' such as a cancelled pick, adds nothing and skips the reload.
    ''' </summary>
    Public Sub Add()
        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(354) Then Return

        Dim IDPozice As Integer = Warehouse.SkladoveKarty.Karta.GetPositionList(False, iIDSklad)
        If IDPozice > 0 Then
            Warehouse.SkladoveKarty.Skupina.AddPozice(IDPozice, iIDSkupina, iIDSklad)
            Nacist()
        End If
    End Sub
    ''' <summary>
    ''' Needs right 355 and a Yes answer. Only selected rows whose Deleted is 0 are passed to
    ''' DeletePozice, so rows already deleted are skipped. The list is reloaded once after the loop.
    ''' </summary>
    Private Sub Delete()

        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(355) Then Return

        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit označené záznamy?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Return

        For Idx As Integer = 0 To Grd.Selected.Rows.Count - 1
            If Grd.Selected.Rows(Idx).Cells("Deleted").Value = 0 Then
                Warehouse.SkladoveKarty.Skupina.DeletePozice(Grd.Selected.Rows(Idx).Cells("ID").Value)
            End If
        Next
        Nacist()
    End Sub
    ''' <summary>
    ''' Visibility of the whole toolbar. It is also read by Grd_InitializeLayout, so set it before
    ''' data loads if the user column should follow it.
    ''' </summary>
    Public Property ShowTools() As Boolean
        Get
            Return Me.UltraToolbarsManager1.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.UltraToolbarsManager1.Visible = Value
        End Set
    End Property

    ''' <summary>
    ''' Any error from Add, Delete or Export is reported and the list reloaded; keys without a
    ''' case do nothing.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Add"
                    Add()
                Case "Delete"
                    Delete()
                Case "Export"
                    ' Export always uses the static grid Grd, whichever tab is showing.
                    Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
            End Select
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            Nacist()
        End Try
    End Sub

    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick

        Dim myGrid As Infragistics.Win.UltraWinGrid.UltraGrid
        Dim rowElement As Infragistics.Win.UltraWinGrid.RowUIElement

        myGrid = DirectCast(sender, Infragistics.Win.UltraWinGrid.UltraGrid)

        ' Get the last UI element that was entered by the mouse.
        ' The LastElementEntered property will tell us which element the mouse is hovering over.
        Dim lastElement As Infragistics.Win.UIElement = myGrid.DisplayLayout.UIElement.LastElementEntered

        ' Check if the last element the mouse entered was a row or part of a row.
        ' If an element of a row wasn't entered then return.
        If TypeOf lastElement Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            ' It was the row itself.
            rowElement = DirectCast(lastElement, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            ' Cast to the row which is either the object itself or one of its parent
            ' elements in the hierarchy.
            rowElement = DirectCast(lastElement.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
            ' If the cast failed because the element is not a row or a part of a row, then
            ' return.
            If rowElement Is Nothing Then
                Return
            End If
        End If

    End Sub

    ''' <summary>
    ''' The selection can change by keyboard, mouse or selection events, and each path refreshes the
    ''' Delete tool so its state matches Grd.Selected.Rows.
    ''' </summary>
    Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        Set_Tlacitka()
    End Sub

    Private Sub Grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Reloads with or without deleted assignments; unlike the history checkbox, it does not wait
    ''' for Loaded.
    ''' </summary>
    Private Sub chkDeleted_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDeleted.CheckedChanged
        Nacist()
    End Sub

    ''' <summary>
    ''' Needs right 458. It opens the group-location dialog for the current IDs and reloads only if
    ''' the dialog returns OK.
    ''' </summary>
    Private Sub btnUpravit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpravit.Click
        If Not (Core.NETCore.Users.AccessRightManager.OveritOpravneni(458)) Then Return

        Dim frm As Z_UmisteniSkupina = New Z_UmisteniSkupina(iIDSkupina, iIDSklad)

        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
    End Sub

    Private Sub chkViewLocationHistory_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkViewLocationHistory.CheckedChanged
        If Not Loaded Then
            Return
        End If
        Nacist()
    End Sub

    Private Sub btnEditDynamic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditDynamic.Click
        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(458) Then Return

        ' Exactly one dynamic row must be selected, because the quantity and ID below are read
        ' from the single selection.
        If grdDynamic.Selected.Rows.Count <> 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Musí být označen pouze jeden záznam.", MsgBoxStyle.Information, Nothing, "")
            Return
        End If

        Dim _f As frmChangePositionQuantity = New frmChangePositionQuantity(grdDynamic.SelectedID("Mnozstvi"))

        If _f.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Passes the difference, not the new total. For example, a current quantity of 5 and
            ' an entered 8 send +3, while an entered 2 sends -3, recorded as a Change movement.
            Warehouse.SkladoveKarty.Karta.EditDynamicPositionQuantityAdd(grdDynamic.SelectedID("ID"), _f.nm_Mnozstvi.Value - grdDynamic.SelectedID("Mnozstvi"), Warehouse.Enums.DynamicLocationMovementType.Change)
            Nacist()
        End If
    End Sub

    ''' <summary>
    ''' Needs right 458. It shows the location moves for this warehouse and group, and reloads only
    ''' when that form returns OK.
    ''' </summary>
    Private Sub btnMovesDynamic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMovesDynamic.Click
        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(458) Then Return

        Dim _app As New frmLocationMoves(iIDSklad, iIDSkupina)
        If _app.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If


    End Sub
End Class
