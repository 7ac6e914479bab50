' Shows the parts that one card breaks down into, in a two-level grid, and lets the user add,
' edit, delete or open those parts or send them to a basket. Nacist builds two SQL queries from
' the stored card type and ID: one for the direct parts, and one for the parts of those parts. It
' hands both to the grid's asynchronous multi-band load, which links child ID_Parent to parent
' ID_Dil. The toolbar is disabled from load start until load end, and at load end SetLayout
' recomputes which tools fit the current selection. Grid input events also funnel into SetLayout,
' and basket button clicks raise ToBasket or ToBasketGroup to the host.
Imports Core
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Controls

Public Class ctlCrossSearchInterfaceParts

    ''' <summary>
    ''' Card type whose breakdown is shown. It is put into both WHERE clauses as its integer value.
    ''' </summary>
    Private iIDTypCelku As crs_TypKarty = crs_TypKarty.crs_Vlastni
    ''' <summary>
    ''' Card whose breakdown is shown. -1 disables the whole control in Nacist. SetLayout tests for
    ''' &gt; 0, so 0 also leaves every tool disabled.
    ''' </summary>
    Private iIDCelek As Integer = -1
    ''' <summary>
    ''' Read only in Grd_InitializeLayout. It must therefore be set before the grid layout is
    ''' initialized to show or hide the basket column.
    ''' </summary>
    Private iWievToBasketButtons As Boolean = False

    ''' <summary>
    ''' Values as stored in ID_Typ_Celek. Every name after crs_Vyrobce equals crs_Vlastni, so
    ''' CInt(Katalog) or CInt(Sada) puts 1 into the queries, exactly like crs_Vlastni.
    ''' </summary>
    Public Enum crs_TypKarty
        crs_Vlastni = 1
        crs_Vyrobce = 2
        ' Jmena z karty skupiny (022): rozklad vlastni karty.
        Produktova = crs_Vlastni
        Sada = crs_Vlastni
        ' Jak je jmenuje seznam produktu kontaktniho centra (016): rozklad karty skupiny.
        Produkt = crs_Vlastni
        Katalog = crs_Vlastni
        KarotaSkupina = crs_Vlastni
    End Enum

    ''' <summary>
    ''' Setting this property does not reload the grid; call Nacist() afterwards. The same holds for
    ''' IDCelek.
    ''' </summary>
    Public Property IDTypCelku() As crs_TypKarty
        Get
            Return iIDTypCelku
        End Get
        Set(ByVal value As crs_TypKarty)
            iIDTypCelku = value
        End Set
    End Property

    Public Property IDCelek() As Integer
        Get
            Return iIDCelek
        End Get
        Set(ByVal value As Integer)
            iIDCelek = value
        End Set
    End Property

    Public Property WievToBasketButtons() As Boolean
        Get
            Return iWievToBasketButtons
        End Get
        Set(ByVal value As Boolean)
            iWievToBasketButtons = value
        End Set
    End Property

    ''' <summary>
    ''' Raised by PopulateIds with the ID_Dil values of the selected rows.
    ''' </summary>
    Public Delegate Sub SelectIDsEventHandler(ByVal IDs As List(Of Integer))
    Public Event SelectIDs As SelectIDsEventHandler

    ''' <summary>
    ''' Backed by iLoaded. Nothing in this class sets it, so the caller decides when Nacist(type,
    ''' id) may skip a reload.
    ''' </summary>
    Public Property IsInitialized() As Boolean
        Get
            Return iLoaded
        End Get
        Set(ByVal value As Boolean)
            iLoaded = value
        End Set
    End Property

    ''' <summary>
    ''' The load is skipped only when both arguments match the stored values and IsInitialized is
    ''' True; otherwise the arguments are stored and the grid reloads. For example, calling twice
    ''' with (crs_Vyrobce, 42) reloads both times unless IsInitialized was set in between.
    ''' </summary>
    Public Sub Nacist(ByVal IDTypCelku As crs_TypKarty, ByVal IDCelek As Integer)

        If iIDCelek = IDCelek And iIDTypCelku = IDTypCelku Then
            If IsInitialized Then Exit Sub
        End If

        iIDTypCelku = IDTypCelku
        iIDCelek = IDCelek
        Nacist()
    End Sub

    ''' <summary>
    ''' Reloads from the stored fields. The grid fills asynchronously, so its rows are not ready
    ''' when this returns; Grd_OnAsyncLoadEnd finishes the work.
    ''' </summary>
    Public Sub Nacist()
        Dim sSQL As String
        Dim iSQL As String

        Try

            ' Only Enabled is switched here. The queries below still run with ID_Celek = -1.
            If iIDCelek = -1 Then
                Me.Enabled = False
            Else
                Me.Enabled = True
            End If

            ' Top band: breakdown rows of this card whose part is a product (ID_Typ_Dil = 1),
            ' sorted by catalogue name. ISNULL on both halves keeps a missing catalogue name or
            ' Nazev_2 from turning the whole Nazev into NULL. The empty BasketButton column gives
            ' the grid a cell to draw the button in.
            sSQL = "SELECT      CROSS_Rozklady.ID," & _
            "            CROSS_Rozklady.ID_Celek," & _
            "            CROSS_Rozklady.ID_Dil," & _
            "            CROSS_Rozklady.ID_Typ_Celek," & _
            "            CROSS_Rozklady.ID_Typ_Dil," & _
            "            SKLAD_Produkty.ID_Nazev," & _
            "            SKLAD_Produkty.Kod_Zbozi," & _
            "            SKLAD_Produkty.TecDoc_BrandName ," & _
            "            ISNULL(SKLAD_CIS_Nazvy.Nazev, '') + ISNULL(SKLAD_Produkty.Nazev_2, '') AS Nazev," & _
            "            CROSS_Rozklady.Privlastek ," & _
            "           '' as BasketButton" & _
            " FROM       CROSS_Rozklady with (nolock)" & _
            "           JOIN" & _
            "            SKLAD_Produkty with (nolock) ON CROSS_Rozklady.ID_Dil = SKLAD_Produkty.ID" & _
            "           LEFT JOIN" & _
            "           SKLAD_CIS_Nazvy with (nolock) ON SKLAD_Produkty.ID_Nazev = SKLAD_CIS_Nazvy.ID" & _
            " WHERE      CROSS_Rozklady.ID_Typ_Celek = " & CInt(iIDTypCelku) & " AND" & _
            "            CROSS_Rozklady.ID_Celek = " & iIDCelek & " AND" & _
            "           CROSS_Rozklady.ID_Typ_Dil = 1 " & _
            " ORDER BY   SKLAD_CIS_Nazvy.Nazev"

            ' Child band: for each top-level part, its own breakdown rows of card type 1.
            ' ID_Parent carries the top-level part's ID so the grid can attach each row under it.
            ' Only one level below the top band is fetched.
            iSQL = "SELECT     RozkladyParent.ID_Celek AS ID_Celek_Top," & _
            "            CROSS_Rozklady.ID_Celek AS ID_Parent," & _
            "            CROSS_Rozklady.ID_Dil," & _
            "           SKLAD_Produkty.Kod_Zbozi AS CisloDilu," & _
            "            SKLAD_Produkty.TecDoc_BrandName ," & _
            "            ISNULL(SKLAD_CIS_Nazvy.Nazev, '') + ISNULL(SKLAD_Produkty.Nazev_2, '') AS Nazev," & _
            "            CROSS_Rozklady.Privlastek ," & _
            "           '' as BasketButton" & _
            " FROM       CROSS_Rozklady RozkladyParent with (nolock)  " & _
            "           JOIN" & _
            "           SKLAD_Produkty ProduktyParent with (nolock) ON RozkladyParent.ID_Dil = ProduktyParent.ID" & _
            "           JOIN" & _
            "           CROSS_Rozklady with (nolock)ON CROSS_Rozklady.ID_Celek = RozkladyParent.ID_Dil" & _
            "           JOIN" & _
            "            SKLAD_Produkty with (nolock) ON CROSS_Rozklady.ID_Dil = SKLAD_Produkty.ID" & _
            "           LEFT JOIN" & _
            "           SKLAD_CIS_Nazvy with (nolock) ON SKLAD_Produkty.ID_Nazev = SKLAD_CIS_Nazvy.ID" & _
            " WHERE      (RozkladyParent.ID_Typ_Celek = " & CInt(iIDTypCelku) & ") AND " & _
            "			(RozkladyParent.ID_Celek = " & iIDCelek & ") AND " & _
            "			(RozkladyParent.ID_Typ_Dil = 1) AND " & _
            "			(CROSS_Rozklady.ID_Typ_Celek = 1) AND" & _
            "           (CROSS_Rozklady.ID_Typ_Dil = 1) "


            ' The relation joins the child band's ID_Parent to the top band's ID_Dil. If these
            ' column names change, the two bands stop nesting.
            Grd.LoadDataAsyncMultiBand(sSQL, iSQL, "ID_Dil", "ID_Parent", True, Me.ParentForm)

        Catch ex As Exception
            ' Exceptions thrown while building the queries or starting the load are reported
            ' through the shared handler.
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' With zero or one row selected, every row keeps its basket button. With several rows
    ''' selected, only the last entry of Selected.Rows keeps it, and clicking that button sends the
    ''' whole selection through ToBasketGroup.
    ''' </summary>
    Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange

        Select Case Grd.Selected.Rows.Count

            Case 0
                ' Grd.Rows enumerates the top-level rows, so child-band buttons are not toggled
                ' here.
                For Each itmrow In Grd.Rows
                    itmrow.Cells("BasketButton").Hidden = False
                Next
            Case 1
                For Each itmrow In Grd.Rows
                    itmrow.Cells("BasketButton").Hidden = False
                Next

            Case Else
                For Each itmrow In Grd.Rows
                    itmrow.Cells("BasketButton").Hidden = True
                Next
                Grd.Selected.Rows(Grd.Selected.Rows.Count - 1).Cells("BasketButton").Hidden = False
        End Select
    End Sub

    ''' <summary>
    ''' The column indexes depend on the SELECT order. In band 0 they hide ID, ID_Celek, ID_Dil,
    ''' ID_Typ_Celek, ID_Typ_Dil and ID_Nazev; in band 1 they hide ID_Celek_Top, ID_Parent and
    ''' ID_Dil. Reordering either query changes which columns are shown.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        ' A click selects whole rows, and ExtendedAutoDrag allows multi-row selection, which the
        ' basket group behaviour relies on.
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.ExtendedAutoDrag
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        e.Layout.Bands(0).ColHeadersVisible = False
        e.Layout.Bands(1).ColHeadersVisible = False

        Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(4).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(5).Hidden = True

        Grd.DisplayLayout.Bands(1).Columns(0).Hidden = True
        Grd.DisplayLayout.Bands(1).Columns(1).Hidden = True
        Grd.DisplayLayout.Bands(1).Columns(2).Hidden = True

        ' Only visibility follows the flag. The width and button styling below are applied in
        ' either case.
        If iWievToBasketButtons Then
            Grd.DisplayLayout.Bands(0).Columns("BasketButton").Hidden = False
            Grd.DisplayLayout.Bands(1).Columns("BasketButton").Hidden = False
        Else
            Grd.DisplayLayout.Bands(0).Columns("BasketButton").Hidden = True
            Grd.DisplayLayout.Bands(1).Columns("BasketButton").Hidden = True
        End If

        ' A fixed 30-pixel button column with the basket image centred. Band 1 gets an identical
        ' setup below.
        Grd.DisplayLayout.Bands(0).Columns("BasketButton").Width = 30
        Grd.DisplayLayout.Bands(0).Columns("BasketButton").LockedWidth = True
        Grd.DisplayLayout.Bands(0).Columns("BasketButton").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
        Grd.DisplayLayout.Bands(0).Columns("BasketButton").ButtonDisplayStyle = CType(1, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
        Grd.DisplayLayout.Bands(0).Columns("BasketButton").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Grd.DisplayLayout.Bands(0).Columns("BasketButton").CellAppearance.Cursor = Cursors.Hand
        Grd.DisplayLayout.Bands(0).Columns("BasketButton").CellButtonAppearance.Image = My.Resources.ToBasket
        Grd.DisplayLayout.Bands(0).Columns("BasketButton").CellButtonAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
        Grd.DisplayLayout.Bands(0).Columns("BasketButton").CellButtonAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle

        Grd.DisplayLayout.Bands(1).Columns("BasketButton").Width = 30
        Grd.DisplayLayout.Bands(1).Columns("BasketButton").LockedWidth = True
        Grd.DisplayLayout.Bands(1).Columns("BasketButton").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
        Grd.DisplayLayout.Bands(1).Columns("BasketButton").ButtonDisplayStyle = CType(1, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
        Grd.DisplayLayout.Bands(1).Columns("BasketButton").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Grd.DisplayLayout.Bands(1).Columns("BasketButton").CellAppearance.Cursor = Cursors.Hand
        Grd.DisplayLayout.Bands(1).Columns("BasketButton").CellButtonAppearance.Image = My.Resources.ToBasket
        Grd.DisplayLayout.Bands(1).Columns("BasketButton").CellButtonAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
        Grd.DisplayLayout.Bands(1).Columns("BasketButton").CellButtonAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle

    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' LastElementEntered is used only to check that the double-click landed on a row or inside
    ''' one. The row actually opened is the first selected row, not necessarily the one under the
    ''' pointer.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick

        Dim grid As Infragistics.Win.UltraWinGrid.UltraGrid = CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid)

        ' get the mouse position in grid's coordinates
        Dim el As Infragistics.Win.UIElement = grid.DisplayLayout.UIElement.LastElementEntered

        Dim rui As RowUIElement
        If TypeOf el Is RowUIElement Then
            rui = el
        Else
            rui = CType(el.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
            If rui Is Nothing Then
                Exit Sub
            End If
        End If
        ' The child query has no ID column, so only a top-band row can be opened here.
        If Grd.Selected.Rows.Count = 0 OrElse Grd.Selected.Rows(0).Band.Index <> 0 Then
            Exit Sub
        End If

        Dim ID_Skupina As Integer = CInt(Grd.Selected.Rows(0).Cells("ID").Value)
        ' A positive result from OpenRozklad is treated as a change and triggers a reload.
        If PCLCross.OpenRozklad(ID_Skupina) > 0 Then Nacist()

    End Sub

    ''' <summary>
    ''' Add needs only a card ID &gt; 0. Edit, Delete and OpenSkupina also need the first selected
    ''' row to be in the top band, because they read its ID or ID_Dil. Any exception, such as a
    ''' missing tool key, is swallowed and leaves the states as they were.
    ''' </summary>
    Public Sub SetLayout()

        Try
            If iIDCelek > 0 Then
                UltraToolbarsManager1.Tools("Add").SharedProps.Enabled = True
                If Grd.Selected.Rows.Count > 0 Then
                    If Grd.Selected.Rows(0).Band.Index = 0 Then
                        UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
                        UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
                        UltraToolbarsManager1.Tools("OpenSkupina").SharedProps.Enabled = True
                    Else
                        UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                        UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
                        UltraToolbarsManager1.Tools("OpenSkupina").SharedProps.Enabled = False
                    End If
                Else
                    UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("OpenSkupina").SharedProps.Enabled = False
                End If
            Else
                UltraToolbarsManager1.Tools("Add").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("OpenSkupina").SharedProps.Enabled = False
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Selection can change by keyboard, mouse, click, row activation or layout move. Each of these
    ''' handlers re-evaluates the toolbar so the tool states follow the selection.
    ''' </summary>
    Private Sub Grd2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        SetLayout()
    End Sub

    Private Sub Grd2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        SetLayout()
    End Sub


    Private Sub Grd2_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.AfterRowActivate
        SetLayout()
    End Sub

    Private Sub Grd2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.Click
        SetLayout()
    End Sub

    ''' <summary>
    ''' Uses the grid's SelectedIDs helper on ID_Dil, which is the same list ToBasketGroup receives.
    ''' </summary>
    Private Sub PopulateIds()
        RaiseEvent SelectIDs(Grd.SelectedIDs("ID_Dil"))
    End Sub

    Private Sub Grd_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.LocationChanged
        SetLayout()
    End Sub

    ''' <summary>
    ''' Carries the ID_Dil of a single row, from either band.
    ''' </summary>
    Public Delegate Sub ToBasketEventHandler(ByVal IDSkupina As Integer)
    Public Event ToBasket As ToBasketEventHandler

    Public Delegate Sub ToBasketGroupEventHandler(ByVal IDSkupin As System.Collections.Generic.List(Of Integer))
    Public Event ToBasketGroup As ToBasketGroupEventHandler

    ''' <summary>
    ''' When more than one row is selected, the IDs of every selected row go out through
    ''' ToBasketGroup, whichever button was clicked. Otherwise only the clicked row's ID_Dil is sent
    ''' through ToBasket.
    ''' </summary>
    Private Sub Grd_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grd.ClickCellButton

        If Grd.Selected.Rows.Count > 1 Then

            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
            Dim Rows As New Microsoft.VisualBasic.Collection

            For Each row In Grd.Selected.Rows
                Rows.Add(Val(row.Cells("ID_Dil").Value & ""))
            Next

            RaiseEvent ToBasketGroup(Grd.SelectedIDs("ID_Dil"))

            Exit Sub
        End If

        ' Both bands select ID_Dil, so this works for parent and child rows alike.
        RaiseEvent ToBasket(CInt(e.Cell.Row.Cells("ID_Dil").Value))

    End Sub

    Private Sub UltraToolbarsManager1_MouseEnterElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles UltraToolbarsManager1.MouseEnterElement

    End Sub

    Private Sub UltraToolbarsManager1_MouseLeaveElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles UltraToolbarsManager1.MouseLeaveElement

    End Sub

    ''' <summary>
    ''' Each data-changing tool reloads only when PCLCross reports success, and SetLayout then
    ''' refreshes the tool states. Edit, Delete and OpenSkupina read the first selected row.
    ''' SetLayout keeps those tools disabled unless that row is in the top band, which has the ID
    ''' column.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick_1(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Add"
                    If PCLCross.AddRozklad(iIDCelek, CType(iIDTypCelku, Enums.TypKartyCross)) > 0 Then Nacist()
                Case "Edit"
                    If PCLCross.OpenRozklad(CInt(Grd.Selected.Rows(0).Cells("ID").Value)) > 0 Then Nacist()
                Case "Delete"
                    ' Any answer other than Yes exits before the delete and before SetLayout.
                    If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit vybranou položku rozkladu?", MsgBoxStyle.YesNo, Nothing, "DotazOdstranit") <> MsgBoxResult.Yes Then Exit Sub
                    If PCLCross.DeleteRozklad(CInt(Grd.Selected.Rows(0).Cells("ID").Value)) Then Nacist()
                Case "OpenSkupina"
                    ' Opens the part's product group by its ID_Dil. No reload follows.
                    NETCore.Produkty.Skupina.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Dil").Value))
                Case "Refresh"
                    Nacist()

            End Select
            SetLayout()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Pointing at a DependentTextUIElement (matched by its full type name) sets iCancelSelection,
    ''' which the two Before handlers below use to cancel activation and selection changes. Any
    ''' other element clears it, and a Nothing element leaves it unchanged.
    ''' </summary>
    Private Sub Grd_MouseEnterElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles Grd.MouseEnterElement
        If Not e.Element Is Nothing Then
            If e.Element.GetType.ToString = "Infragistics.Win.DependentTextUIElement" Then
                iCancelSelection = True
            Else
                iCancelSelection = False
            End If
        End If
    End Sub

    Private Sub Grd_BeforeCellActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs) Handles Grd.BeforeCellActivate
        If iCancelSelection Then
            e.Cancel = True
        End If
    End Sub

    Private Sub Grd_BeforeSelectChange(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeSelectChangeEventArgs) Handles Grd.BeforeSelectChange

        If iCancelSelection Then
            e.Cancel = True
        End If

    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Backing field for IsInitialized.
    ''' </summary>
    Private iLoaded As Boolean = False
    ''' <summary>
    ''' Set in Grd_MouseEnterElement and read when a cell is about to activate or the selection is
    ''' about to change.
    ''' </summary>
    Private iCancelSelection As Boolean = False

    ''' <summary>
    ''' After the asynchronous load, this re-enables the toolbar and sizes the columns of both bands
    ''' to the visible rows. It then recomputes tool states, since the selection may have changed
    ''' with the new data.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        UltraToolbarsManager1.Enabled = True
        Grd.DisplayLayout.Bands(0).PerformAutoResizeColumns(False, PerformAutoSizeType.VisibleRows)
        Grd.DisplayLayout.Bands(1).PerformAutoResizeColumns(False, PerformAutoSizeType.VisibleRows)
        SetLayout()
    End Sub

    ''' <summary>
    ''' From this point until Grd_OnAsyncLoadEnd, no toolbar tool can be clicked.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart

        UltraToolbarsManager1.Enabled = False

    End Sub

End Class
