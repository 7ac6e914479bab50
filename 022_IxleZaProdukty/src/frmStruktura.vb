' Shows a three-level hierarchy in an Infragistics grid and lets the user edit some of its columns
' in place. Band 0 holds level-1 rows of SKLAD_CIS_ProduktoveSkupiny, band 1 holds the level-2
' rows under them, and band 2 holds the SKLAD_CIS_Sortimenty rows under those. Nacist runs three
' queries into one DataSet, links them with two relations and binds the grid, then sets Loaded and
' calls SetTlacitka to enable toolbar tools for the current selection. Inline edits in
' Grd_CellChange are written at once, row by row, through Core.NETCore.Produkty.Struktura. Toolbar
' bulk actions and dialog-based adds and edits write the same way and then reload everything
' through Nacist. Grd_InitializeLayout finds columns by key and hides some of them by position, so
' the aliases and column order of the three queries must stay in step with it.
Imports Ixleza.Controls
Imports Ixleza.Controls.UI
Imports System.Reflection
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Formulář správy struktury skupin
''' </summary>
Public Class frmStruktura
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Keeps -1 when the parameterless constructor is used. The other constructor stores its
    ''' argument here before the first load.
    ''' </summary>
    Dim iIDPartner As Integer = -1
    ''' <summary>
    ''' Stays False until the first Nacist has finished, even if that load failed, because it is set
    ''' in a Finally block. Until then SetTlacitka and the selection-change handler return at once,
    ''' so selection events raised while the grid is first bound do not run the toolbar logic.
    ''' </summary>
    Dim Loaded As Boolean = False
    ''' <summary>
    ''' Backing field for ViewOtherCards, False by default; the property only stores and returns it.
    ''' </summary>
    Dim iViewOtherCards As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run before Nacist, because Nacist fills CboManager and binds Grd,
    ''' and both controls are created there. The partner id is stored before the load starts.
    ''' </summary>
    Public Sub New(ByVal IDPartner As Integer)
        MyBase.New()
        InitializeComponent()
        iIDPartner = IDPartner
        Nacist()
    End Sub

    ''' <summary>
    ''' Same sequence as the other constructor, but iIDPartner keeps its default of -1.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Nacist()
    End Sub


    ''' <summary>
    ''' Jestli se mají načítat cizí karty
    ''' </summary>
    Public Property ViewOtherCards() As Boolean
        Get
            Return iViewOtherCards
        End Get
        Set(ByVal Value As Boolean)
            iViewOtherCards = Value
        End Set
    End Property

    ''' <summary>
    ''' Nastaví stav tlačítek v závislosti na poli
    ''' </summary>
    Private Sub SetTlacitka()

        ' Skips all tool changes until the first load has set Loaded.
        If Not Loaded Then
            Exit Sub
        End If

        ' AddGroup is always enabled once loaded. The remaining tools depend on how many rows are
        ' selected, and for a single row also on its band. With nothing selected, every tool
        ' except AddGroup is disabled.
        Try
            UltraToolbarsManager1.Tools("AddGroup").SharedProps.Enabled = True
            ' Worked case: a single selected level-2 data row (band 1) enables Delete, Edit and
            ' the manager and lock tools, but disables AddSubgroup. AddSubgroup takes the new
            ' row's parent from Grd.SelectedID, so it is offered only for a band-0 row.
            If Grd.Selected.Rows.Count = 1 Then
                ' IsDataRow is false for grid rows that do not stand for a bound record. Delete
                ' and Edit are disabled for such rows.
                If Grd.Selected.Rows(0).IsDataRow Then
                    UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
                Else
                    UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                End If
                If Grd.Selected.Rows(0).Band.Index = 0 Then
                    UltraToolbarsManager1.Tools("AddSubgroup").SharedProps.Enabled = True
                Else
                    UltraToolbarsManager1.Tools("AddSubgroup").SharedProps.Enabled = False
                End If
                UltraToolbarsManager1.Tools("SetManager").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("SetManager1").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("SetManager2").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("SetLocked").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("SetUnLocked").SharedProps.Enabled = True
            ElseIf Grd.Selected.Rows.Count > 1 Then
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("AddSubgroup").SharedProps.Enabled = False
                ' For a multi-row selection, only the first selected row is checked to decide
                ' whether Delete is enabled.
                If Grd.Selected.Rows(0).IsDataRow Then
                    UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
                Else
                    UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
                End If
                UltraToolbarsManager1.Tools("SetManager").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("SetManager1").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("SetManager2").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("SetLocked").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("SetUnLocked").SharedProps.Enabled = True
            Else
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("AddSubgroup").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("SetManager").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("SetManager1").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("SetManager2").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("SetLocked").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("SetUnLocked").SharedProps.Enabled = False
            End If

        Catch ex As Exception
            ' Any exception is passed to the shared error handler together with this method's info
            ' and does not reach the caller. Tools already switched before the failure keep their
            ' new state.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodInfo.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the whole data set on each call. It is called by both constructors, the Refresh
    ''' tool, each bulk toolbar action, and every add or edit dialog closed with OK. The grid is
    ''' rebound each time instead of patching individual rows.
    ''' </summary>
    Public Sub Nacist()
        Try

            ' Refills the employee list in CboManager on each load. That combo is the editor
            ' shared by all three Spravce columns in bands 0 and 1.
            Core.NETCore.Users.UI.FillListOfUsers(CboManager, -1, Core.NETCore.Users.Enums.UserTypes.Employee, False, False, False)
            ' Level-1 query. Card counts come from SKLAD_Produkty rows with ID_Level=1, grouped by
            ' ID_Skupina. Child counts come from every SKLAD_CIS_ProduktoveSkupiny row whose
            ' ID_Parent matches. Both counts are LEFT JOINed, so a row with no cards or no
            ' children gets NULL, not 0. Quality and Track (Priority) default to 0 and Signif to
            ' 1.00. ID and Locked must stay the first two columns, because band 0 hides them by
            ' index.
            Dim sql As String = "SELECT " & _
                                "        SKLAD_CIS_ProduktoveSkupiny.ID, " & _
                                "               SKLAD_CIS_ProduktoveSkupiny.Locked, " & _
                                "               SKLAD_CIS_ProduktoveSkupiny.Nazev, " & _
                                "				isnull(SKLAD_CIS_ProduktoveSkupiny.Quality,0) as Quality , " & _
                                "				isnull(SKLAD_CIS_ProduktoveSkupiny.Priority,0) as Track , " & _
                                "				'' as ImgLock, " & _
                                "				SKLAD_CIS_ProduktoveSkupiny.ID_Manager as Spravce1, " & _
                                "				SKLAD_CIS_ProduktoveSkupiny.ID_Manager2 as Spravce2, " & _
                                "				SKLAD_CIS_ProduktoveSkupiny.ID_Manager3 as Spravce3, " & _
                                "				Podskupiny.Pocet as PocetPodskupin, " & _
                                "               PocetKaret.Pocet as Pocet,  " & _
                                "				SKLAD_CIS_ProduktoveSkupiny.CelniKod, " & _
                                "				isnull(SKLAD_CIS_ProduktoveSkupiny.Significance,1.00) as Signif" & _
                                " FROM " & _
                                "          SKLAD_CIS_ProduktoveSkupiny with (nolock) " & _
                                "                LEFT JOIN " & _
                                "				(SELECT Count(ID)  as Pocet, ID_Skupina as ID_Skupina FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1 GROUP BY ID_Level, ID_Skupina ) PocetKaret ON SKLAD_CIS_ProduktoveSkupiny.ID=PocetKaret.ID_Skupina " & _
                                "				LEFT JOIN " & _
                                "				(SELECT Count(ID) as Pocet, ID_Parent FROM SKLAD_CIS_ProduktoveSkupiny with (nolock) GROUP BY ID_Parent) Podskupiny " & _
                                " ON SKLAD_CIS_ProduktoveSkupiny.ID=Podskupiny.ID_Parent" & _
                                " WHERE " & _
                                "         ID_Level=1 " & _
                                " ORDER BY" & _
                                "		Nazev  "

            ' Level-2 query. The LEFT JOIN to the parent, combined with the WHERE conditions on
            ' Skupiny, keeps only rows whose parent exists and is at level 1. Orphans are dropped,
            ' so the DataRelation added below can find a parent for every child. Cards are counted
            ' by ID_Podskupina here, PocetPodskupin is fixed at 0, and Quality has no default, so
            ' it can be NULL. ID, ID_Parent and Locked must stay the first three columns.
            Dim sqlSub As String = "SELECT " & _
                                   "        SKLAD_CIS_ProduktoveSkupiny.ID, " & _
                                   "               SKLAD_CIS_ProduktoveSkupiny.ID_Parent, " & _
                                   "               SKLAD_CIS_ProduktoveSkupiny.Locked, " & _
                                   "               SKLAD_CIS_ProduktoveSkupiny.Nazev, " & _
                                   "				SKLAD_CIS_ProduktoveSkupiny.Quality as Quality , " & _
                                   "				isnull(SKLAD_CIS_ProduktoveSkupiny.Priority,0) as Track , " & _
                                   "				'' as ImgLock, " & _
                                   "				SKLAD_CIS_ProduktoveSkupiny.ID_Manager as Spravce1, " & _
                                   "				SKLAD_CIS_ProduktoveSkupiny.ID_Manager2 as Spravce2, " & _
                                   "				SKLAD_CIS_ProduktoveSkupiny.ID_Manager3 as Spravce3, " & _
                                   "				0 as PocetPodskupin, " & _
                                   "               PocetKaret.Pocet as Pocet,  " & _
                                   "				SKLAD_CIS_ProduktoveSkupiny.CelniKod, " & _
                                   "				isnull(SKLAD_CIS_ProduktoveSkupiny.Significance,1.00) as Signif" & _
                                   " FROM " & _
                                   "          SKLAD_CIS_ProduktoveSkupiny with (nolock) " & _
                                   "                LEFT JOIN " & _
                                   "				(SELECT Count(ID)  as Pocet, ID_Podskupina as ID_Skupina FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1 GROUP BY ID_Level, ID_Podskupina ) PocetKaret ON SKLAD_CIS_ProduktoveSkupiny.ID=PocetKaret.ID_Skupina " & _
                                   "				LEFT JOIN " & _
                                   "				SKLAD_CIS_ProduktoveSkupiny Skupiny with (nolock) ON Skupiny.ID=SKLAD_CIS_ProduktoveSkupiny.ID_Parent" & _
                                   " WHERE " & _
                                   "         SKLAD_CIS_ProduktoveSkupiny.ID_Level=2 AND  " & _
                                   "				Skupiny.ID_Level=1 AND " & _
                                   "				Skupiny.ID is not null" & _
                                   " ORDER BY" & _
                                   "		SKLAD_CIS_ProduktoveSkupiny.Nazev "

            ' Band-2 query. ID_Skupina is aliased to ID_Parent so the second relation can match it
            ' against level-2 IDs. A row is kept only if its group is level 2 and that group's
            ' parent is level 1, the same filter the level-2 query applies. The Spravce columns,
            ' PocetPodskupin and CelniKod are NULL literals, there is no Signif column, and cards
            ' are counted by ID_Sortiment.
            Dim sqlSubSub As String = "SELECT " & _
                                      "        SKLAD_CIS_Sortimenty.ID, " & _
                                      "               SKLAD_CIS_Sortimenty.ID_Skupina as ID_Parent, " & _
                                      "               SKLAD_CIS_Sortimenty.Locked, " & _
                                      "               SKLAD_CIS_Sortimenty.Nazev, " & _
                                      "				SKLAD_CIS_Sortimenty.Quality as Quality , " & _
                                      "				isnull(SKLAD_CIS_Sortimenty.Priority,0) as Track , " & _
                                      "				'' as ImgLock, " & _
                                      "				null as Spravce1, " & _
                                      "				null as Spravce2, " & _
                                      "				null as Spravce3, " & _
                                      "				null as PocetPodskupin, " & _
                                      "               PocetKaret.Pocet as Pocet,  " & _
                                      "				null as CelniKod" & _
                                      " FROM " & _
                                      "          SKLAD_CIS_Sortimenty with (nolock) " & _
                                      "				LEFT JOIN " & _
                                      "				SKLAD_CIS_ProduktoveSkupiny with (nolock) ON SKLAD_CIS_ProduktoveSkupiny.ID=SKLAD_CIS_Sortimenty.ID_Skupina " & _
                                      "               LEFT JOIN " & _
                                      "				(SELECT Count(ID)  as Pocet, ID_Sortiment as ID_Sortiment FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1 GROUP BY ID_Level, ID_Sortiment ) PocetKaret ON SKLAD_CIS_Sortimenty.ID=PocetKaret.ID_Sortiment " & _
                                      "				LEFT JOIN " & _
                                      "				SKLAD_CIS_ProduktoveSkupiny Skupiny with (nolock) ON Skupiny.ID=SKLAD_CIS_ProduktoveSkupiny.ID_Parent" & _
                                      " WHERE " & _
                                      "         SKLAD_CIS_ProduktoveSkupiny.ID_Level=2 AND  " & _
                                      "				SKLAD_CIS_ProduktoveSkupiny.ID is not null AND " & _
                                      "				Skupiny.ID_Level=1 AND " & _
                                      "				Skupiny.ID is not null" & _
                                      " ORDER BY" & _
                                      "		SKLAD_CIS_Sortimenty.Nazev "

            Dim daPodskupiny, daSkupiny, daSortimenty As SqlClient.SqlDataAdapter
            Dim ds As New DataSet

            ' All three adapters use the shared connection from Core.NETCore.Database.
            ' SqlDataAdapter.Fill opens a closed connection itself and closes it again afterwards.
            daSkupiny = New SqlClient.SqlDataAdapter(sql, Core.NETCore.Database.Connection)
            daPodskupiny = New SqlClient.SqlDataAdapter(sqlSub, Core.NETCore.Database.Connection)
            daSortimenty = New SqlClient.SqlDataAdapter(sqlSubSub, Core.NETCore.Database.Connection)

            ' Parent tables are filled before the relations are added. The table names given here
            ' are the strings the relations and SetDataBinding refer to.
            daSkupiny.Fill(ds, "daSkupiny")
            daPodskupiny.Fill(ds, "daPodskupiny")
            daSortimenty.Fill(ds, "daSortimenty")


            ' DataRelations.Add creates a foreign-key constraint by default. It throws if any
            ' child ID_Parent has no matching parent ID, and the Catch below then reports the
            ' error. The chain of relations fixes the band numbers used throughout the class: 0
            ' for level 1, 1 for level 2, 2 for SKLAD_CIS_Sortimenty.
            ds.Relations.Add("Podskupiny", ds.Tables("daSkupiny").Columns("ID"), ds.Tables("daPodskupiny").Columns("ID_Parent"))
            ds.Relations.Add("Sortimenty", ds.Tables("daPodskupiny").Columns("ID"), ds.Tables("daSortimenty").Columns("ID_Parent"))


            ' Binding to daSkupiny makes level-1 rows the root band. The child bands are reached
            ' through the two relations. Binding raises InitializeLayout and InitializeRow for the
            ' new data.
            Grd.SetDataBinding(ds, "daSkupiny")


            ' The data has already been copied into the DataSet, so the adapters are handed to the
            ' shared close helper once binding is done.
            Core.NETCore.Database.Close(daSkupiny)
            Core.NETCore.Database.Close(daPodskupiny)
            Core.NETCore.Database.Close(daSortimenty)



        Catch ex As Exception
            ' A failed query, relation or binding is reported here. The Finally block still runs
            ' afterwards.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodInfo.GetCurrentMethod)
        Finally
            ' Set in Finally so the toolbar state is recalculated after both successful and failed
            ' loads.
            Loaded = True
            SetTlacitka()
        End Try
    End Sub

    ''' <summary>
    ''' Runs on each change made in a cell's editor. Every branch first commits the row, then writes
    ''' the one changed value for the row's ID through Struktura, without reloading the grid. Val(x
    ''' &amp; "") turns DBNull or Nothing into an empty string and so into 0. For example, a cleared
    ''' Spravce1 cell writes manager ID 0.
    ''' </summary>
    Private Sub Grd_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grd.CellChange
        Select Case e.Cell.Column.Key
            Case "Spravce1"
                ' Commits the pending edit to the bound row, so the Value read ixleza the new
                ' one.
                e.Cell.Row.Update()

                Dim resp As Integer = Val(e.Cell.Row.Cells("Spravce1").Value & "")
                ' Column Spravce1 is written through IDManager. The two columns below are written
                ' through IDSpravce1 and IDSpravce2, the same mapping the SetManager, SetManager1
                ' and SetManager2 tools use.
                Core.NETCore.Produkty.Struktura.IDManager(Val(e.Cell.Row.Cells("ID").Value & "")) = resp
            Case "Spravce2"
                e.Cell.Row.Update()

                Dim resp As Integer = Val(e.Cell.Row.Cells("Spravce2").Value & "")
                Core.NETCore.Produkty.Struktura.IDSpravce1(Val(e.Cell.Row.Cells("ID").Value & "")) = resp
            Case "Spravce3"
                e.Cell.Row.Update()

                Dim resp As Integer = Val(e.Cell.Row.Cells("Spravce3").Value & "")
                Core.NETCore.Produkty.Struktura.IDSpravce2(Val(e.Cell.Row.Cells("ID").Value & "")) = resp
            Case "Track"
                ' Bands 0 and 1 both come from SKLAD_CIS_ProduktoveSkupiny and share the Priority
                ' setter. Band 2 rows come from SKLAD_CIS_Sortimenty, so the band index, not the
                ' ID alone, decides which setter receives the value.
                If e.Cell.Band.Index = 0 Or e.Cell.Band.Index = 1 Then
                    e.Cell.Row.Update()

                    Dim resp As Integer = Val(e.Cell.Row.Cells("Track").Value & "")
                    Core.NETCore.Produkty.Struktura.Priority(Val(e.Cell.Row.Cells("ID").Value & "")) = resp
                ElseIf e.Cell.Band.Index = 2 Then
                    e.Cell.Row.Update()

                    Dim resp As Integer = Val(e.Cell.Row.Cells("Track").Value & "")
                    Core.NETCore.Produkty.Struktura.PrioritySortiment(Val(e.Cell.Row.Cells("ID").Value & "")) = resp

                End If
            Case "Quality"
                ' Only bands 0 and 1 are written, because band 2 shows Quality as plain text. An
                ' emptied cell is stored as -1, not 0.
                If e.Cell.Band.Index = 0 Or e.Cell.Band.Index = 1 Then
                    e.Cell.Row.Update()

                    If Not IsDBNull(e.Cell.Row.Cells("Quality").Value) Then
                        Dim resp As Integer = Val(e.Cell.Row.Cells("Quality").Value & "")
                        Core.NETCore.Produkty.Struktura.Quality(Val(e.Cell.Row.Cells("ID").Value & "")) = resp
                    Else
                        Core.NETCore.Produkty.Struktura.Quality(Val(e.Cell.Row.Cells("ID").Value & "")) = -1
                    End If
                End If
            Case "Signif"
                If e.Cell.Band.Index = 0 Or e.Cell.Band.Index = 1 Then
                    e.Cell.Row.Update()
                    ' CDbl keeps the fractional value, for example 1.25. An emptied cell is stored
                    ' as 1.0, the same default the queries apply through isnull.
                    If Not IsDBNull(e.Cell.Row.Cells("Signif").Value) Then
                        Dim resp As Double = CDbl(e.Cell.Row.Cells("Signif").Value)
                        Core.NETCore.Produkty.Struktura.Significance(Val(e.Cell.Row.Cells("ID").Value & "")) = resp
                    Else
                        Core.NETCore.Produkty.Struktura.Significance(Val(e.Cell.Row.Cells("ID").Value & "")) = 1.0
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Configures each band by column key. In addition, band 0 hides its first two columns and
    ''' bands 1 and 2 hide their first three by index. Those positions are ID and Locked, or ID,
    ''' ID_Parent and Locked, as the SELECT lists order them.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

        e.Layout.Override.AllowColSizing = AllowColSizing.Free
        ' Clicking a cell enters edit mode by default. Columns that must not be edited switch back
        ' to RowSelect one by one below.
        e.Layout.Override.CellClickAction = CellClickAction.Edit

        e.Layout.InterBandSpacing = 5


        ' nastavení celé layoutu gridu
        e.Layout.Appearance.BackColor = Color.Gainsboro
        e.Layout.Override.CellAppearance.BorderColor = Color.Silver

        With e.Layout.Bands(0)
            ' Hides ID and Locked. Locked is only read in InitializeRow to decide whether a row
            ' gets the lock image.
            .Columns(0).Hidden = True
            .Columns(1).Hidden = True
            With .Columns("Nazev")
                .CellClickAction = CellClickAction.RowSelect
                .CellAppearance.FontData.Bold = DefaultableBoolean.True
                .CellAppearance.BackColor = Color.White
            End With

            With .Columns("Track")
                .Header.Caption = "Preference" & vbCrLf & "sortimentu (0-5)"
                ' A single UltraTrackBar6 control serves as the Track editor in all three bands.
                .EditorComponent = UltraTrackBar6
                .CellAppearance.BackColor = Color.WhiteSmoke
                .CellAppearance.BackColor2 = Color.Gainsboro
                .CellAppearance.BackGradientStyle = GradientStyle.Vertical

                .Width = 100
                .MinWidth = 100
                .MaxWidth = 100
            End With
            With .Columns("Quality")
                .Header.Caption = "Q"
                ' nmQuality is the shared Quality editor for bands 0 and 1.
                .EditorComponent = nmQuality
                .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnMouseEnter
                .CellClickAction = CellClickAction.Edit
                .CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FullEditorDisplay
                .Width = 45
                .MinWidth = 45
                .MaxWidth = 45
            End With


            With .Columns("Spravce1")
                .Header.Caption = "Zodpovědná osoba"
                ' All three Spravce columns use the same CboManager. The DropDownList style limits
                ' input to entries in its list.
                .EditorComponent = CboManager
                .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnMouseEnter
                .CellClickAction = CellClickAction.Edit
                .CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FullEditorDisplay
                .Style = ColumnStyle.DropDownList

                .Width = 130
                .MinWidth = 130
                .MaxWidth = 130

            End With
            With .Columns("Spravce2")
                .Header.Caption = "Spravuje (1)"
                .EditorComponent = CboManager
                .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnMouseEnter
                .CellClickAction = CellClickAction.Edit
                .CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FullEditorDisplay
                .Style = ColumnStyle.DropDownList

                .Width = 130
                .MinWidth = 130
                .MaxWidth = 130
            End With
            With .Columns("Spravce3")
                .Header.Caption = "Spravuje (2)"
                .EditorComponent = CboManager
                .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnMouseEnter
                .CellClickAction = CellClickAction.Edit
                .CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FullEditorDisplay
                .Style = ColumnStyle.DropDownList

                .Width = 130
                .MinWidth = 130
                .MaxWidth = 130
            End With
            With .Columns("Pocet")
                .Header.Caption = "Počet karet"
                .CellClickAction = CellClickAction.RowSelect
                .CellAppearance.TextHAlign = HAlign.Right

                .Width = 90
                .MinWidth = 90
                .MaxWidth = 90
            End With
            With .Columns("PocetPodskupin")
                .Header.Caption = "Podskupiny"
                .CellClickAction = CellClickAction.RowSelect
                .CellAppearance.TextHAlign = HAlign.Right

                .Width = 90
                .MinWidth = 90
                .MaxWidth = 90
            End With
            ' ImgLock is an empty string column from the SQL, present only to show the lock image
            ' that InitializeRow assigns to locked rows.
            With .Columns("ImgLock")
                .Header.Caption = ""
                .Header.Appearance.Image = My.Resources.lock_16
                .Header.Appearance.ImageHAlign = HAlign.Center
                .AllowRowFiltering = DefaultableBoolean.False
                .CellAppearance.ImageHAlign = HAlign.Center

                .CellClickAction = CellClickAction.RowSelect

                .Width = 30
                .MinWidth = 30
                .MaxWidth = 30
                .LockedWidth = True
                .SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.None

            End With
            With .Columns("CelniKod")
                .Header.Caption = "Celní kód"
                .CellClickAction = CellClickAction.RowSelect
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

                .Width = 80
                .MinWidth = 80
                .MaxWidth = 80
            End With
            ' nmKoeficient edits Signif, which Grd_CellChange writes for bands 0 and 1 only.
            With .Columns("Signif")
                .Header.Caption = "(S) koef."
                .EditorComponent = nmKoeficient
                .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnMouseEnter
                .CellClickAction = CellClickAction.Edit
                .CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FullEditorDisplay

                .Width = 55
                .MinWidth = 55
                .MaxWidth = 55
            End With
        End With


        ' Band 1 uses the same column keys as band 0 because the level-2 query repeats the level-1
        ' aliases. Its own headers are hidden and its background is set apart from band 0.
        With e.Layout.Bands(1)
            .Columns(0).Hidden = True
            .Columns(1).Hidden = True
            .Columns(2).Hidden = True

            .ColHeadersVisible = False
            .Override.CellAppearance.BackColor = Color.WhiteSmoke

            With .Columns("Nazev")
                .CellClickAction = CellClickAction.RowSelect
                .CellAppearance.FontData.Bold = DefaultableBoolean.True
                .CellAppearance.BackColor = Color.WhiteSmoke
            End With
            With .Columns("Quality")
                .Header.Caption = "Zodpovědná osoba"
                .EditorComponent = nmQuality
                .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnMouseEnter
                .CellClickAction = CellClickAction.Edit
                .CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FullEditorDisplay
                .Width = 45
                .MinWidth = 45
                .MaxWidth = 45
            End With

            With .Columns("Track")
                .Header.Caption = "Preference" & vbCrLf & "sortimentu (0-5)"
                .EditorComponent = UltraTrackBar6
                .CellAppearance.BackColor = Color.WhiteSmoke
                .CellAppearance.BackColor2 = Color.Gainsboro
                .CellAppearance.BackGradientStyle = GradientStyle.Vertical

                .Width = 100
                .MinWidth = 100
                .MaxWidth = 100
            End With
            With .Columns("Spravce1")
                .Header.Caption = "Zodpovědná osoba"
                .EditorComponent = CboManager
                .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnMouseEnter
                .CellClickAction = CellClickAction.Edit
                .CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FullEditorDisplay
                .Style = ColumnStyle.DropDownList

                .Width = 130
                .MinWidth = 130
                .MaxWidth = 130
            End With
            With .Columns("Spravce2")
                .Header.Caption = "Spravuje (1)"
                .EditorComponent = CboManager
                .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnMouseEnter
                .CellClickAction = CellClickAction.Edit
                .CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FullEditorDisplay
                .Style = ColumnStyle.DropDownList

                .Width = 130
                .MinWidth = 130
                .MaxWidth = 130
            End With
            With .Columns("Spravce3")
                .Header.Caption = "Spravuje (2)"
                .EditorComponent = CboManager
                .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnMouseEnter
                .CellClickAction = CellClickAction.Edit
                .CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FullEditorDisplay
                .Style = ColumnStyle.DropDownList

                .Width = 130
                .MinWidth = 130
                .MaxWidth = 130
            End With
            With .Columns("Pocet")
                .Header.Caption = "Počet karet"
                .CellClickAction = CellClickAction.RowSelect
                .CellAppearance.TextHAlign = HAlign.Right

                .Width = 90
                .MinWidth = 90
                .MaxWidth = 90
            End With
            With .Columns("PocetPodskupin")
                .Header.Caption = "Podskupiny"
                .CellClickAction = CellClickAction.RowSelect
                .CellAppearance.TextHAlign = HAlign.Right

                .Width = 90
                .MinWidth = 90
                .MaxWidth = 90
            End With
            With .Columns("ImgLock")
                .Header.Caption = ""
                .Header.Appearance.Image = My.Resources.lock_16
                .Header.Appearance.ImageHAlign = HAlign.Center
                .AllowRowFiltering = DefaultableBoolean.False
                .CellAppearance.ImageHAlign = HAlign.Center

                .CellClickAction = CellClickAction.RowSelect

                .Width = 30
                .MinWidth = 30
                .MaxWidth = 30
                .LockedWidth = True
                .SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.None


            End With
            With .Columns("CelniKod")
                .Header.Caption = "Celní kód"
                .CellClickAction = CellClickAction.RowSelect
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

                .Width = 80
                .MinWidth = 80
                .MaxWidth = 80
            End With
            With .Columns("Signif")
                .Header.Caption = "(S) koef."
                .EditorComponent = nmKoeficient
                .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnMouseEnter
                .CellClickAction = CellClickAction.Edit
                .CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FullEditorDisplay

                .Width = 55
                .MinWidth = 55
                .MaxWidth = 55
            End With
        End With

        ' In band 2, Quality, the Spravce columns, PocetPodskupin and CelniKod are plain text with
        ' RowSelect, so they cannot be edited. This matches Grd_CellChange, where the only band-2
        ' column it writes is Track. No Signif column is configured because the band-2 query has
        ' none.
        With e.Layout.Bands(2)
            .Columns(0).Hidden = True
            .Columns(1).Hidden = True
            .Columns(2).Hidden = True

            .ColHeadersVisible = False
            .Override.CellAppearance.BackColor = Color.Gainsboro

            With .Columns("Nazev")
                .CellClickAction = CellClickAction.RowSelect
                .CellAppearance.FontData.Bold = DefaultableBoolean.True
                .CellAppearance.BackColor = Color.Gainsboro
            End With
            With .Columns("Quality")
                .Header.Caption = "Q"
                .CellClickAction = CellClickAction.RowSelect
                .CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.PlainText
                .CellAppearance.BorderColor = Color.Gainsboro
                .CellAppearance.BackColor = Color.Gainsboro
                .CellAppearance.BackGradientStyle = GradientStyle.None

            End With
            With .Columns("Track")
                .Header.Caption = "Preference" & vbCrLf & "sortimentu (0-5)"
                ' Track stays editable in band 2, and its changes are sent to PrioritySortiment.
                .EditorComponent = UltraTrackBar6
                .CellAppearance.BackColor = Color.WhiteSmoke
                .CellAppearance.BackColor2 = Color.Gainsboro
                .CellAppearance.BackGradientStyle = GradientStyle.Vertical

                .Width = 100
                .MinWidth = 100
                .MaxWidth = 100
            End With
            With .Columns("Spravce1")
                .Header.Caption = "Zodpovědná osoba"
                .CellClickAction = CellClickAction.RowSelect
                .CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.PlainText
                .CellAppearance.BorderColor = Color.Gainsboro
                .CellAppearance.BackColor = Color.Gainsboro
                .CellAppearance.BackGradientStyle = GradientStyle.None


            End With
            With .Columns("Spravce2")
                .Header.Caption = "Spravuje (1)"
                .CellClickAction = CellClickAction.RowSelect
                .CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.PlainText
                .CellAppearance.BorderColor = Color.Gainsboro
                .CellAppearance.BackColor = Color.Gainsboro
                .CellAppearance.BackGradientStyle = GradientStyle.None

            End With
            With .Columns("Spravce3")
                .Header.Caption = "Spravuje (2)"
                .CellClickAction = CellClickAction.RowSelect
                .CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.PlainText
                .CellAppearance.BorderColor = Color.Gainsboro
                .CellAppearance.BackColor = Color.Gainsboro
                .CellAppearance.BackGradientStyle = GradientStyle.None

            End With
            With .Columns("Pocet")
                .Header.Caption = "Počet karet"
                .CellClickAction = CellClickAction.RowSelect
                .CellAppearance.TextHAlign = HAlign.Right

                .Width = 90
                .MinWidth = 90
                .MaxWidth = 90
            End With
            With .Columns("PocetPodskupin")
                .Header.Caption = "Podskupiny"
                .CellClickAction = CellClickAction.RowSelect
                .CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.PlainText
                .CellAppearance.BorderColor = Color.Gainsboro
                .CellAppearance.BackColor = Color.Gainsboro
                .CellAppearance.BackGradientStyle = GradientStyle.None


            End With
            With .Columns("ImgLock")
                .Header.Caption = ""
                .Header.Appearance.Image = My.Resources.lock_16
                .Header.Appearance.ImageHAlign = HAlign.Center
                .AllowRowFiltering = DefaultableBoolean.False
                .CellAppearance.ImageHAlign = HAlign.Center
                .CellClickAction = CellClickAction.RowSelect

                .Width = 30
                .MinWidth = 30
                .MaxWidth = 30
                .LockedWidth = True
            End With
            With .Columns("CelniKod")
                .Header.Caption = "Celní kód"
                .CellClickAction = CellClickAction.RowSelect
                .CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.PlainText
                .CellAppearance.BorderColor = Color.Gainsboro
                .CellAppearance.BackColor = Color.Gainsboro
                .CellAppearance.BackGradientStyle = GradientStyle.None

            End With
        End With


        ' Runs after every per-band setting above, with a fixed layout key string.
        CtlVzhled1.LoadVzhled(Grd, "EDITOR_STRUKTURY_KATALOGU_7_1_2991")
    End Sub

    ''' <summary>
    ''' Runs for each row as it is initialised. The shared "IsLocked" appearance is created on first
    ''' use and then reused for every locked row.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        If Not Grd.DisplayLayout.Appearances.Exists("IsLocked") Then
            Dim at As New Infragistics.Win.Appearance("IsLocked")
            Grd.DisplayLayout.Appearances.Add(at)
            at.Image = My.Resources.lock_16
        End If
        ' Only rows whose Locked value, read through Val, equals 1 get the lock image in ImgLock.
        ' Other rows keep the column's default appearance.
        If Val(e.Row.Cells("Locked").Value & "") = 1 Then
            e.Row.Cells("ImgLock").Appearance = Grd.DisplayLayout.Appearances("IsLocked")
        End If
    End Sub

    ''' <summary>
    ''' The grid's own edit event opens the same dialog as the Edit toolbar tool.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Edit()
    End Sub

    ''' <summary>
    ''' Recalculates tool states on each selection change once the first load is done.
    ''' </summary>
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        If Not Loaded Then
            Exit Sub
        End If
        SetTlacitka()
    End Sub


    ''' <summary>
    ''' Dispatches toolbar clicks by tool key; unknown keys fall through and do nothing. Each bulk
    ''' action writes once per selected ID and then reloads once. For example, three selected rows
    ''' with SetLocked give three IsLocked writes followed by one Nacist.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Refresh"
                Nacist()
            Case "AddGroup"
                AddGroup()
            Case "AddSubgroup"
                AddSubgroup()
            Case "Delete"
                Delete()
            Case "Edit"
                Edit()
            Case "Export"
                Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
            Case "ExportIntrastat"
                ' The Intrastat form is created but never shown. Only its grid is exported, and
                ' then the form is disposed.
                Dim frm As New frmExportIntrastat
                Core.NETCore.Exporting.DataExporter.ExportGrid(frm.IxleZaGrid1)
                frm.Dispose()
            Case "SetManager"
                ' The user picker returns a user ID. Nothing is written or reloaded unless it is
                ' above 0.
                Dim resp As Integer = Core.NETCore.Users.UI.List(-1, Core.NETCore.Users.Enums.UserTypes.Employee, False, False)
                If resp > 0 Then
                    For Each c As Integer In Grd.SelectedIDs
                        Core.NETCore.Produkty.Struktura.IDManager(c) = resp
                    Next
                    Nacist()
                End If
            Case "SetManager1"
                Dim resp As Integer = Core.NETCore.Users.UI.List(-1, Core.NETCore.Users.Enums.UserTypes.Employee, False, False)
                If resp > 0 Then
                    For Each c As Integer In Grd.SelectedIDs
                        Core.NETCore.Produkty.Struktura.IDSpravce1(c) = resp
                    Next
                    Nacist()
                End If
            Case "SetManager2"
                Dim resp As Integer = Core.NETCore.Users.UI.List(-1, Core.NETCore.Users.Enums.UserTypes.Employee, False, False)
                If resp > 0 Then
                    For Each c As Integer In Grd.SelectedIDs
                        Core.NETCore.Produkty.Struktura.IDSpravce2(c) = resp
                    Next
                    Nacist()
                End If
            Case "SetLocked"
                ' The reload afterwards lets InitializeRow redraw the lock images from the new
                ' Locked values.
                For Each c As Integer In Grd.SelectedIDs
                    Core.NETCore.Produkty.Struktura.IsLocked(c) = True
                Next
                Nacist()
            Case "SetUnLocked"
                For Each c As Integer In Grd.SelectedIDs
                    Core.NETCore.Produkty.Struktura.IsLocked(c) = False
                Next
                Nacist()
            Case "ImportCelniKody"
                ' Opened modeless with this form as owner. Nothing here reloads the grid after it
                ' closes; the Refresh tool does that.
                Dim frm As New Import_CelniKody
                frm.Show(Me)
        End Select
    End Sub

    ''' <summary>
    ''' A new ID is taken from NewID for SKLAD_CIS_ProduktoveSkupiny before the dialog opens in NEW
    ''' mode. The grid reloads only when the dialog returns OK.
    ''' </summary>
    Private Sub AddGroup()
        Dim r As New frmStrukturaSkupina(Core.NETCore.Database.NewID("SKLAD_CIS_ProduktoveSkupiny"), Ixleza.Controls.Enums.OpenModeList.NEW)
        If r.ShowDialog = DialogResult.OK Then
            Me.Nacist()
        End If
    End Sub

    Private Sub AddSubgroup()
        ' Both the new level-2 row and a top-level group get their ID from the same
        ' SKLAD_CIS_ProduktoveSkupiny sequence. The parent is the selected row's ID, and
        ' SetTlacitka enables this tool only for a single band-0 selection.
        Dim r As New frmStrukturaPodskupina(Core.NETCore.Database.NewID("SKLAD_CIS_ProduktoveSkupiny"), Grd.SelectedID, Ixleza.Controls.Enums.OpenModeList.NEW)
        If r.ShowDialog = DialogResult.OK Then
            Me.Nacist()
        End If
    End Sub

    ''' <summary>
    ''' The band of the first selected row decides which dialog opens. A band-1 row also passes its
    ''' parent row's ID. A band-2 row has no case, so nothing opens.
    ''' </summary>
    Private Sub Edit()
        Select Case Grd.Selected.Rows(0).Band.Index
            Case 0
                Dim r As New frmStrukturaSkupina(Grd.SelectedID, Ixleza.Controls.Enums.OpenModeList.EDIT)
                If r.ShowDialog = DialogResult.OK Then
                    Me.Nacist()
                End If
            Case 1
                ' The parent ID is read from the grid's parent row, not from the row's ID_Parent
                ' column.
                Dim r As New frmStrukturaPodskupina(Grd.SelectedID, CInt(Grd.Selected.Rows(0).ParentRow.Cells("ID").Value), Ixleza.Controls.Enums.OpenModeList.EDIT)
                If r.ShowDialog = DialogResult.OK Then
                    Me.Nacist()
                End If
        End Select
    End Sub

    Private Sub Delete()
        ' The confirmation text comes from TSaver under the key "AskDelete", with the Czech text
        ' given here as the default. Any answer other than Yes exits without deleting.
        If MsgboxTranslated( _
            Ixleza.Controls.TSaver.LoadObject( _
                Me, _
                     "AskDelete", _
                     "Opravdu odstranit označené skupiny?" & vbCrLf & _
                          "(karty obsažené v odstraněných skupinách budou přesunuty " & _
                          "do složky nezařezeno)" _
            ), _
            MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Nothing, "") <> MsgBoxResult.Yes Then _
            Exit Sub

        ' The band of the first selected row decides whether every selected ID goes to
        ' OdstranitSkupinu or OdstranitPodskupinu. Band 2 has no case, so nothing is deleted or
        ' reloaded for it.
        Select Case Grd.Selected.Rows(0).Band.Index
            Case 0
                For Each i As Integer In Grd.SelectedIDs
                    Core.NETCore.Produkty.Struktura.OdstranitSkupinu(i)
                Next
                Nacist()
            Case 1
                For Each i As Integer In Grd.SelectedIDs
                    Core.NETCore.Produkty.Struktura.OdstranitPodskupinu(i)
                Next
                Nacist()
        End Select

    End Sub

    ''' <summary>
    ''' Has no Handles clause; when called, it only reloads the grid.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch()
        Nacist()
    End Sub
End Class
