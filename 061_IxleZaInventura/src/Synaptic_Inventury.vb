' Lists stock-taking records (INVENTURA) in a grid, each with its warehouse, the user who created
' it and summed stock values. Nacist builds one SQL query and adds the caption's text and date
' filters. It then starts an asynchronous grid load, which is bracketed by the OnAsyncLoadStart
' and OnAsyncLoadEnd events. Toolbar, search and grid events all lead back to Nacist or open a
' record through Core.NETCore.InventuraSkladu.Inventura. Set_Tlacitka keeps Edit and Delete usable
' only while at least one row is selected.
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Core

Public Class Synaptic_Inventury

#Region "Konstruktor - load"

    Public Sub New()
        InitializeComponent()
        '-----------------------------
        IxlezaCaption1.AddSearchColumn("Název inventury", "Nazev")
        IxlezaCaption1.AddSearchColumn("Poznámka", "Poznamka")
        IxlezaCaption1.AddDateColumn(("Datum zavedení"), "Datum", True)
        IxlezaCaption1.AddDateColumn(("Datum zahájení"), "Datum_Od", False)
        IxlezaCaption1.AddDateColumn(("Datum ukončení"), "Datum_Do", False)
    End Sub

    ''' <summary>
    ''' Rebuilds and reloads the whole list; it is called on startup paths outside this class, after
    ''' Add, after a successful Delete, on refresh and on search.
    ''' </summary>
    Sub Nacist()
        Try
            ' The first six selected columns must stay in this order, because InitializeLayout
            ' hides columns 0 to 5 by position. SkladZaver treats missing sums as zero, e.g. stock
            ' 1000 + surplus 50 - shortage 20 = 1030. The Prijmy and Vydeje subqueries first take
            ' distinct (ID_Inventura, ID_Prijemka) pairs, so a receipt linked to a record several
            ' times is summed once. Pozice shows "PosFrom - PosTo" only when PosFrom is non-empty.
            Dim Qry = "SELECT				INVENTURA.ID, " & _
                "					INVENTURA.ID_Zavedl,  " & _
                "					INVENTURA.ID_Podepsal,  " & _
                "					INVENTURA.Je_Podepsano,  " & _
                "					INVENTURA.Uzavreno,  " & _
                "					INVENTURA.Naskladneno,  " & _
                "					'' as StateImg, " & _
                "					INVENTURA.ID as Cislo , " & _
                "					PROVOZOVNY_CIS_Sklady.Number + '-' + PROVOZOVNY_CIS_Sklady.Name as Sklad,   " & _
                "					CASE WHEN isnull(PoSkupinach,0)=0 THEN 'Po dodavatelích' ELSE 'Po skupinách' END as Typ ," & _
                "					INVENTURA.Datum,  " & _
                "					INVENTURA.Datum_Od,  " & _
                "					INVENTURA.Datum_Do,  " & _
                "					INVENTURA.Nazev,  " & _
                "					CASE WHEN LEN(isnull(INVENTURA.PosFrom,'')) " & _
                " > 0 THEN INVENTURA.PosFrom + ' - ' + INVENTURA.PosTo ELSE 'Bez omezení' END as Pozice,  " & _
                "					INVENTURA.GroupCondition ,  " & _
                "					UzaverkaSkladu.Cena as SkladCelkem, " & _
                "					Prijmy.Cena as PrebytekCastka, " & _
                "					Vydeje.Cena as MankoCastka, " & _
                "					isnull(UzaverkaSkladu.Cena,0.00) + isnull(Prijmy.Cena,0.00) - isnull(Vydeje.Cena,0.00) as SkladZaver, " & _
                "					INVENTURA.Poznamka,  " & _
                "					v_UZIVATELE_Jmeno.Uzivatel AS Zavedl" & _
                " FROM				INVENTURA " & _
                "					LEFT  JOIN " & _
                "					v_UZIVATELE_Jmeno	ON INVENTURA.ID_Zavedl = v_UZIVATELE_Jmeno.ID " & _
                "					LEFT OUTER JOIN " & _
                "					PROVOZOVNY_CIS_Sklady  ON INVENTURA.ID_Sklad = PROVOZOVNY_CIS_Sklady.ID " & _
                "					LEFT JOIN " & _
                "					(SELECT sum (Cena_MJ_Skladova * Mnozstvi)  as Cena, ID_Inventura FROM INVENTURA_Sklad with (nolock) GROUP BY ID_Inventura) UzaverkaSkladu on UzaverkaSkladu.ID_Inventura=INVENTURA.ID " & _
                "					LEFT JOIN " & _
                "					(SELECT Sum(Polozky.Cena_MJ_Nakupni * Polozky.Mnozstvi_Prijem) as Cena, INVENTURA_MP.ID_Inventura FROM (SELECT DISTINCT ID_Inventura,ID_Prijemka FROM INVENTURA_MP with (nolock) WHERE ID_Prijemka >0) INVENTURA_MP LEFT JOIN DOKLADY_Polozky Polozky with (nolock) ON Polozky.ID_Prijemka=INVENTURA_MP.ID_Prijemka WHERE Polozky.Mnozstvi_Prijem > 0.0 GROUP BY INVENTURA_MP.ID_Inventura) Prijmy " & _
                "					ON Prijmy.ID_Inventura=INVENTURA.ID " & _
                "					LEFT JOIN " & _
                "					(SELECT Sum(Polozky.Cena_MJ_Nakupni * Polozky.Mnozstvi_Vydej) as Cena, INVENTURA_MP.ID_Inventura FROM (SELECT DISTINCT ID_Inventura,ID_Prijemka FROM INVENTURA_MP with (nolock) WHERE ID_Prijemka >0) INVENTURA_MP LEFT JOIN DOKLADY_Polozky Polozky with (nolock) ON Polozky.ID_Prijemka=INVENTURA_MP.ID_Prijemka WHERE Polozky.Mnozstvi_Vydej > 0.0 GROUP BY INVENTURA_MP.ID_Inventura) Vydeje " & _
                "					ON Vydeje.ID_Inventura=INVENTURA.ID " & _
                "					"

            ' The date filter is applied first and the text filter second; both work on the
            ' unsorted query text.
            Qry = IxlezaCaption1.SQL_GetDateQry(Qry)
            Qry = IxlezaCaption1.SQL_GetTextQry(Qry)

            ' ORDER BY is appended only after the filters so that it stays at the end of the
            ' statement; the highest IDs come first.
            Qry = Qry & " ORDER BY ID Desc"

            ' The load is asynchronous, so this call returns before any rows exist; the grid's
            ' async-load events handle the button state.
            Grd.LoadDataAsync(Qry, True, Me.ParentForm)
        Catch ex As Exception
            ' Only errors raised while building the query or starting the load reach this handler.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Whole-row selection with extended selection allows several rows to be selected, yet Edit and
    ''' Delete act only on the first selected row. The saved layout is loaded after all these
    ''' defaults so that its stored settings are applied on top of them.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
            e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
            e.Layout.Bands(0).ColHeaderLines = 2

            With e.Layout.Bands(0)
                ' Columns 0 to 5 are ID, ID_Zavedl, ID_Podepsal, Je_Podepsano, Uzavreno and
                ' Naskladneno. The code still reads ID and Uzavreno from row cells, so these
                ' columns are hidden rather than removed.
                .Columns(0).Hidden = True
                .Columns(1).Hidden = True
                .Columns(2).Hidden = True
                .Columns(3).Hidden = True
                .Columns(4).Hidden = True
                .Columns(5).Hidden = True


                .Columns("Cislo").Header.Caption = "Číslo" & vbCrLf & "inventury"

                .Columns("Sklad").Header.Caption = "Sklad"
                .Columns("Datum").Header.Caption = "Datum" & vbCrLf & "vytvoření"
                .Columns("Datum_Od").Header.Caption = "Datum" & vbCrLf & "zahájení"
                .Columns("Datum_Do").Header.Caption = "Datum" & vbCrLf & "ukončení"
                .Columns("Nazev").Header.Caption = "Název" & vbCrLf & "inventury"
                .Columns("Poznamka").Header.Caption = "Poznámka"
                .Columns("Pozice").Header.Caption = "Skladové" & vbCrLf & "pozice"
                .Columns("GroupCondition").Header.Caption = "Omezení" & vbCrLf & "na skupinu"
                .Columns("SkladCelkem").Header.Caption = "Hodnota" & vbCrLf & "skladu"

                .Columns("Zavedl").Header.Caption = "Vytvořil"

                With .Columns("Nazev")
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                End With

                With .Columns("Cislo")
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                End With

                With .Columns("Sklad")
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                End With


                With .Columns("SkladCelkem")
                    .Header.Caption = "Hodnota skladu" & Chr(13) & Chr(10) & "(před korekcí)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    ' The value columns share this pattern, which groups digits with spaces and
                    ' shows two decimals.
                    .Format = "# ### ##0.00"
                End With


                With .Columns("PrebytekCastka")
                    .Header.Caption = "Korekce" & Chr(13) & Chr(10) & "(přebytek)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0.00"
                End With


                With .Columns("MankoCastka")
                    .Header.Caption = "Korekce" & Chr(13) & Chr(10) & "(manko)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0.00"
                End With

                With .Columns("SkladZaver")
                    .Header.Caption = "Hodnota skladu" & Chr(13) & Chr(10) & "(po korekci)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0.00"
                End With


                ' StateImg comes from the query as an empty string. Each locked row gets its image
                ' in InitializeRow, and this column is fixed at 30 pixels and shown second, with a
                ' lock icon in its header.
                With .Columns("StateImg")
                    .CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                    .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                    .Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                    .Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
                    .Header.Appearance.Image = My.Resources.lock_16
                    .Header.Caption = ""
                    .Width = 30
                    .LockedWidth = True
                    .MinWidth = 30
                    .MaxWidth = 30
                    .Header.VisiblePosition = 1
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                    .SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending
                End With
            End With

            'LOAD LAYOUT
            IxlezaCaption1.GridLayout.LoadVzhled(Me.Grd, "INVENTURA_Seznam_7_0")
        Catch ex As Exception
        End Try
    End Sub

#Region "Grid events"

    ''' <summary>
    ''' The "IsLocked" appearance is created once, on the first row initialized, and the same object
    ''' is reused for every locked row.
    ''' </summary>
    Private Sub Grd_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            If Not Grd.DisplayLayout.Appearances.Exists("IsLocked") Then
                Dim App As New Infragistics.Win.Appearance("IsLocked")
                App.Image = My.Resources.lock_16
                Grd.DisplayLayout.Appearances.Add(App)
            End If

            ' Appending "" turns a null Uzavreno into an empty string, so Val returns 0 and the
            ' row gets no lock; only the value 1 shows the image.
            If Val(e.Row.Cells("Uzavreno").Value & "") = 1 Then
                e.Row.Cells("StateImg").Appearance = Grd.DisplayLayout.Appearances("IsLocked")
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' This runs after key presses, mouse-ups, selection changes and the end of a load, so the two
    ''' buttons follow the current selection.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count > 0 Then
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        Else
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        End If
    End Sub

    Private Sub Grd_KeyDown(sender As Object, e As KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(sender As Object, e As MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Finds the row UI element under the pointer, either directly or as an ancestor of the element
    ''' that was entered last. It leaves when the double-click was not on a row, for example on a
    ''' header or an empty area.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim grid As UltraGrid = DirectCast(sender, UltraGrid)

        ' Get the last element that was entered (determined from MouseEnter). 
        Dim element As Infragistics.Win.UIElement = grid.DisplayLayout.UIElement.LastElementEntered

        ' Since a row is a part of the user interface, we need to check to 
        Dim row As RowUIElement

        ' Check to see if an element which is a RowUIElement is clicked. 
        If TypeOf element Is RowUIElement Then
            row = DirectCast(element, RowUIElement)
        Else

            ' Check to see if the element clicked is a child of a RowUIElement. 
            ' If it is, cast to row variable. 
            row = DirectCast(element.GetAncestor( _
                GetType(RowUIElement)), RowUIElement)

            ' If no RowUIElement was found, then return. 
            If row Is Nothing Then
                Exit Sub
            End If
        End If

        ' The row found above only decides whether to continue; the record opened is the first
        ' selected row, not necessarily the clicked one.
        If Me.Grd.Selected.Rows.Count = 0 Then
            Exit Sub
        End If

        Core.NETCore.InventuraSkladu.Inventura.GetNew.Open(Me.Grd.Selected.Rows(0).Cells("ID").Value)

    End Sub

#End Region

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            ' Add is called before the list is reloaded, so a new record can appear in the grid.
            Case "Add"
                'ADD
                Call Core.NETCore.InventuraSkladu.Inventura.GetNew.Add()
                Call Nacist()
            Case "Edit"
                'Open
                If Me.Grd.Selected.Rows.Count = 0 Then
                    Exit Sub
                End If
                Core.NETCore.InventuraSkladu.Inventura.GetNew.Open(Me.Grd.Selected.Rows(0).Cells("ID").Value)
            ' There is no selection check here; Set_Tlacitka keeps Delete disabled when nothing is
            ' selected. The list is reloaded only when Delete returns True.
            Case "Delete"
                'Delete
                If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit vybranou inventuru?", MsgBoxStyle.YesNo) = vbYes Then
                    If Core.NETCore.InventuraSkladu.Inventura.Delete(Me.Grd.Selected.Rows(0).Cells("ID").Value) Then
                        Call Nacist()
                    End If
                End If
            Case "Export"
                'Export
                Call Core.NETCore.Exporting.DataExporter.ExportGrid(Me.Grd)
            Case "mn_Refresh"
                'Refresh
                Call Nacist()
        End Select
    End Sub

    ''' <summary>
    ''' A search has no separate code path; it simply reruns the full query with the caption's
    ''' current filters.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Call Nacist()
    End Sub

#Region "On - Async Load"

    ''' <summary>
    ''' The caption and toolbar stay disabled for the whole load, so no second load or row action
    ''' can start before the data arrives.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        'Vypinam tlacitka
        Me.IxlezaCaption1.Enabled = False
        Me.UltraToolbarsManager1.Enabled = False
    End Sub
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        'Zapinam tlacitka
        Me.IxlezaCaption1.Enabled = True
        Me.UltraToolbarsManager1.Enabled = True

        ' Columns are auto-resized only when IsDifferentView is False; otherwise the widths from
        ' the loaded layout are kept.
        If IxlezaCaption1.GridLayout.IsDifferentView = False Then
            Me.Grd.DisplayLayout.PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.None)
        End If

        '--------------------------------
        Call Set_Tlacitka()
    End Sub
#End Region


    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Call Set_Tlacitka()

    End Sub


    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        ' This path uses the grid's SelectedID rather than the ID cell and opens the record only
        ' for a positive ID.
        If Grd.SelectedID > 0 Then
            Core.NETCore.InventuraSkladu.Inventura.GetNew.Open(Grd.SelectedID)
        End If
    End Sub

End Class
