' Collects list search input and turns the text and date parts into SQL by wrapping a caller's
' query. The inputs are a search text with a column choice, date and amount ranges, accounting
' period pickers, a row limit and a grid layout control. Init_FindBar parses the column lists into
' TextColumns and DateColumns, which fill the combos and later decide which columns the filters
' use. A caller handles Find and passes its base query through SQL_GetTextQry and SQL_GetDateQry.
' The visibility of each part is kept by name, and every change reapplies all of it through
' ApplyVisibility.
Imports System.ComponentModel

''' <summary>
''' Vyhledávací lišta seznamu: hledaný text (ve vybraném sloupci nebo ve všech), rozsah dat,
''' rozsah částky, účetní období (rok, čtvrtletí, měsíc, datum) a vzhled mřížky. Tlačítko Hledat
''' a Enter vyvolají událost Find; SQL_GetTextQry a SQL_GetDateQry z nastavení dělají podmínky
''' dotazu.
''' </summary>
Partial Public Class AXFindBar

#Region "Výčty a události"
    ''' <summary>Čím bylo hledání vyvoláno.</summary>
    Public Enum FindEventRaiseBy
        Button = 0
        EnterKey = 1
    End Enum

    ''' <summary>Kolik řádků seznam načte (0 = všechny).</summary>
    Public Enum TopSelectEnum
        All = 0
        Top5000 = 5000
        ''' <summary>
        ''' Every member from here on is an alias equal to All (0) or Top5000 (5000). A value cast
        ''' from a number can therefore only ever be one of these two.
        ''' </summary>
        _5000 = Top5000
        AllDatas = All
        enm5000 = Top5000
        FIVE_THOUSAND = Top5000
        Item5000 = Top5000
        Longint = All
        NIC = All
        No = All
        [Select] = All
        SELECT_5000 = Top5000
        t5000 = Top5000
        Top_5000 = Top5000
        tps5000 = Top5000
        TT5000 = Top5000
        v5000 = Top5000
        value3 = All
        Value5000 = Top5000
        vcAll = All
        Vsechny = All
        X5000 = Top5000
        X5000Rows = Top5000
        Yes5000 = Top5000
    End Enum

    ''' <summary>
    ''' Raised from both the button click and Enter in the text box; the argument tells which.
    ''' Nothing is filtered here, so the handler must build and run its query.
    ''' </summary>
    Public Event Find(ByVal e As FindEventRaiseBy)
#End Region

    ''' <summary>
    ''' Key of the combo entry that searches all text columns. SQL_GetTextQry treats it the same as
    ''' an empty selection.
    ''' </summary>
    Private Const ALL_COLUMNS As String = "<ALL>"
    ''' <summary>Sloupce pro hledání textu a pro datum: klíč a popis, v pořadí z Init_FindBar.</summary>
    Private TextColumns As New List(Of KeyValuePair(Of String, String))
    ''' <summary>
    ''' When no date column is selected, SQL_GetDateQry falls back to the first entry of this list.
    ''' </summary>
    Private DateColumns As New List(Of KeyValuePair(Of String, String))

    Public Sub New()
        InitializeComponent()
        NumRok.Value = Today.Year
        NumMesic.Value = Today.Month
        ' Quarter from month, for example month 5 gives (5 - 1) \ 3 + 1 = 2, and month 12 gives 4.
        NumCtvrtleti.Value = (Today.Month - 1) \ 3 + 1
        DteFrom.Value = Today
        DteTo.Value = Today
        DteUctDatum.Value = Today
        ' Combo items are keyed by the enum's numbers, so TOPValue can cast the selected value
        ' back.
        CboTop.Items.Add(CInt(TopSelectEnum.All), "Vše")
        CboTop.Items.Add(CInt(TopSelectEnum.Top5000), "5 000")
        CboTop.Value = CInt(TopSelectEnum.All)
        ' Applied before Init_FindBar runs, so with both column lists still empty the column
        ' combos start hidden.
        ApplyVisibility()
    End Sub

#Region "Sloupce"
    ''' <summary>
    ''' Nastaví sloupce lišty. Seznamy mají tvar "Klic:Popis;Klic2:Popis2". Výchozí sloupec
    ''' hledání "&lt;ALL&gt;" hledá ve všech textových sloupcích.
    ''' </summary>
    Public Sub Init_FindBar(ByVal FindColumns As String, ByVal DefaultFindColumn As String, ByVal DateColumnsList As String, ByVal DefaultDateColumn As String)
        ' Each call replaces both lists completely, so columns from an earlier call are dropped.
        TextColumns = ParseColumns(FindColumns)
        DateColumns = ParseColumns(DateColumnsList)
        CboFindColumn.Items.Clear()
        CboFindColumn.Items.Add(ALL_COLUMNS, "Všechny sloupce")
        For Each c As KeyValuePair(Of String, String) In TextColumns
            CboFindColumn.Items.Add(c.Key, c.Value)
        Next
        CboFindColumn.Value = IIf(DefaultFindColumn = "", ALL_COLUMNS, DefaultFindColumn)
        CboDateColumn.Items.Clear()
        For Each c As KeyValuePair(Of String, String) In DateColumns
            CboDateColumn.Items.Add(c.Key, c.Value)
        Next
        ' The date default is the given column, otherwise the first parsed date column; with
        ' neither, the combo is left unset.
        If DefaultDateColumn <> "" Then
            CboDateColumn.Value = DefaultDateColumn
        ElseIf DateColumns.Count > 0 Then
            CboDateColumn.Value = DateColumns(0).Key
        End If
        ' Reapplied because the column combos' visibility depends on the column counts that are
        ' known only now.
        ApplyVisibility()
    End Sub

    Private Shared Function ParseColumns(ByVal List As String) As List(Of KeyValuePair(Of String, String))
        Dim Result As New List(Of KeyValuePair(Of String, String))
        ' Appending "" turns Nothing into an empty string, which yields an empty list. Empty
        ' entries from ";;" or a trailing ";" are dropped.
        For Each Item As String In (List & "").Split(New Char() {";"c}, StringSplitOptions.RemoveEmptyEntries)
            ' Only the first colon splits. "Nazev:Name;Kod" gives (Nazev, Name) and (Kod, Kod),
            ' and "A:B:C" gives key A with caption "B:C".
            Dim i As Integer = Item.IndexOf(":"c)
            If i < 0 Then
                Result.Add(New KeyValuePair(Of String, String)(Item.Trim, Item.Trim))
            Else
                Result.Add(New KeyValuePair(Of String, String)(Item.Substring(0, i).Trim, Item.Substring(i + 1).Trim))
            End If
        Next
        Return Result
    End Function
#End Region

#Region "Hledání"
    Public Property FindedText As String
        Get
            Return TxtFind.Text
        End Get
        Set(ByVal value As String)
            TxtFind.Text = value
        End Set
    End Property

    Public Property FindButtonCaption As String
        Get
            Return BtnFind.Text
        End Get
        Set(ByVal value As String)
            BtnFind.Text = value
        End Set
    End Property

    Public Property TOPValue As TopSelectEnum
        Get
            ' Reads the combo value through Val, so an empty or non-numeric value becomes 0, which
            ' is All.
            Return CType(CInt(Val(CboTop.Value & "")), TopSelectEnum)
        End Get
        Set(ByVal value As TopSelectEnum)
            CboTop.Value = CInt(value)
        End Set
    End Property

    ''' <summary>
    ''' Obalí dotaz podmínkou hledaného textu (obsahuje) ve vybraném sloupci, nebo ve všech
    ''' sloupcích z Init_FindBar spojených OR. Bez textu vrátí dotaz beze změny.
    ''' </summary>
    Public Function SQL_GetTextQry(ByVal OrigQry As String) As String
        ' Trimmed, so a text of spaces only counts as no search.
        Dim Text As String = FindedText.Trim
        If Text = "" Then Return OrigQry
        Dim Cols As New List(Of String)
        Dim Selected As String = CboFindColumn.Value & ""
        If Selected = "" OrElse Selected = ALL_COLUMNS Then
            For Each c As KeyValuePair(Of String, String) In TextColumns
                Cols.Add(c.Key)
            Next
        Else
            Cols.Add(Selected)
        End If
        ' Without any columns, for example before Init_FindBar or after an empty column list, the
        ' query stays unchanged even when text was entered.
        If Cols.Count = 0 Then Return OrigQry
        ' The original query becomes derived table DTBL, so the condition applies to its output
        ' columns. The query must therefore be valid as a derived table: SQL Server rejects an
        ' ORDER BY there without TOP, and column names must be unique. The text is wrapped in % on
        ' both sides to match anywhere in the value.
        Return "SELECT * FROM (" & OrigQry & ") DTBL WHERE " & IxlezaCaption.LikeCondition(Cols, "%" & Text & "%")
    End Function

    ''' <summary>
    ''' Je-li zapnut filtr data, obalí dotaz podmínkou vybraného datového sloupce od FilterDateFrom
    ''' 00:00:00 do FilterDateTo 23:59:59 včetně.
    ''' </summary>
    Public Function SQL_GetDateQry(ByVal OrigQry As String) As String
        If Not FilterDate Then Return OrigQry
        Dim Col As String = CboDateColumn.Value & ""
        ' Repeats Init_FindBar's fallback in case the combo has no selection.
        If Col = "" AndAlso DateColumns.Count > 0 Then Col = DateColumns(0).Key
        If Col = "" Then Return OrigQry
        ' The column is put in brackets, and the dates use the yyyy-MM-ddTHH:mm:ss form, which SQL
        ' Server reads the same under any language setting. The .Date calls drop any time part
        ' first, so From and To on the same day D give D T00:00:00 to D T23:59:59. Calling this
        ' and SQL_GetTextQry in either order nests one wrapper inside the other and returns the
        ' same rows.
        Return "SELECT * FROM (" & OrigQry & ") DTBL WHERE [" & Col & "] >= '" & Format(FilterDateFrom.Date, "yyyy-MM-dd") & "T00:00:00' AND [" & Col & "] <= '" & Format(FilterDateTo.Date, "yyyy-MM-dd") & "T23:59:59'"
    End Function

    Private Sub BtnFind_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnFind.Click
        RaiseEvent Find(FindEventRaiseBy.Button)
    End Sub

    Private Sub TxtFind_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TxtFind.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Marks the key as handled, so the text box does not process Enter itself.
            e.Handled = True
            RaiseEvent Find(FindEventRaiseBy.EnterKey)
        End If
    End Sub

    ''' <summary>Přepne rozsah dat na aktuální měsíc a zapne filtr data.</summary>
    Private Sub BtnSwitchDate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSwitchDate.Click
        ' The range runs from the first of the current month to today; on the 17th that is days 1
        ' to 17. Setting FilterDate ticks the check box, so the next SQL_GetDateQry applies the
        ' range. Find is not raised here.
        FilterDateFrom = New Date(Today.Year, Today.Month, 1)
        FilterDateTo = Today
        FilterDate = True
    End Sub
#End Region

#Region "Filtry"
    ''' <summary>
    ''' The filter state is the check box itself. SQL_GetDateQry reads only this, not whether the
    ''' date part is visible.
    ''' </summary>
    Public Property FilterDate As Boolean
        Get
            Return ChkDate.Checked
        End Get
        Set(ByVal value As Boolean)
            ChkDate.Checked = value
        End Set
    End Property
    Public Property FilterDateFrom As Date
        Get
            Return CDate(DteFrom.Value)
        End Get
        Set(ByVal value As Date)
            DteFrom.Value = value
        End Set
    End Property
    Public Property FilterDateTo As Date
        Get
            Return CDate(DteTo.Value)
        End Get
        Set(ByVal value As Date)
            DteTo.Value = value
        End Set
    End Property

    ''' <summary>
    ''' No method here turns the amount range into SQL; callers read FilterValue, FilterValueFrom
    ''' and FilterValueTo themselves.
    ''' </summary>
    Public Property FilterValue As Boolean
        Get
            Return ChkValue.Checked
        End Get
        Set(ByVal value As Boolean)
            ChkValue.Checked = value
        End Set
    End Property
    Public Property FilterValueFrom As Double
        Get
            Return CDbl(NumValueFrom.Value)
        End Get
        Set(ByVal value As Double)
            ' The control holds Decimal, so a Double outside Decimal's range makes CDec throw
            ' OverflowException.
            NumValueFrom.Value = CDec(value)
        End Set
    End Property
    Public Property FilterValueTo As Double
        Get
            Return CDbl(NumValueTo.Value)
        End Get
        Set(ByVal value As Double)
            NumValueTo.Value = CDec(value)
        End Set
    End Property

    Public Property UCTRok As Integer
        Get
            Return CInt(NumRok.Value)
        End Get
        Set(ByVal value As Integer)
            ' Clamped to the control's own bounds, so a year below Minimum becomes Minimum and one
            ' above Maximum becomes Maximum.
            NumRok.Value = Math.Max(NumRok.Minimum, Math.Min(NumRok.Maximum, value))
        End Set
    End Property
    Public Property UCTMesic As Integer
        Get
            Return CInt(NumMesic.Value)
        End Get
        Set(ByVal value As Integer)
            ' Clamped to 1..12, so 0 becomes 1 and 13 becomes 12.
            NumMesic.Value = Math.Max(1, Math.Min(12, value))
        End Set
    End Property
    Public Property UCTCtvrtleti As Short
        Get
            Return CShort(NumCtvrtleti.Value)
        End Get
        Set(ByVal value As Short)
            ' CInt comes first so the Integer overloads of Max and Min are used; the quarter ends
            ' up in 1..4.
            NumCtvrtleti.Value = Math.Max(1, Math.Min(4, CInt(value)))
        End Set
    End Property
    Public Property UCTDatum As Date
        Get
            Return CDate(DteUctDatum.Value)
        End Get
        Set(ByVal value As Date)
            DteUctDatum.Value = value
        End Set
    End Property
    ''' <summary>
    ''' The accounting period check boxes only hold state; no query in this class uses them.
    ''' </summary>
    Public Property UCTRokChecked As Boolean
        Get
            Return ChkRok.Checked
        End Get
        Set(ByVal value As Boolean)
            ChkRok.Checked = value
        End Set
    End Property
    Public Property UCTMesicChecked As Boolean
        Get
            Return ChkMesic.Checked
        End Get
        Set(ByVal value As Boolean)
            ChkMesic.Checked = value
        End Set
    End Property
    Public Property UCTCtvrtletiChecked As Boolean
        Get
            Return ChkCtvrtleti.Checked
        End Get
        Set(ByVal value As Boolean)
            ChkCtvrtleti.Checked = value
        End Set
    End Property
#End Region

#Region "Viditelnost částí"
    ''' <summary>
    ''' Holds only the parts set through their properties. A missing name yields the default its
    ''' property passes to GetVis, so the name strings in each getter and setter must match.
    ''' </summary>
    Private Vis As New Dictionary(Of String, Boolean)
    Private Function GetVis(ByVal Name As String, ByVal DefaultValue As Boolean) As Boolean
        If Vis.ContainsKey(Name) Then Return Vis(Name)
        Return DefaultValue
    End Function
    Private Sub SetVis(ByVal Name As String, ByVal Value As Boolean)
        Vis(Name) = Value
        ' Every change reapplies all parts, so the order in which a caller sets visibility does
        ' not matter.
        ApplyVisibility()
    End Sub

    Public Property FindVisible As Boolean
        Get
            Return GetVis("Find", True)
        End Get
        Set(ByVal value As Boolean)
            SetVis("Find", value)
        End Set
    End Property
    Public Property FindButtonVisible As Boolean
        Get
            Return GetVis("FindButton", True)
        End Get
        Set(ByVal value As Boolean)
            SetVis("FindButton", value)
        End Set
    End Property
    Public Property FilterDateVisible As Boolean
        Get
            ' By default only the search text, the Find button and the grid layout control are
            ' shown; every other part stays hidden until switched on.
            Return GetVis("Date", False)
        End Get
        Set(ByVal value As Boolean)
            SetVis("Date", value)
        End Set
    End Property
    Public Property FilterDateCheckVisible As Boolean
        Get
            Return GetVis("DateCheck", True)
        End Get
        Set(ByVal value As Boolean)
            SetVis("DateCheck", value)
        End Set
    End Property
    Public Property SwitchDateButtonVisible As Boolean
        Get
            Return GetVis("SwitchDate", False)
        End Get
        Set(ByVal value As Boolean)
            SetVis("SwitchDate", value)
        End Set
    End Property
    Public Property FilterValueVisible As Boolean
        Get
            Return GetVis("Value", False)
        End Get
        Set(ByVal value As Boolean)
            SetVis("Value", value)
        End Set
    End Property
    Public Property UCTRokVisible As Boolean
        Get
            Return GetVis("Rok", False)
        End Get
        Set(ByVal value As Boolean)
            SetVis("Rok", value)
        End Set
    End Property
    Public Property UCTRokCheckVisible As Boolean
        Get
            Return GetVis("RokCheck", False)
        End Get
        Set(ByVal value As Boolean)
            SetVis("RokCheck", value)
        End Set
    End Property
    Public Property UCTMesicVisible As Boolean
        Get
            Return GetVis("Mesic", False)
        End Get
        Set(ByVal value As Boolean)
            SetVis("Mesic", value)
        End Set
    End Property
    Public Property UCTMesicCheckVisible As Boolean
        Get
            Return GetVis("MesicCheck", False)
        End Get
        Set(ByVal value As Boolean)
            SetVis("MesicCheck", value)
        End Set
    End Property
    Public Property UCTCtvrtletiVisible As Boolean
        Get
            Return GetVis("Ctvrtleti", False)
        End Get
        Set(ByVal value As Boolean)
            SetVis("Ctvrtleti", value)
        End Set
    End Property
    Public Property UCTCtvrtletiCheckVisible As Boolean
        Get
            Return GetVis("CtvrtletiCheck", False)
        End Get
        Set(ByVal value As Boolean)
            SetVis("CtvrtletiCheck", value)
        End Set
    End Property
    Public Property UCTDatumVisible As Boolean
        Get
            Return GetVis("UctDatum", False)
        End Get
        Set(ByVal value As Boolean)
            SetVis("UctDatum", value)
        End Set
    End Property
    Public Property ViewTOPSelect As Boolean
        Get
            Return GetVis("Top", False)
        End Get
        Set(ByVal value As Boolean)
            SetVis("Top", value)
        End Set
    End Property
    Public Property GridDesignerVisible As Boolean
        Get
            Return GetVis("GridDesigner", True)
        End Get
        Set(ByVal value As Boolean)
            SetVis("GridDesigner", value)
        End Set
    End Property

    Private Sub ApplyVisibility()
        LblFind.Visible = FindVisible
        TxtFind.Visible = FindVisible
        ' The column choice is shown only with two or more text columns. With a single column the
        ' default <ALL> entry searches that one column anyway.
        CboFindColumn.Visible = FindVisible AndAlso TextColumns.Count > 1
        BtnFind.Visible = FindButtonVisible
        ' The check box needs both flags. Hiding only the check box still shows the date pickers
        ' while FilterDate keeps its current value.
        ChkDate.Visible = FilterDateVisible AndAlso FilterDateCheckVisible
        CboDateColumn.Visible = FilterDateVisible AndAlso DateColumns.Count > 1
        DteFrom.Visible = FilterDateVisible
        DteTo.Visible = FilterDateVisible
        BtnSwitchDate.Visible = SwitchDateButtonVisible
        ChkValue.Visible = FilterValueVisible
        NumValueFrom.Visible = FilterValueVisible
        NumValueTo.Visible = FilterValueVisible
        ChkRok.Visible = UCTRokVisible AndAlso UCTRokCheckVisible
        NumRok.Visible = UCTRokVisible
        ChkMesic.Visible = UCTMesicVisible AndAlso UCTMesicCheckVisible
        NumMesic.Visible = UCTMesicVisible
        ChkCtvrtleti.Visible = UCTCtvrtletiVisible AndAlso UCTCtvrtletiCheckVisible
        NumCtvrtleti.Visible = UCTCtvrtletiVisible
        DteUctDatum.Visible = UCTDatumVisible
        CboTop.Visible = ViewTOPSelect
        CtlGridLayout.Visible = GridDesignerVisible
    End Sub
#End Region

#Region "Vzhled mřížky"
    Public Property Grid As Infragistics.Win.UltraWinGrid.UltraGrid
        Get
            Return CtlGridLayout.Grid
        End Get
        Set(ByVal value As Infragistics.Win.UltraWinGrid.UltraGrid)
            CtlGridLayout.Grid = value
        End Set
    End Property
    Public Property GUID As String
        Get
            Return CtlGridLayout.GUID
        End Get
        Set(ByVal value As String)
            CtlGridLayout.GUID = value
        End Set
    End Property
    Public Property HiddenColumns As String
        Get
            Return CtlGridLayout.HiddenColumns
        End Get
        Set(ByVal value As String)
            CtlGridLayout.HiddenColumns = value
        End Set
    End Property
    ''' <summary>
    ''' Only stored here; nothing in this class reads it.
    ''' </summary>
    Public Property DockControl As Infragistics.Win.UltraWinDock.UltraDockManager

    Public ReadOnly Property IsDifferentView As Boolean
        Get
            Return CtlGridLayout.IsDifferentView
        End Get
    End Property

    Public Sub LoadVzhled(ByVal Grid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal Key As String)
        ' Loads the layout stored under Key into the given grid through CtlGridLayout, which Grid,
        ' GUID and HiddenColumns also pass through to.
        CtlGridLayout.LoadVzhled(Grid, Key)
    End Sub
#End Region

End Class
