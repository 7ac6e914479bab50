' Builds a list header that collects search text, a search mode, an optional date range over a
' chosen date column and a row limit, and turns them into SQL that wraps a caller's query. The
' View* properties store flags, and each setter reruns ApplyVisibility, which works out every
' child control's Visible state from those flags and the number of date columns. Columns are
' registered with AddSearchColumn and AddDateColumn before SQL_GetTextQry and SQL_GetDateQry can
' add conditions. Each SQL_Get* function returns its input unchanged when it has nothing to add,
' so the functions can be chained. User actions reach the owner through OnSearch, either at once
' or, for typed text with AutoSearch, after SearchTimer ticks, while the Loading flag keeps value
' changes made in code from raising it.
Imports System.ComponentModel

''' <summary>
''' Záhlaví seznamu: obrázek, nadpis a popis, vpravo hledání, rozsah dat, omezení počtu řádků a
''' vzhled mřížky. Funkce SQL_Get* z jeho nastavení dělají podmínky dotazu, který seznam spouští;
''' každá vezme celý dotaz a vrátí jej obalený jako odvozenou tabulku DTBL s podmínkou.
''' </summary>
Partial Public Class IxlezaCaption

#Region "Výčty"
    ''' <summary>Počáteční rozsah dat, který záhlaví nastaví do polí Od/Do.</summary>
    Public Enum StartDateRanges
        ''' <summary>
        ''' Nic makes the StartDateRange setter leave both date fields untouched, and so does every
        ''' alias below that equals 0.
        ''' </summary>
        Nic = 0
        Dnes = 1
        Tyden = 2
        Mesic = 3
        PoslednichTricetDni = 4
        PredchoziMesic = 5
        Kvartal = 6
        Rok = 7
        PredchoziRok = 8
        ''' <summary>
        ''' Each name from here on is an alias of one of the nine values above, so the setter's
        ''' Select Case treats it exactly like its target; for example LastWeek and Last7days both
        ''' set Od to seven days before today.
        ''' </summary>
        ActualYear = Rok
        ActualyMonth = Mesic
        AktualniRok = Rok
        All = Nic
        BezOmezeni = Nic
        CurrentDate = Dnes
        CurrentMonth = Mesic
        CurrentWeek = Tyden
        CurrentYear = Rok
        Custom = Nic
        CZ_AktualniMesic = Mesic
        DateTime = Dnes
        DatumPoslednihoLogu = Dnes
        [Default] = Dnes
        defaultEmpty = Nic
        EntireMonth = Mesic
        FirstDayOfMonth = Mesic
        FiveLastMonth = Kvartal
        HodnotaZodpovidajici = Nic
        Last30Days = PoslednichTricetDni
        Last7days = Tyden
        LastMonth = PredchoziMesic
        LastQuarter = Kvartal
        LastWeek = Tyden
        LastYear = PredchoziRok
        m = Mesic
        MesicNaVyber = Mesic
        MesicPred = PredchoziMesic
        Month = Mesic
        Month_Actual = Mesic
        Month_Prev = PredchoziMesic
        Měsící = Mesic
        NeomezenoZpet = Nic
        none = Nic
        NoStartDate = Nic
        NotSet = Nic
        Odpocet = Dnes
        OneMonth = PoslednichTricetDni
        OneWeek = Tyden
        Pocatek_prace_v_ixleza = Nic
        Posledni_dva_mesice = PredchoziMesic
        Posledni_mesic = PredchoziMesic
        Poslednich6Mesicu = Kvartal
        PosledniMesic = PredchoziMesic
        Predavam_Posledni_30_dni = PoslednichTricetDni
        Predavam_Posledni_7_dni = Tyden
        Relative = Dnes
        RokPred = PredchoziRok
        srAktualniMesic = Mesic
        StartDate = Dnes
        StartOfYear = Rok
        startTermínEndTerm = Dnes
        Tenhle_rok = Rok
        Tento_mesic = Mesic
        TentoRok = Rok
        ThisMonth = Mesic
        ThisWeek = Tyden
        ThisYear = Rok
        ThreeMonths = Kvartal
        ToDay = Dnes
        ToThisMonth = Mesic
        [True] = Dnes
        yearDefault = Rok
        Years = Rok
        YearThis = Rok
        ZacatekAktualnihoMesice = Mesic
        ZacatekMesice = Mesic
        ZacatekMesicePredchoziRok = PredchoziMesic
        ThisQuarter = Kvartal
    End Enum

    ''' <summary>Kolik řádků seznam načte (0 = všechny).</summary>
    Public Enum TopSelectEnum
        ''' <summary>
        ''' 0 makes SQL_GetTOPQry return the query without a TOP clause; every other alias below
        ''' resolves to one of the values CboTop lists.
        ''' </summary>
        All = 0
        Top5000 = 5000
        _5000 = Top5000
        bez_omezeni = All
        F5000 = Top5000
        H1000 = 1000
        Hodnota_5000 = Top5000
        HundredThousands = 100000
        LT5000 = Top5000
        Main = All
        Max5000 = Top5000
        N5000 = Top5000
        NONE = All
        P5000 = Top5000
        Pet_Tisic = Top5000
        PetTisic = Top5000
        PLUS5000 = Top5000
        polozek5000 = Top5000
        Sto = 100
        T5000 = Top5000
        T_5000 = Top5000
        Take5000 = Top5000
        th5000 = Top5000
        TOP_5000 = Top5000
        TopItem5000 = Top5000
        Value5_000 = All
        vse = All
        x5000 = Top5000
    End Enum
#End Region

#Region "Události"
    ''' <summary>Uživatel chce znovu načíst seznam (tlačítko, Enter, změna filtru při AutoSearch).</summary>
    Public Event OnSearch()
#End Region

    ''' <summary>
    ''' Key is the column name that goes inside brackets in the SQL, and Text is what the user sees.
    ''' Active marks a text column that takes part in the search, or the one date column that is
    ''' selected.
    ''' </summary>
    Private Class SearchColumn
        Public Property Key As String = ""
        Public Property Text As String = ""
        Public Property Active As Boolean = True
    End Class

    ''' <summary>Sloupce v pořadí přidání.</summary>
    Private SearchColumnsText As New List(Of SearchColumn)
    ''' <summary>
    ''' Holds entries in the same order as the CboDateColumn items, and after any SetDateColumn call
    ''' at most one of them is Active.
    ''' </summary>
    Private SearchColumnsDate As New List(Of SearchColumn)
    ''' <summary>
    ''' Starts as True so the TextChanged and ValueChanged handlers stay silent while the
    ''' constructor fills the combos and dates; SetDateColumn also sets it for a moment.
    ''' </summary>
    Private Loading As Boolean = True

    Public Sub New()
        InitializeComponent()
        ' The enum's integer is the item value, so DefaultSearchMode can turn the selection back
        ' into the enum with CInt.
        For Each m As Core.Enums.MetodaHledani In New Core.Enums.MetodaHledani() {Core.Enums.MetodaHledani.Obsahuje, Core.Enums.MetodaHledani.Zacina, Core.Enums.MetodaHledani.Konci, Core.Enums.MetodaHledani.Presne, Core.Enums.MetodaHledani.VsechnaSlova}
            CboSearchMode.Items.Add(CInt(m), SearchModeText(m))
        Next
        CboSearchMode.Value = CInt(Core.Enums.MetodaHledani.Obsahuje)
        ' Item values are row counts that TOPValue reads back, and 0 is the "Vše" entry.
        CboTop.Items.Add(CInt(TopSelectEnum.All), "Vše")
        CboTop.Items.Add(100, "100")
        CboTop.Items.Add(1000, "1 000")
        CboTop.Items.Add(CInt(TopSelectEnum.Top5000), "5 000")
        CboTop.Items.Add(100000, "100 000")
        CboTop.Value = CInt(TopSelectEnum.All)
        ' Both dates start at today, but the checkboxes decide whether SQL_GetDateQry uses them.
        DteFrom.Value = Today
        DteTo.Value = Today
        ' Stays hidden until ApplyVisibility sees more than one date column.
        CboDateColumn.Visible = False
        ApplyVisibility()
        ' From here on, user edits can raise OnSearch.
        Loading = False
    End Sub

    ''' <summary>
    ''' Any value not listed, Obsahuje included, gets the text "Obsahuje".
    ''' </summary>
    Private Shared Function SearchModeText(ByVal Mode As Core.Enums.MetodaHledani) As String
        Select Case Mode
            Case Core.Enums.MetodaHledani.Zacina : Return "Začíná"
            Case Core.Enums.MetodaHledani.Konci : Return "Končí"
            Case Core.Enums.MetodaHledani.Presne : Return "Přesně"
            Case Core.Enums.MetodaHledani.VsechnaSlova : Return "Všechna slova"
            Case Else : Return "Obsahuje"
        End Select
    End Function

#Region "Vzhled"
    Private iViewCaption As Boolean = True
    Private iViewImage As Boolean = True
    Private iViewSearch As Boolean = True
    Private iViewSearchOptions As Boolean = True
    ''' <summary>
    ''' ViewDate is off by default, so the date pickers and checkboxes start hidden even though the
    ''' other date flags are on.
    ''' </summary>
    Private iViewDate As Boolean = False
    Private iViewDateCheck As Boolean = True
    Private iViewRefreshButton As Boolean = False
    Private iViewFormControlButtons As Boolean = False
    Private iViewBackButtonControl As Boolean = False
    Private iViewGridLayout As Boolean = False
    Private iViewTopSelect As Boolean = False

    ''' <summary>
    ''' Every View* setter reapplies all visibility at once, so the order in which a form sets these
    ''' flags does not matter.
    ''' </summary>
    Public Property ViewCaption As Boolean
        Get
            Return iViewCaption
        End Get
        Set(ByVal value As Boolean)
            iViewCaption = value : ApplyVisibility()
        End Set
    End Property
    Public Property ViewImage As Boolean
        Get
            Return iViewImage
        End Get
        Set(ByVal value As Boolean)
            iViewImage = value : ApplyVisibility()
        End Set
    End Property
    Public Property ViewSearch As Boolean
        Get
            Return iViewSearch
        End Get
        Set(ByVal value As Boolean)
            iViewSearch = value : ApplyVisibility()
        End Set
    End Property
    Public Property ViewSearchOptions As Boolean
        Get
            Return iViewSearchOptions
        End Get
        Set(ByVal value As Boolean)
            iViewSearchOptions = value : ApplyVisibility()
        End Set
    End Property
    Public Property ViewDate As Boolean
        Get
            Return iViewDate
        End Get
        Set(ByVal value As Boolean)
            iViewDate = value : ApplyVisibility()
        End Set
    End Property
    Public Property ViewDateCheck As Boolean
        Get
            Return iViewDateCheck
        End Get
        Set(ByVal value As Boolean)
            iViewDateCheck = value : ApplyVisibility()
        End Set
    End Property
    Public Property ViewRefreshButton As Boolean
        Get
            Return iViewRefreshButton
        End Get
        Set(ByVal value As Boolean)
            iViewRefreshButton = value : ApplyVisibility()
        End Set
    End Property
    Public Property ViewFormControlButtons As Boolean
        Get
            Return iViewFormControlButtons
        End Get
        Set(ByVal value As Boolean)
            iViewFormControlButtons = value : ApplyVisibility()
        End Set
    End Property
    Public Property ViewBackButtonControl As Boolean
        Get
            Return iViewBackButtonControl
        End Get
        Set(ByVal value As Boolean)
            iViewBackButtonControl = value : ApplyVisibility()
        End Set
    End Property
    Public Property ViewGridLayout As Boolean
        Get
            Return iViewGridLayout
        End Get
        Set(ByVal value As Boolean)
            iViewGridLayout = value : ApplyVisibility()
        End Set
    End Property
    Public Property ViewTopSelect As Boolean
        Get
            Return iViewTopSelect
        End Get
        Set(ByVal value As Boolean)
            iViewTopSelect = value : ApplyVisibility()
        End Set
    End Property

    ''' <summary>
    ''' Some controls depend on two flags: CboSearchMode needs both ViewSearch and
    ''' ViewSearchOptions, and the date checkboxes need both ViewDate and ViewDateCheck.
    ''' </summary>
    Private Sub ApplyVisibility()
        LblCaption.Visible = iViewCaption
        LblDescription.Visible = iViewCaption
        ImgCaption.Visible = iViewImage
        TxtSearch.Visible = iViewSearch
        BtnSearch.Visible = iViewSearch
        CboSearchMode.Visible = iViewSearch And iViewSearchOptions
        DteFrom.Visible = iViewDate
        DteTo.Visible = iViewDate
        ChkDateFrom.Visible = iViewDate And iViewDateCheck
        ChkDateTo.Visible = iViewDate And iViewDateCheck
        ' With a single date column there is nothing to choose, so the combo stays hidden and that
        ' column is used. AddDateColumn calls this again, so registering a second column shows the
        ' combo.
        CboDateColumn.Visible = iViewDate And SearchColumnsDate.Count > 1
        BtnRefresh.Visible = iViewRefreshButton
        BtnClose.Visible = iViewFormControlButtons
        BtnBack.Visible = iViewBackButtonControl
        CtlGridLayout.Visible = iViewGridLayout
        CboTop.Visible = iViewTopSelect
    End Sub
#End Region

#Region "Hodnoty filtru"
    ''' <summary>Mřížka, na kterou se přejde šipkou dolů z pole hledání.</summary>
    Public Property NavigatedGrid As Infragistics.Win.UltraWinGrid.UltraGrid

    ''' <summary>Změna textu hledání nebo dat sama vyvolá OnSearch.</summary>
    Public Property AutoSearch As Boolean = False

    ''' <summary>
    ''' Returned untrimmed; SQL_GetTextQry trims it itself.
    ''' </summary>
    Public Property SearchText As String
        Get
            Return TxtSearch.Text
        End Get
        Set(ByVal value As String)
            TxtSearch.Text = value
        End Set
    End Property

    Public Property DefaultSearchMode As Core.Enums.MetodaHledani
        Get
            ' Appending "" turns a Nothing value into an empty string, and Val of that is 0, so an
            ' empty selection gives the enum value 0 instead of throwing.
            Return CType(CInt(Val(CboSearchMode.Value & "")), Core.Enums.MetodaHledani)
        End Get
        Set(ByVal value As Core.Enums.MetodaHledani)
            ' Jména metod z výčtu se přiřadí k pěti způsobům, které hledání zná.
            Select Case value
                ' Only these four are kept. Any other value, including ones the combo does not
                ' list, falls back to Obsahuje, so the combo always holds one of its five items.
                Case Core.Enums.MetodaHledani.Zacina, Core.Enums.MetodaHledani.Konci, Core.Enums.MetodaHledani.Presne, Core.Enums.MetodaHledani.VsechnaSlova
                    CboSearchMode.Value = CInt(value)
                Case Else
                    CboSearchMode.Value = CInt(Core.Enums.MetodaHledani.Obsahuje)
            End Select
        End Set
    End Property

    Public Property DateFrom As Date
        Get
            Return CDate(DteFrom.Value)
        End Get
        Set(ByVal value As Date)
            DteFrom.Value = value
        End Set
    End Property
    Public Property DateTo As Date
        Get
            Return CDate(DteTo.Value)
        End Get
        Set(ByVal value As Date)
            DteTo.Value = value
        End Set
    End Property
    ''' <summary>
    ''' Decides whether SQL_GetDateQry adds the lower bound; changing it goes through Filter_Changed
    ''' and can raise OnSearch.
    ''' </summary>
    Public Property DateFromChecked As Boolean
        Get
            Return ChkDateFrom.Checked
        End Get
        Set(ByVal value As Boolean)
            ChkDateFrom.Checked = value
        End Set
    End Property
    Public Property DateToChecked As Boolean
        Get
            Return ChkDateTo.Checked
        End Get
        Set(ByVal value As Boolean)
            ChkDateTo.Checked = value
        End Set
    End Property

    Public Property TOPValue As TopSelectEnum
        Get
            ' Uses the same Val trick as DefaultSearchMode, so no selection reads as 0, which
            ' means All.
            Return CType(CInt(Val(CboTop.Value & "")), TopSelectEnum)
        End Get
        Set(ByVal value As TopSelectEnum)
            CboTop.Value = CInt(value)
        End Set
    End Property

    Private iStartDateRange As StartDateRanges = StartDateRanges.Nic
    ''' <summary>Nastaví pole Od podle rozsahu a pole Do na dnešek.</summary>
    Public Property StartDateRange As StartDateRanges
        Get
            Return iStartDateRange
        End Get
        Set(ByVal value As StartDateRanges)
            ' The value is stored even for Nic, but Nic then leaves through Exit Property before
            ' either date field changes.
            iStartDateRange = value
            Dim Od As Date = Today
            Select Case value
                Case StartDateRanges.Nic : Exit Property
                Case StartDateRanges.Dnes : Od = Today
                Case StartDateRanges.Tyden : Od = Today.AddDays(-7)
                ' For example, if today is the 15th of a month, Mesic gives the 1st of that month,
                ' PredchoziMesic the 1st of the month before, and Kvartal the 15th three months
                ' back.
                Case StartDateRanges.Mesic : Od = New Date(Today.Year, Today.Month, 1)
                Case StartDateRanges.PoslednichTricetDni : Od = Today.AddDays(-30)
                Case StartDateRanges.PredchoziMesic : Od = New Date(Today.Year, Today.Month, 1).AddMonths(-1)
                ' AddMonths keeps the day of the month when it can and otherwise uses the last day
                ' of the target month, for example the 31st becomes the 30th.
                Case StartDateRanges.Kvartal : Od = Today.AddMonths(-3)
                Case StartDateRanges.Rok : Od = New Date(Today.Year, 1, 1)
                Case StartDateRanges.PredchoziRok : Od = New Date(Today.Year - 1, 1, 1)
            End Select
            ' For every value except Nic, Do becomes today. The checkboxes are not changed, so the
            ' range filters only if they are already checked.
            DteFrom.Value = Od
            DteTo.Value = Today
        End Set
    End Property

    ''' <summary>Ovládací prvek vzhledu mřížky (uložení a načtení rozvržení).</summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GridLayout As Core.ctlVzhled
        Get
            ' Hidden from the designer and its serialization, so the hosting form's designer code
            ' does not write this control's settings.
            Return CtlGridLayout
        End Get
    End Property
#End Region

#Region "Sloupce"
    ''' <summary>
    ''' Columns added through this overload take part in the search.
    ''' </summary>
    Public Sub AddSearchColumn(ByVal ColumnName As String, ByVal ColumnKey As String)
        AddSearchColumn(ColumnName, ColumnKey, True)
    End Sub
    ''' <summary>Přidá sloupec, ve kterém se hledá text; klíč, který už je, se nepřidá znovu.</summary>
    Public Sub AddSearchColumn(ByVal ColumnName As String, ByVal ColumnKey As String, ByVal Checked As Boolean)
        ' A key that is already registered is ignored, so the first registration keeps its text
        ' and Active state.
        For Each c As SearchColumn In SearchColumnsText
            If c.Key = ColumnKey Then Exit Sub
        Next
        SearchColumnsText.Add(New SearchColumn With {.Key = ColumnKey, .Text = ColumnName, .Active = Checked})
    End Sub

    Public Sub AddDateColumn(ByVal ColumnName As String, ByVal ColumnKey As String)
        AddDateColumn(ColumnName, ColumnKey, True)
    End Sub
    ''' <summary>
    ''' Přidá sloupec, podle kterého se filtruje rozsah dat. Filtruje se podle sloupce vybraného
    ''' v nabídce; na začátku je vybrán první sloupec přidaný s Checked = True.
    ''' </summary>
    Public Sub AddDateColumn(ByVal ColumnName As String, ByVal ColumnKey As String, ByVal Checked As Boolean)
        ' Duplicate keys are skipped before the combo gets a second item with the same key.
        For Each c As SearchColumn In SearchColumnsDate
            If c.Key = ColumnKey Then Exit Sub
        Next
        ' Active starts False whatever Checked says. Only SetDateColumn turns it on, which keeps
        ' at most one date column active.
        Dim Col As New SearchColumn With {.Key = ColumnKey, .Text = ColumnName, .Active = False}
        SearchColumnsDate.Add(Col)
        CboDateColumn.Items.Add(ColumnKey, ColumnName)
        ' Example: adding A with Checked False, then B and C with Checked True, selects B. If no
        ' column is added as checked, none is active and SQL_GetDateQry returns the query
        ' unchanged until the user picks one.
        If Checked AndAlso ActiveDateColumn() Is Nothing Then SetDateColumn(ColumnKey)
        ApplyVisibility()
    End Sub

    ''' <summary>
    ''' Returns the first active entry, which by the SetDateColumn rule is the only one.
    ''' </summary>
    Private Function ActiveDateColumn() As SearchColumn
        For Each c As SearchColumn In SearchColumnsDate
            If c.Active Then Return c
        Next
        Return Nothing
    End Function

    ''' <summary>Vybere sloupec, podle kterého se filtruje datum.</summary>
    Public Sub SetDateColumn(ByVal ColumnKey As String)
        ' A key that matches nothing deactivates every column, which turns the date filter off.
        For Each c As SearchColumn In SearchColumnsDate
            c.Active = (c.Key = ColumnKey)
        Next
        ' Raising Loading around the change made in code stops CboDateColumn_ValueChanged from
        ' calling back into this method and raising OnSearch.
        Loading = True
        CboDateColumn.Value = ColumnKey
        Loading = False
    End Sub
#End Region

#Region "Podmínky dotazu"
    ''' <summary>
    ''' Obalí dotaz podmínkou hledaného textu nad aktivními sloupci (spojenými OR). Bez textu
    ''' nebo bez aktivního sloupce vrátí dotaz beze změny. Apostrofy se zdvojí, aby text zůstal
    ''' uvnitř řetězce SQL.
    ''' </summary>
    Public Function SQL_GetTextQry(ByVal OrigQry As String) As String
        ' Text that is only whitespace trims to empty and leaves the query as it is.
        Dim Text As String = SearchText.Trim
        If Text = "" Then Return OrigQry
        Dim Cols As New List(Of String)
        For Each c As SearchColumn In SearchColumnsText
            If c.Active Then Cols.Add(c.Key)
        Next
        ' With no active text column the query is returned unchanged, even when there is search
        ' text.
        If Cols.Count = 0 Then Return OrigQry
        Dim Cond As String
        If DefaultSearchMode = Core.Enums.MetodaHledani.VsechnaSlova Then
            ' Každé slovo musí být v některém ze sloupců.
            Dim Parts As New List(Of String)
            ' Runs of spaces produce no empty words. Example: "ab cd" over columns X and Y gives
            ' ([X] LIKE N'%ab%' OR [Y] LIKE N'%ab%') AND ([X] LIKE N'%cd%' OR [Y] LIKE N'%cd%').
            For Each Word As String In Text.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                Parts.Add("(" & LikeCondition(Cols, "%" & Word & "%") & ")")
            Next
            Cond = String.Join(" AND ", Parts)
        Else
            Dim Pattern As String
            Select Case DefaultSearchMode
                Case Core.Enums.MetodaHledani.Zacina : Pattern = Text & "%"
                Case Core.Enums.MetodaHledani.Konci : Pattern = "%" & Text
                Case Core.Enums.MetodaHledani.Presne : Pattern = Text
                Case Else : Pattern = "%" & Text & "%"
            End Select
            Cond = LikeCondition(Cols, Pattern)
        End If
        ' Wrapping in a derived table lets the condition use the original query's output column
        ' names, and each further SQL_Get* call nests another DTBL level around it.
        Return "SELECT * FROM (" & OrigQry & ") DTBL WHERE " & Cond
    End Function

    ''' <summary>Podminka LIKE Pattern nad sloupci Cols spojena OR (i hledani AXFindBar).</summary>
    Friend Shared Function LikeCondition(ByVal Cols As List(Of String), ByVal Pattern As String) As String
        Dim Conds As New List(Of String)
        For Each Col As String In Cols
            ' The N prefix makes the literal Unicode, and doubling apostrophes keeps the text
            ' inside it; for example O'Neil with Obsahuje becomes N'%O''Neil%'.
            Conds.Add("[" & Col & "] LIKE N'" & Pattern.Replace("'", "''") & "'")
        Next
        ' A single column gives one LIKE with no OR.
        Return String.Join(" OR ", Conds)
    End Function

    ''' <summary>
    ''' Obalí dotaz podmínkou rozsahu dat nad vybraným datovým sloupcem. Od platí od 00:00:00,
    ''' Do do 23:59:59 včetně; mez se použije, jen je-li zaškrtnuta.
    ''' </summary>
    Public Function SQL_GetDateQry(ByVal OrigQry As String) As String
        Dim Col As SearchColumn = ActiveDateColumn()
        If Col Is Nothing Then Return OrigQry
        Dim Conds As New List(Of String)
        ' Dates are written as yyyy-MM-ddThh:mm:ss, the ISO 8601 form SQL Server reads the same
        ' way under any language setting. The times 00:00:00 and 23:59:59 stretch the range over
        ' whole days.
        If DateFromChecked Then Conds.Add("[" & Col.Key & "] >= '" & Format(DateFrom.Date, "yyyy-MM-dd") & "T00:00:00'")
        If DateToChecked Then Conds.Add("[" & Col.Key & "] <= '" & Format(DateTo.Date, "yyyy-MM-dd") & "T23:59:59'")
        ' When both checkboxes are clear, no date condition is added and the query is returned as
        ' it was.
        If Conds.Count = 0 Then Return OrigQry
        Return "SELECT * FROM (" & OrigQry & ") DTBL WHERE " & String.Join(" AND ", Conds)
    End Function

    ''' <summary>Omezí počet řádků dotazu podle TOPValue (0 = bez omezení).</summary>
    Public Function SQL_GetTOPQry(ByVal OrigQry As String) As String
        ' TOPValue 0, which is All and its aliases, leaves the query without a row limit.
        If CInt(TOPValue) <= 0 Then Return OrigQry
        ' Example: Top5000 turns query q into SELECT TOP 5000 * FROM (q) DTBL.
        Return "SELECT TOP " & CInt(TOPValue) & " * FROM (" & OrigQry & ") DTBL"
    End Function
#End Region

#Region "Ovládání"
    Private Sub RaiseSearch()
        ' Stopping the timer first means a delayed search that is still pending cannot fire again
        ' right after this immediate one.
        SearchTimer.Stop()
        RaiseEvent OnSearch()
    End Sub

    ''' <summary>
    ''' The search button and the refresh button both start the same immediate search.
    ''' </summary>
    Private Sub BtnSearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSearch.Click, BtnRefresh.Click
        RaiseSearch()
    End Sub

    Private Sub TxtSearch_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TxtSearch.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Marking the key as handled keeps Enter from being processed further once the
                ' search starts.
                e.Handled = True
                RaiseSearch()
            Case Keys.Down
                ' The down arrow moves focus to the grid only when NavigatedGrid has been set.
                If NavigatedGrid IsNot Nothing Then NavigatedGrid.Focus()
        End Select
    End Sub

    Private Sub TxtSearch_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtSearch.TextChanged
        If AutoSearch AndAlso Not Loading Then
            ' Stopping and then starting restarts the countdown, so while the user keeps typing
            ' the search waits until a pause as long as the timer's interval.
            SearchTimer.Stop()
            SearchTimer.Start()
        End If
    End Sub

    Private Sub SearchTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles SearchTimer.Tick
        RaiseSearch()
    End Sub

    Private Sub Filter_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles ChkDateFrom.CheckedChanged, ChkDateTo.CheckedChanged, CboTop.ValueChanged, CboSearchMode.ValueChanged
        ' Unlike typed text, checkbox and combo changes search at once, without the timer; the
        ' DesignMode check keeps them quiet in the designer.
        If AutoSearch AndAlso Not Loading AndAlso Not DesignMode Then RaiseSearch()
    End Sub

    Private Sub CboDateColumn_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CboDateColumn.ValueChanged
        ' Skips the change made in code by SetDateColumn, which would otherwise call it again.
        If Loading Then Exit Sub
        ' Appending "" turns Nothing into an empty key, which deactivates every date column.
        SetDateColumn(CboDateColumn.Value & "")
        If AutoSearch AndAlso Not DesignMode Then RaiseSearch()
    End Sub

    Private Sub BtnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnClose.Click
        ' Closes the form that hosts the header, if there is one.
        If Me.FindForm IsNot Nothing Then Me.FindForm.Close()
    End Sub
#End Region

End Class

''' <summary>
''' Obrazek, nadpis a popis zahlavi: zaklad IxlezaCaption (zahlavi seznamu) a IxlezaCaptionForm
''' (zahlavi detailniho okna), ktere je kazdy rozmisti po svem.
''' </summary>
Public MustInherit Class IxlezaCaptionBase
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' IxlezaCaption's ApplyVisibility shows or hides these three controls through ViewImage and
    ''' ViewCaption.
    ''' </summary>
    Friend WithEvents ImgCaption As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents LblCaption As Ixleza.Controls.ILabel
    Friend WithEvents LblDescription As Ixleza.Controls.ILabel

    Public Property AutoTranslate As Boolean = False

    ''' <summary>
    ''' Keeps no state of its own and reads and writes the label's text directly; Description and
    ''' Image below do the same with their controls.
    ''' </summary>
    Public Property Caption As String
        Get
            Return LblCaption.Text
        End Get
        Set(ByVal value As String)
            LblCaption.Text = value
        End Set
    End Property

    Public Property Description As String
        Get
            Return LblDescription.Text
        End Get
        Set(ByVal value As String)
            LblDescription.Text = value
        End Set
    End Property

    Public Property Image As System.Drawing.Image
        Get
            Return CType(ImgCaption.Image, System.Drawing.Image)
        End Get
        Set(ByVal value As System.Drawing.Image)
            ImgCaption.Image = value
        End Set
    End Property
End Class
