' Wraps a grid whose data always comes from one DataSet kept in iDataSet. LoadData and the
' LoadDataAsync variants pass the SQL to LoadQuery, or to LoadDataAsyncMultiBand for two levels;
' these fill the set, optionally page it with ROW_NUMBER and hand it to BindLoaded. BindLoaded
' binds, recomputes summaries, restores the selection and updates the empty-list panel and pager,
' in that order. The last query, count query and key column are remembered, so the paging buttons
' and RefreshRows can query again without the caller. Selection helpers read IDs from grid cells
' and fall back to the active row when nothing is selected.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Seznamová mřížka IxleZy. Nad mřížkou z Ixleza.Controls načítá SQL nebo data, která jí volající
''' předá, stránkuje je (Pager, PagerEnabled), přidává součty (SummariesAdd), hlásí průběh načítání
''' (ProgressIndicator, OnAsyncLoadStart/End) a vrací ID vybraných řádků.
''' </summary>
Public Class IxleZaGrid
    Inherits Ixleza.Controls.IGrid

#Region "Události"
    Public Event OnSelectionChange()
    Public Event OnEdit()
    Public Event OnDelete()
    Public Event OnAddClick()
    Public Event OnAsyncLoadStart()
    Public Event OnAsyncLoadEnd()
    ''' <summary>Data jsou načtena, ale ještě nejsou navázána na mřížku; volající je může upravit.</summary>
    Public Event OnAsyncDataLoaded(ByRef d As DataSet)
    Public Event OnPageCountChanged(ByVal Pages As Integer)
    ''' <summary>Data jsou navázána nebo změněna (pro stavový pruh AXGridInfo).</summary>
    Friend Event DataBound()
#End Region

#Region "Výčty a pomocné třídy"
    ''' <summary>Jak mřížka ukazuje, že načítá data.</summary>
    Public Enum ProgressIndicatorType
        ''' <summary>
        ''' Only None, Standard, ProgressBar and Marquee are distinct values; every other name is an
        ''' alias. ShowProgress shows nothing for None, the bottom bar for ProgressBar and Marquee,
        ''' and a wait cursor for all the rest.
        ''' </summary>
        None = 0
        Standard = 1
        ProgressBar = 2
        Marquee = 3
        Aero = Standard
        Animated = Standard
        AnimatedGif = Standard
        Animation = Standard
        Annimate = Standard
        ApplicationStarting = Standard
        AsteriskWhenSelect = Standard
        BackgroundCircle = Standard
        BandedProgressBar = ProgressBar
        Bar = ProgressBar
        Bar_Wave = Marquee
        BarSlider = Marquee
        Basic = Standard
        BlackWait = Standard
        Blank = None
        Blue = Standard
        Border = Standard
        BorderColor = Standard
        BottomBorder = Standard
        Bullet = Standard
        Cell = Standard
        Chasing = Marquee
        Choice = Standard
        Circle = Standard
        CirclebarIndicator = ProgressBar
        Circular = Standard
        Clasic = Standard
        Classic = Standard
        Clock = Standard
        Clock24 = Standard
        ColorChange = Standard
        Coloring = Standard
        ColumnHeader = Standard
        Combo = Standard
        ComboBox = Standard
        Cyclic = Marquee
        Data = ProgressBar
        DataBasedProgresses = ProgressBar
        DataLoader = ProgressBar
        DataSet = ProgressBar
        DataStreamerIcon = ProgressBar
        [Default] = Standard
        Desetinkova = Standard
        DialogBox = Standard
        Disk = Standard
        Donuts = Standard
        Dots = Standard
        dxProgress = ProgressBar
        EllipticalProgress = ProgressBar
        EndOfScrolling = Standard
        EntireGrid = Standard
        Exact = Standard
        Exclamation = Standard
        Explorer = Standard
        Fader = Standard
        Fast = Standard
        FillColumn = Standard
        Filled = Standard
        Font = Standard
        Footer = Standard
        Form = Standard
        Full = Standard
        FullGrid = Standard
        GalleryImage = Standard
        Glob = Standard
        Global_ = Standard
        Granular = ProgressBar
        GridWaitCursor = Standard
        Hide = None
        Horizontal = Standard
        HourGlass = Standard
        Ico = Standard
        Icon = Standard
        IconAndText = Standard
        icoTopDown = Standard
        Image = Standard
        ImageSpin = Standard
        Indeterminate = Marquee
        Infragistics = Standard
        InfragisticsAnimation = Standard
        IxlezaBar = ProgressBar
        Label = Standard
        LedTripleLight = Standard
        Line = Standard
        ListProgressBar = ProgressBar
        Load = Standard
        LoadIcon = Standard
        Loading = Standard
        LoadingRows = ProgressBar
        [Loop] = Marquee
        MainForm = Standard
        MarqueeProgressBar = Marquee
        MarqueProgressBar = Marquee
        MouseImage = Standard
        Never = None
        [New] = Standard
        nGridLun = Standard
        NoIndicator = None
        NoProgress = None
        Normal = Standard
        [Nothing] = None
        OneBar = ProgressBar
        OneDimensional = Standard
        onExcute = Standard
        OnlyGrid = Standard
        OperationProgressbar = ProgressBar
        Pager = ProgressBar
        Paging = ProgressBar
        Panel = Standard
        Percentage = ProgressBar
        Percenttage = ProgressBar
        PIContinuous = Marquee
        PictureBox = Standard
        PleaseWait = Standard
        ProgresBarOnBackground = ProgressBar
        Progress = ProgressBar
        ProgressBar_BottomLeft = ProgressBar
        ProgressIndicator = ProgressBar
        progressTypeMovingBlocks = Marquee
        RecordsCountUpdate = ProgressBar
        Reset = None
        RollingSprocket = Standard
        Rotation = Standard
        Rotator = Standard
        Row = Standard
        RowIndicator = Standard
        RowLayout = Standard
        RowNumber = Standard
        Sand = Standard
        Search = Standard
        SearchBox = Standard
        Showing_legend = Standard
        Simple = Standard
        SimpleBar = ProgressBar
        SimpleProgress = ProgressBar
        SimpleStatus = Standard
        Snake = Marquee
        Spin = Standard
        Spining = Standard
        Spinner = Standard
        SpinningWheel = Standard
        SpinWheel = Standard
        Splash = Standard
        SplashScreen = Standard
        SplashSuspend = None
        Squiggle = Standard
        StandardHourGlass = Standard
        StandardProgressIndicator = ProgressBar
        Standart = Standard
        StaticText = Standard
        StatusBar = ProgressBar
        StatusLabel = Standard
        StatusMessage = Standard
        StatusText = Standard
        StylovaSipka = Standard
        Suspend = None
        Swirl = Standard
        Tabulka_Sipka = Standard
        Text = Standard
        TextOnly = Standard
        Ticks = Standard
        Timer = Standard
        ToolStrip = Standard
        Traffic = Standard
        Transparent = None
        Transparentni = None
        Triangle = Standard
        TskWs_Default = Standard
        Ultra = Standard
        UltraProgressBar = ProgressBar
        Update = Standard
        UpdatingStatus = Standard
        UseDefault = Standard
        User = Standard
        UseString = Standard
        Velke = Standard
        Visual = Standard
        VisualFoxPro = Standard
        Volume = Standard
        Wait = Standard
        WaitCursor = Standard
        Waiting = Standard
        Warning = Standard
        Watch = Standard
        Windows = Standard
        WinImporting = Standard
        WinOS_Left = Standard
        Yesno = Standard
        Zoom = Standard
    End Enum

    ''' <summary>
    ''' Nastavení stránkování: velikost stránky, aktuální stránka (od 1), počet řádků celého dotazu,
    ''' sloupec pro řazení stránek a sloupec pro počítání řádků.
    ''' </summary>
    <TypeConverter(GetType(ExpandableObjectConverter))> _
    Public Class PagingInfo
        ''' <summary>
        ''' The default of 10000 rows per page matches DefaultPageSize, which LoadQuery restores
        ''' whenever PageSize is zero or negative.
        ''' </summary>
        Public Property PageSize As Integer = 10000
        Public Property CurrentPageIndex As Integer = 1
        Public Property Rows As Integer = 0
        Public Property ColumnSortOver As String = ""
        Public Property ColumnForCount As String = "ID"
        Public ReadOnly Property PageCount As Integer
            Get
                ' Rows divided by PageSize is a floating division, so Ceiling rounds partial pages
                ' up: 25 rows at 10 per page give 3 pages. At least one page is always reported,
                ' so 0 rows still give 1.
                If PageSize <= 0 Then Return 1
                Return Math.Max(1, CInt(Math.Ceiling(Rows / PageSize)))
            End Get
        End Property
    End Class

    ''' <summary>Součet přidaný metodou SummariesAdd.</summary>
    Public Class SummaryField
        ''' <summary>
        ''' Six distinct formats; the remaining names are aliases, so FormatString treats, for
        ''' example, Kc and Price as Currency and Quantity as Decimal3.
        ''' </summary>
        Public Enum SummaryFormat
            NoFormat = 0
            Number = 1
            Currency = 2
            NoDecimals = 3
            Decimal3 = 4
            Percent = 5
            AllwaysNuls2 = Number
            BezeDes0 = NoDecimals
            Bold = Number
            bz_Kod = NoFormat
            Celkova_castka = Currency
            Cena = Currency
            Cislo = Number
            Co = NoFormat
            CommonNumeric = Number
            Count = NoDecimals
            CurrenyAllHalf = Currency
            CZK = Currency
            Decimalne = Number
            [Default] = Number
            dot2 = Number
            Format_2 = Number
            Format_Currency = Currency
            Format_ThousSeparator = Number
            Format_ZM = Currency
            Formatted = Number
            FormattedNumber0Dec = NoDecimals
            [Integer] = NoDecimals
            Kc = Currency
            Mena = Currency
            MnozstvíSummary = Decimal3
            Money = Currency
            Number2Dec = Number
            NumberColumnFormat = Number
            NumberFormat = Number
            NumberFormatol = Number
            Numeric = Number
            Numeric_With_Group_0 = NoDecimals
            NumericDestinyNoDecimal = NoDecimals
            NumericSpaces = Number
            PenezeDefault = Currency
            Plus_0_Decimals = NoDecimals
            Pocet = NoDecimals
            Price = Currency
            PriceDecimal2 = Currency
            Quantity = Decimal3
            SecondType = NoFormat
            Standard = Number
            Sum = Number
            SumFormated = Number
            Users = NoDecimals
            WithCurrencyFormat = Currency
            WithQuantityFormat = Decimal3
            ZakladniMena = Currency
            ZARADIT = NoFormat
            Float = Number
        End Enum
        Public Property SummaryType As SummaryType = SummaryType.Sum
        Public Property ColumnKey As String = ""
        Public Property Format As SummaryFormat = SummaryFormat.Number
        ''' <summary>Hodnota součtu spočtená z načtených dat.</summary>
        Public Property Value As Object = Nothing

        ''' <summary>Formát .NET, kterým se součet zobrazuje.</summary>
        Public ReadOnly Property FormatString As String
            Get
                ' Number and all its aliases fall to the Else branch with two decimals; the spaces
                ' in the patterns are literal characters inside the number.
                Select Case Format
                    Case SummaryFormat.NoFormat : Return "{0}"
                    Case SummaryFormat.Currency : Return "{0:# ### ##0.00} Kč"
                    Case SummaryFormat.NoDecimals : Return "{0:# ### ##0}"
                    Case SummaryFormat.Decimal3 : Return "{0:# ### ##0.000}"
                    Case SummaryFormat.Percent : Return "{0:0.00} %"
                    Case Else : Return "{0:# ### ##0.00}"
                End Select
            End Get
        End Property

        Public ReadOnly Property Text As String
            Get
                If Value Is Nothing OrElse IsDBNull(Value) Then Return ""
                ' Trim removes the blanks that the literal spaces in the pattern can leave around
                ' shorter numbers.
                Return String.Format(FormatString, Value).Trim
            End Get
        End Property

        ''' <summary>Spočte součet nad tabulkou (Sum, Count, Average, Minimum, Maximum).</summary>
        Friend Sub Compute(ByVal Table As DataTable)
            ' Value is reset first, so a missing table or column, or a failed aggregate, leaves
            ' Text empty instead of showing an old total.
            Value = Nothing
            If Table Is Nothing OrElse Not Table.Columns.Contains(ColumnKey) Then Exit Sub
            Dim Agg As String
            Select Case SummaryType
                Case SummaryType.Count : Agg = "COUNT"
                Case SummaryType.Average : Agg = "AVG"
                Case SummaryType.Minimum : Agg = "MIN"
                Case SummaryType.Maximum : Agg = "MAX"
                Case Else : Agg = "SUM"
            End Select
            Try
                ' Builds a DataTable.Compute aggregate such as SUM([Cena]) with no filter. A
                ' column of a type the aggregate cannot handle throws and is caught below; an
                ' empty table yields DBNull, which Text also shows as "".
                Value = Table.Compute(Agg & "([" & ColumnKey & "])", "")
            Catch
                Value = Nothing
            End Try
        End Sub
    End Class
#End Region

#Region "Vlastnosti"
    ''' <summary>Data načtená posledním dotazem.</summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property iDataSet As DataSet
    ''' <summary>
    ''' Adapters of the last load; iAdapter2 is set only by the two-level load.
    ''' </summary>
    Public Property iAdapter1 As SqlDataAdapter
    Public Property iAdapter2 As SqlDataAdapter
    Public Property iQryLevel1 As String = ""
    Public Property iQryLevel2 As String = ""
    Public Property iQryFind As String = ""
    Public Property iParentColumn As String = ""
    Public Property iChildColumn As String = ""
    ''' <summary>
    ''' In seconds; applied to every query this class builds, including the count and column probes.
    ''' </summary>
    Public Property CommandTimeout As Integer = 600
    ''' <summary>Po novém načtení se znovu vyberou řádky se stejnými ID.</summary>
    Public Property HoldSelection As Boolean = True
    ''' <summary>Načítání je pozastaveno; LoadData nic nenačte.</summary>
    Public Property IsSuspended As Boolean = False
    ''' <summary>Po načtení jsou sloupce mřížky pro uživatele jen pro čtení.</summary>
    Public Property SetDataReadOnly As Boolean = True
    Public Property ProgressIndicator As ProgressIndicatorType = ProgressIndicatorType.Standard

    Public Property ApprovingAutoCheck As Boolean = False
    Public Property ApprovingFieldDocument As String = ""
    Public Property ApprovingFieldIndicator As String = ""
    Public Property ApprovingVisibleFields As New List(Of String)

    Public Property RowIndicatorEnabled As Boolean = False
    Public Property RowIndicatorFieldData As String = ""
    Public Property RowIndicatorCondition_Black As Integer = -1
    Public Property RowIndicatorCondition_Blue As Integer = -1
    Public Property RowIndicatorCondition_BlueDark As Integer = -1
    Public Property RowIndicatorCondition_BlueLight As Integer = -1
    Public Property RowIndicatorCondition_Gray As Integer = -1
    Public Property RowIndicatorCondition_GrayDark As Integer = -1
    Public Property RowIndicatorCondition_GrayLight As Integer = -1
    Public Property RowIndicatorCondition_Green As Integer = -1
    Public Property RowIndicatorCondition_GreenLight As Integer = -1
    Public Property RowIndicatorCondition_Red As Integer = -1
    Public Property RowIndicatorCondition_RedCrimson As Integer = -1
    Public Property RowIndicatorCondition_RedDark As Integer = -1
    Public Property RowIndicatorCondition_RedLight As Integer = -1
    Public Property RowIndicatorCondition_White As Integer = -1
    Public Property RowIndicatorCondition_Yelow As Integer = -1
    Public Property RowIndicatorCondition_YelowDark As Integer = -1
    Public Property RowIndicatorCondition_YelowLight As Integer = -1

    ''' <summary>
    ''' Shared by LoadQuery, NextPage and PreviousPage; Rows is only updated while PagerEnabled is
    ''' True.
    ''' </summary>
    Public Property Pager As New PagingInfo
    Public Property PagerEnabled As Boolean = False
    Public Property DefaultPageSize As Integer = 10000

    Private iNoItemsLabel As String = "Žádné položky ke zobrazení"
    Public Property NoItemsLabel As String
        Get
            Return iNoItemsLabel
        End Get
        Set(ByVal value As String)
            iNoItemsLabel = value
            ' Updates the visible label at once, so the text can be changed while the panel is
            ' shown.
            InfoText.Text = value
        End Set
    End Property
    Public Property AddButtonText As String
        Get
            Return InfoAddButton.Text
        End Get
        Set(ByVal value As String)
            InfoAddButton.Text = value
        End Set
    End Property
    Private iViewAddButton As Boolean = False
    Public Property ViewAddButton As Boolean
        Get
            Return iViewAddButton
        End Get
        Set(ByVal value As Boolean)
            iViewAddButton = value
            InfoAddButton.Visible = value
        End Set
    End Property
    Public Property InfoPanelBackColor As Color
        Get
            Return InfoPanel.BackColor
        End Get
        Set(ByVal value As Color)
            InfoPanel.BackColor = value
        End Set
    End Property
    Public Property InfoPanelForeColor As Color
        Get
            Return InfoText.ForeColor
        End Get
        Set(ByVal value As Color)
            InfoText.ForeColor = value
        End Set
    End Property

    ''' <summary>Součty přidané metodou SummariesAdd.</summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property SummaryFields As New List(Of SummaryField)

    ''' <summary>Dotaz posledního načtení (bez stránkování).</summary>
    <Browsable(False)> _
    Public ReadOnly Property LastQuery As String
        Get
            Return iLastQuery
        End Get
    End Property
#End Region

#Region "Konstruktor"
    ''' <summary>
    ''' These controls are created here and added over the inherited grid; InfoPanel is brought to
    ''' the front whenever UpdateInfoPanel shows it.
    ''' </summary>
    Private WithEvents InfoPanel As New Panel
    Private InfoText As New Label
    Private WithEvents InfoAddButton As New Button
    Private WithEvents PagerPanel As New Panel
    Private WithEvents PagerPrev As New Button
    Private WithEvents PagerNext As New Button
    Private PagerLabel As New Label
    Private LoadProgress As New ProgressBar
    ''' <summary>
    ''' Remembered between loads so ReloadPage and RefreshRows can query again with the same SQL and
    ''' key column.
    ''' </summary>
    Private iLastQuery As String = ""
    Private iLastKeyColumn As String = "ID"

    Public Sub New()
        MyBase.New()
        InfoPanel.Dock = DockStyle.Fill
        InfoPanel.BackColor = Color.WhiteSmoke
        InfoPanel.Visible = False
        InfoText.Dock = DockStyle.Fill
        InfoText.TextAlign = ContentAlignment.MiddleCenter
        InfoText.ForeColor = Color.DimGray
        InfoText.Text = iNoItemsLabel
        InfoAddButton.Text = "Nová položka"
        InfoAddButton.Dock = DockStyle.Bottom
        InfoAddButton.Visible = False
        InfoPanel.Controls.Add(InfoText)
        InfoPanel.Controls.Add(InfoAddButton)

        PagerPanel.Dock = DockStyle.Bottom
        PagerPanel.Height = 24
        PagerPanel.Visible = False
        PagerPrev.Text = "<"
        PagerPrev.Width = 30
        PagerPrev.Dock = DockStyle.Left
        PagerNext.Text = ">"
        PagerNext.Width = 30
        PagerNext.Dock = DockStyle.Right
        PagerLabel.Dock = DockStyle.Fill
        PagerLabel.TextAlign = ContentAlignment.MiddleCenter
        PagerPanel.Controls.Add(PagerLabel)
        PagerPanel.Controls.Add(PagerPrev)
        PagerPanel.Controls.Add(PagerNext)

        LoadProgress.Dock = DockStyle.Bottom
        LoadProgress.Height = 8
        LoadProgress.Visible = False

        Me.Controls.Add(InfoPanel)
        Me.Controls.Add(PagerPanel)
        Me.Controls.Add(LoadProgress)
    End Sub
#End Region

#Region "Načítání dat"
    ''' <summary>
    ''' Načte dotaz do mřížky. Je-li zapnuto stránkování, načte jen aktuální stránku
    ''' (Pager.CurrentPageIndex) a spočte počet řádků celého dotazu.
    ''' </summary>
    ''' <param name="SQL">Úplný SELECT.</param>
    ''' <param name="KeepSelection">Po načtení znovu vybere řádky se stejnými ID.</param>
    Public Sub LoadData(ByVal SQL As String, Optional ByVal KeepSelection As Boolean = True)
        ' Always uses ID as the key column for keeping the selection and for RefreshRows.
        LoadQuery(SQL, "", KeepSelection, "ID")
    End Sub

    ''' <summary>
    ''' Načte dotaz a ohlásí začátek a konec načítání (OnAsyncLoadStart, OnAsyncDataLoaded,
    ''' OnAsyncLoadEnd). Sloupec KeyColumn nese ID řádku pro výběr a obnovu řádků.
    ''' </summary>
    Public Sub LoadDataAsync(ByVal SQL As String, Optional ByVal KeepSelection As Boolean = True, Optional ByVal ParentForm As Control = Nothing, Optional ByVal SortColumn As String = "", Optional ByVal KeyColumn As String = "ID")
        ' The load runs inside this call, on the calling thread; the events only bracket it, and
        ' Finally raises OnAsyncLoadEnd whatever LoadQuery does.
        RaiseEvent OnAsyncLoadStart()
        Try
            ' A non-empty SortColumn is stored in Pager and stays in effect for later loads until
            ' replaced.
            If SortColumn <> "" Then Pager.ColumnSortOver = SortColumn
            ' An empty KeyColumn falls back to ID.
            LoadQuery(SQL, "", KeepSelection, IIf(KeyColumn = "", "ID", KeyColumn).ToString)
        Finally
            RaiseEvent OnAsyncLoadEnd()
        End Try
    End Sub

    ''' <summary>Jako LoadDataAsync, jen pro stránkování a počet řádků slouží dotaz CountSQL.</summary>
    Public Sub LoadDataAsyncCustom(ByVal SQL As String, ByVal CountSQL As String, Optional ByVal KeepSelection As Boolean = True, Optional ByVal ParentForm As Control = Nothing, Optional ByVal SortColumn As String = "", Optional ByVal KeyColumn As String = "ID")
        RaiseEvent OnAsyncLoadStart()
        Try
            If SortColumn <> "" Then Pager.ColumnSortOver = SortColumn
            ' CountSQL is kept by LoadQuery, so page changes count with it too.
            LoadQuery(SQL, CountSQL, KeepSelection, IIf(KeyColumn = "", "ID", KeyColumn).ToString)
        Finally
            RaiseEvent OnAsyncLoadEnd()
        End Try
    End Sub

    ''' <summary>
    ''' Načte dvě úrovně: SQL1 jako nadřízené řádky, SQL2 jako podřízené, svázané sloupci
    ''' ParentColumn (v SQL1) a ChildColumn (v SQL2).
    ''' </summary>
    Public Sub LoadDataAsyncMultiBand(ByVal SQL1 As String, ByVal SQL2 As String, ByVal ParentColumn As String, ByVal ChildColumn As String, Optional ByVal KeepSelection As Boolean = True, Optional ByVal ParentForm As Control = Nothing)
        RaiseEvent OnAsyncLoadStart()
        ' Previous selection is captured before the new data replaces the bound rows.
        Dim Selection As List(Of Integer) = Nothing
        Try
            ShowProgress(True)
            If KeepSelection AndAlso HoldSelection Then Selection = SelectedIDs()
            iQryLevel1 = SQL1
            iQryLevel2 = SQL2
            iParentColumn = ParentColumn
            iChildColumn = ChildColumn
            iLastQuery = SQL1
            ' From now on RefreshRows and selection restore use the parent column as the row key.
            iLastKeyColumn = ParentColumn
            Dim ds As New DataSet
            iAdapter1 = NewAdapter(SQL1)
            iAdapter1.Fill(ds, "Tbl")
            iAdapter2 = NewAdapter(SQL2)
            iAdapter2.Fill(ds, "Tbl2")
            ' The adapters are closed right after filling; the DataSet keeps the rows.
            Core.NETCore.Database.Close(iAdapter1)
            Core.NETCore.Database.Close(iAdapter2)
            ' Podřízené řádky bez nadřízeného nejsou chybou, proto bez omezení (constraint).
            ds.Relations.Add("Band 1", ds.Tables("Tbl").Columns(ParentColumn), ds.Tables("Tbl2").Columns(ChildColumn), False)
            BindLoaded(ds, Selection)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            ShowProgress(False)
            RaiseEvent OnAsyncLoadEnd()
        End Try
    End Sub

    ''' <summary>Načte další stránku, je-li nějaká.</summary>
    Public Sub NextPage()
        ' Uses the page count from the last count query; nothing happens on the last page.
        If Pager.CurrentPageIndex < Pager.PageCount Then
            Pager.CurrentPageIndex += 1
            ReloadPage()
        End If
    End Sub

    ''' <summary>Načte předchozí stránku, je-li nějaká.</summary>
    Public Sub PreviousPage()
        If Pager.CurrentPageIndex > 1 Then
            Pager.CurrentPageIndex -= 1
            ReloadPage()
        End If
    End Sub

    Private iLastCountQuery As String = ""
    Private Sub ReloadPage()
        ' SamePageQuery True keeps the page index that NextPage or PreviousPage just set, and
        ' KeepSelection False drops the selection because the rows are different.
        If iLastQuery <> "" Then LoadQuery(iLastQuery, iLastCountQuery, False, iLastKeyColumn, True)
    End Sub

    Private Function NewAdapter(ByVal SQL As String) As SqlDataAdapter
        Dim Adapter As New SqlDataAdapter(SQL, Core.NETCore.Database.Connection)
        Adapter.SelectCommand.CommandTimeout = CommandTimeout
        Return Adapter
    End Function

    Private Sub LoadQuery(ByVal SQL As String, ByVal CountSQL As String, ByVal KeepSelection As Boolean, ByVal KeyColumn As String, Optional ByVal SamePageQuery As Boolean = False)
        Dim Selection As List(Of Integer) = Nothing
        ' Exits before any change, so a suspended grid keeps its current data and remembered
        ' query.
        If IsSuspended Then Exit Sub
        Try
            ShowProgress(True)
            If KeepSelection AndAlso HoldSelection Then Selection = SelectedIDs(KeyColumn)
            ' A different SQL starts again at page 1; reloading the same SQL keeps the current
            ' page.
            If Not SamePageQuery AndAlso SQL <> iLastQuery Then Pager.CurrentPageIndex = 1
            iLastQuery = SQL
            iLastCountQuery = CountSQL
            iLastKeyColumn = KeyColumn
            iQryLevel1 = SQL
            Dim ds As New DataSet
            If PagerEnabled Then
                ' A zero or negative page size would make PageCount 1 and load nothing, so it is
                ' replaced first.
                If Pager.PageSize <= 0 Then Pager.PageSize = DefaultPageSize
                Dim OldPages As Integer = Pager.PageCount
                ' Počet řádků celého dotazu určuje počet stránek.
                Dim CountCmd As New SqlCommand("SELECT COUNT(*) FROM (" & IIf(CountSQL = "", SQL, CountSQL).ToString & ") DTBLCOUNT", Core.NETCore.Database.Connection)
                CountCmd.CommandTimeout = CommandTimeout
                Pager.Rows = CInt(CountCmd.ExecuteScalar())
                Core.NETCore.Database.Close(CountCmd)
                ' The page index is clamped to 1..PageCount, so a page beyond the end after rows
                ' were deleted loads the last page instead.
                If Pager.CurrentPageIndex > Pager.PageCount Then Pager.CurrentPageIndex = Pager.PageCount
                If Pager.CurrentPageIndex < 1 Then Pager.CurrentPageIndex = 1
                ' Rows are numbered by ColumnSortOver when set, otherwise by the key column.
                Dim SortColumn As String = IIf(Pager.ColumnSortOver = "", KeyColumn, Pager.ColumnSortOver).ToString
                ' Řadicí sloupec z designeru, který dotaz nevrací (022 frmVazaneProduktyPrehled), nahradí klíč.
                If Pager.ColumnSortOver <> "" AndAlso Not SloupceDotazu(SQL).Contains(SortColumn, StringComparer.OrdinalIgnoreCase) Then SortColumn = KeyColumn
                ' Řádky se očíslují podle řadicího sloupce a načte se jen rozsah aktuální stránky;
                ' pomocný sloupec s číslem řádku se z výsledku odebere.
                iAdapter1 = NewAdapter("SELECT * FROM (SELECT DTBLPAGE.*, ROW_NUMBER() OVER (ORDER BY [" & SortColumn & "]) AS IxlRadekStranky FROM (" & SQL & ") DTBLPAGE) DTBLROWS WHERE IxlRadekStranky > @Od AND IxlRadekStranky <= @Do ORDER BY IxlRadekStranky")
                ' Bounds are exclusive below and inclusive above: page 3 with 100 rows per page
                ' loads row numbers 201 to 300.
                iAdapter1.SelectCommand.Parameters.AddWithValue("@Od", (Pager.CurrentPageIndex - 1) * Pager.PageSize)
                iAdapter1.SelectCommand.Parameters.AddWithValue("@Do", Pager.CurrentPageIndex * Pager.PageSize)
                iAdapter1.Fill(ds, "Tbl")
                ' The helper column is dropped before binding, so the grid shows only the query's
                ' own columns.
                ds.Tables("Tbl").Columns.Remove("IxlRadekStranky")
                ' OldPages was read before Rows changed, so the event fires only when this count
                ' changed the number of pages.
                If OldPages <> Pager.PageCount Then RaiseEvent OnPageCountChanged(Pager.PageCount)
            Else
                iAdapter1 = NewAdapter(SQL)
                iAdapter1.Fill(ds, "Tbl")
            End If
            Core.NETCore.Database.Close(iAdapter1)
            BindLoaded(ds, Selection)
        Catch ex As Exception
            ' Errors are reported and the previous binding stays, since BindLoaded is not reached.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            ShowProgress(False)
        End Try
    End Sub

    ''' <summary>Nazvy sloupcu, ktere dotaz SQL vraci.</summary>
    Private Function SloupceDotazu(ByVal SQL As String) As List(Of String)
        ' TOP 0 returns the result schema with no rows, so only the column names are read.
        Dim cm As New SqlCommand("SELECT TOP 0 * FROM (" & SQL & ") DTBLCOLS", Core.NETCore.Database.Connection)
        cm.CommandTimeout = CommandTimeout
        Dim rd As SqlDataReader = cm.ExecuteReader
        Try
            Return Enumerable.Range(0, rd.FieldCount).Select(Function(i) rd.GetName(i)).ToList
        Finally
            Core.NETCore.Database.Close(rd, cm)
        End Try
    End Function

    Private Sub BindLoaded(ByVal ds As DataSet, ByVal Selection As List(Of Integer))
        ' The event comes before iDataSet is set, so a handler's change or replacement is what
        ' gets stored and bound.
        RaiseEvent OnAsyncDataLoaded(ds)
        iDataSet = ds
        ' InitializeRow, raised while binding, may still fill the rows' display columns.
        iBindingLoaded = True
        Try
            ' Binds the first table; in the two-level load that is Tbl, and the relation brings
            ' Tbl2 in as the child band.
            Me.SetDataBinding(ds, ds.Tables(0).TableName)
        Finally
            iBindingLoaded = False
        End Try
        ' Summaries, selection and the info panel run after binding because they read the bound
        ' bands and rows.
        RefreshSummaries()
        ' Restores by iLastKeyColumn, which LoadQuery or the two-level load set before calling
        ' here.
        If Selection IsNot Nothing AndAlso Selection.Count > 0 Then SelectIDs(Selection, iLastKeyColumn)
        UpdateInfoPanel()
        RaiseEvent DataBound()
    End Sub

    Private Sub ShowProgress(ByVal Visible As Boolean)
        Select Case ProgressIndicator
            Case ProgressIndicatorType.None
            Case ProgressIndicatorType.ProgressBar, ProgressIndicatorType.Marquee
                LoadProgress.Style = IIf(ProgressIndicator = ProgressIndicatorType.Marquee, ProgressBarStyle.Marquee, ProgressBarStyle.Continuous)
                LoadProgress.Visible = Visible
                If Visible Then LoadProgress.BringToFront()
            Case Else
                Me.Cursor = IIf(Visible, Cursors.WaitCursor, Cursors.Default)
        End Select
        ' DoEvents lets the indicator paint before the query blocks the calling thread.
        If Visible Then Application.DoEvents()
    End Sub

    ''' <summary>Ukáže informační panel, je-li mřížka prázdná, a ovládání stránek.</summary>
    Private Sub UpdateInfoPanel()
        ' The panel covers the grid only when no rows are bound.
        InfoPanel.Visible = (Me.Rows.Count = 0)
        If InfoPanel.Visible Then InfoPanel.BringToFront()
        ' Paging controls appear only when there is more than one page; the label reads, for
        ' example, "2 / 5  (437)".
        PagerPanel.Visible = PagerEnabled AndAlso Pager.PageCount > 1
        PagerLabel.Text = Pager.CurrentPageIndex & " / " & Pager.PageCount & "  (" & Pager.Rows & ")"
    End Sub

    ''' <summary>Skryje informační panel (prázdný seznam); s True jej znovu vyhodnotí.</summary>
    Public Sub ResetInfoPanel(Optional ByVal Show As Boolean = False)
        ' Without Show the panel is hidden even if the list is empty, until the next load or
        ' refresh re-evaluates it.
        If Show Then
            UpdateInfoPanel()
        Else
            InfoPanel.Visible = False
        End If
    End Sub

    Private Sub InfoAddButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles InfoAddButton.Click
        RaiseEvent OnAddClick()
    End Sub
    Private Sub PagerPrev_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PagerPrev.Click
        PreviousPage()
    End Sub
    Private Sub PagerNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PagerNext.Click
        NextPage()
    End Sub
#End Region

#Region "Obnova řádků"
    ''' <summary>
    ''' Znovu načte řádek s daným ID z posledního dotazu: změněný přepíše, nový přidá, zmizelý
    ''' odebere.
    ''' </summary>
    Public Sub RefreshRows(ByVal ID As Integer, Optional ByVal Mode As IxlezaGridAsyncUpdater.RowRefreshMode = IxlezaGridAsyncUpdater.RowRefreshMode.Data, Optional ByVal SelectRow As Boolean = True)
        ' Needs a remembered query and bound data whose first table has the key column; otherwise
        ' nothing happens.
        If iLastQuery = "" OrElse iDataSet Is Nothing OrElse iDataSet.Tables.Count = 0 Then Exit Sub
        Dim Table As DataTable = iDataSet.Tables(0)
        If Not Table.Columns.Contains(iLastKeyColumn) Then Exit Sub
        Try
            Dim Fresh As New DataTable
            ' Dotaz, ktery je jedinym SELECT, se omezi na radek; davku prikazu (DECLARE ... SELECT)
            ' nelze vnorit, ta se nacte cela a ponecha se jen radek s ID.
            Dim Vnorit As Boolean = iLastQuery.TrimStart.StartsWith("SELECT", StringComparison.OrdinalIgnoreCase)
            Dim Adapter As SqlDataAdapter = NewAdapter(If(Vnorit, "SELECT * FROM (" & iLastQuery & ") DTBLROW WHERE [" & iLastKeyColumn & "] = @ID", iLastQuery))
            If Vnorit Then Adapter.SelectCommand.Parameters.AddWithValue("@ID", ID)
            Adapter.Fill(Fresh)
            Core.NETCore.Database.Close(Adapter)
            ' Select() returns an array, so rows can be removed from Fresh while looping; this
            ' filter trims a fully loaded batch down to the rows with the ID.
            For Each r As DataRow In Fresh.Select()
                If Val(r(iLastKeyColumn) & "") <> ID Then Fresh.Rows.Remove(r)
            Next
            Dim Existing As DataRow = Nothing
            For Each r As DataRow In Table.Rows
                ' Rows already marked deleted are skipped, so a deleted row is not written into
                ' again.
                If r.RowState <> DataRowState.Deleted AndAlso Val(r(iLastKeyColumn) & "") = ID Then Existing = r : Exit For
            Next
            Dim ReadOnlyCols As New List(Of DataColumn)
            For Each c As DataColumn In Table.Columns
                ' Writing a read-only DataColumn throws, so such columns are unlocked for the
                ' update and locked again afterwards.
                If c.ReadOnly Then ReadOnlyCols.Add(c) : c.ReadOnly = False
            Next
            ' The query no longer returns the row, so it leaves the grid; otherwise the row is
            ' added when missing and its values overwritten.
            If Fresh.Rows.Count = 0 Then
                If Existing IsNot Nothing Then Table.Rows.Remove(Existing)
            Else
                If Existing Is Nothing Then Existing = Table.NewRow : Table.Rows.Add(Existing)
                For Each c As DataColumn In Fresh.Columns
                    ' Only the first fresh row is copied, and only columns present in both tables.
                    If Table.Columns.Contains(c.ColumnName) Then Existing(c.ColumnName) = Fresh.Rows(0)(c.ColumnName)
                Next
            End If
            ' Marks the changes as accepted, so the table keeps no pending edits from this
            ' refresh.
            Table.AcceptChanges()
            For Each c As DataColumn In ReadOnlyCols
                c.ReadOnly = True
            Next
            RefreshSummaries()
            If SelectRow And Fresh.Rows.Count > 0 Then SelectIDs(New List(Of Integer)({ID}), iLastKeyColumn)
            UpdateInfoPanel()
            RaiseEvent DataBound()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>Znovu načte všechny vybrané řádky.</summary>
    Public Sub RefreshRowsSelected(Optional ByVal Mode As IxlezaGridAsyncUpdater.RowRefreshMode = IxlezaGridAsyncUpdater.RowRefreshMode.Data)
        ' The ID list is read once before the loop. Each RefreshRows call reselects only its own
        ' row, so afterwards just the last refreshed row is selected.
        For Each ID As Integer In SelectedIDs(iLastKeyColumn)
            RefreshRows(ID, Mode, True)
        Next
    End Sub

#End Region

#Region "Součty"
    ''' <summary>Přidá součet sloupce do zápatí mřížky.</summary>
    Public Sub SummariesAdd(ByVal Type As SummaryType, ByVal ColumnKey As String, Optional ByVal Format As SummaryField.SummaryFormat = SummaryField.SummaryFormat.Number)
        For Each f As SummaryField In SummaryFields
            ' A column and summary type pair already present only gets the new format; duplicates
            ' are never added.
            If f.ColumnKey = ColumnKey AndAlso f.SummaryType = Type Then f.Format = Format : RefreshSummaries() : Exit Sub
        Next
        SummaryFields.Add(New SummaryField With {.SummaryType = Type, .ColumnKey = ColumnKey, .Format = Format})
        RefreshSummaries()
    End Sub

    ''' <summary>Spočte součty znovu a zapíše je do zápatí mřížky.</summary>
    Public Sub RefreshSummaries()
        ' With no data, Compute clears each Value but the grid summaries are still set up for the
        ' bound band.
        Dim Table As DataTable = Nothing
        If iDataSet IsNot Nothing AndAlso iDataSet.Tables.Count > 0 Then Table = iDataSet.Tables(0)
        For Each f As SummaryField In SummaryFields
            f.Compute(Table)
            Try
                ' Each field is skipped if the grid has no band yet or the band lacks the column;
                ' any error for one field is ignored so the others are still processed.
                If Me.DisplayLayout.Bands.Count = 0 Then Continue For
                Dim Band As UltraGridBand = Me.DisplayLayout.Bands(0)
                If Not Band.Columns.Exists(f.ColumnKey) Then Continue For
                ' The key joins column and summary type, so several types can coexist on one
                ' column; the colored SummariesAdd overload builds the same key to find the
                ' summary.
                Dim Key As String = "SUM_" & f.ColumnKey & "_" & CInt(f.SummaryType)
                ' Součty pásma se volají pozdní vazbou, jak je mřížka nabízí (Exists, Add, Item).
                Dim Summaries As Object = Band.Summaries
                If Not Summaries.Exists(Key) Then
                    Summaries.Add(Key, f.SummaryType, Band.Columns(f.ColumnKey))
                End If
                Summaries(Key).DisplayFormat = f.FormatString
            Catch
            End Try
        Next
    End Sub
#End Region

#Region "Výběr"
    ''' <summary>ID (nebo jiný celočíselný sloupec) prvního vybraného řádku, jinak 0.</summary>
    Public ReadOnly Property SelectedID(Optional ByVal ColumnName As String = "ID") As Integer
        Get
            Dim Row As UltraGridRow = FirstSelectedRow()
            If Row Is Nothing Then Return 0
            ' Val parses the leading number of the cell text, so a missing column or empty cell
            ' gives 0.
            Return CInt(Val(CellValue(Row, ColumnName) & ""))
        End Get
    End Property

    ''' <summary>Hodnota sloupce prvního vybraného řádku jako text, jinak "".</summary>
    Public ReadOnly Property SelectedValue(ByVal ColumnName As String) As String
        Get
            Dim Row As UltraGridRow = FirstSelectedRow()
            If Row Is Nothing Then Return ""
            Return CellValue(Row, ColumnName) & ""
        End Get
    End Property

    ''' <summary>ID všech vybraných datových řádků.</summary>
    Public ReadOnly Property SelectedIDs() As List(Of Integer)
        Get
            ' Uses the ID column; for another key column call the overload with a name.
            Return SelectedIDs("ID")
        End Get
    End Property
    Public ReadOnly Property SelectedIDs(ByVal Index As Integer) As Integer
        Get
            ' Index must be below the count of selected IDs.
            Return SelectedIDs("ID")(Index)
        End Get
    End Property
    Public ReadOnly Property SelectedIDs(ByVal ColumnName As String) As List(Of Integer)
        Get
            Dim List As New List(Of Integer)
            For Each Row As UltraGridRow In Me.Selected.Rows
                If Row.IsDataRow Then
                    Dim v As Object = CellValue(Row, ColumnName)
                    ' Empty cells are skipped, so the list can be shorter than the selection.
                    If v IsNot Nothing AndAlso Not IsDBNull(v) Then List.Add(CInt(Val(v & "")))
                End If
            Next
            ' With no selected data row the active row counts as the selection, so a single
            ' focused row still yields its ID.
            If List.Count = 0 AndAlso Me.ActiveRow IsNot Nothing AndAlso Me.ActiveRow.IsDataRow Then
                Dim v As Object = CellValue(Me.ActiveRow, ColumnName)
                If v IsNot Nothing AndAlso Not IsDBNull(v) Then List.Add(CInt(Val(v & "")))
            End If
            Return List
        End Get
    End Property

    ''' <summary>ID všech načtených řádků.</summary>
    Public ReadOnly Property IDs() As List(Of Integer)
        Get
            Return IDs("ID")
        End Get
    End Property
    Public ReadOnly Property IDs(ByVal Index As Integer) As Integer
        Get
            Return IDs("ID")(Index)
        End Get
    End Property
    Public ReadOnly Property IDs(ByVal ColumnName As String) As List(Of Integer)
        Get
            Dim List As New List(Of Integer)
            ' Reads from the DataSet when it has the column, skipping deleted rows and empty
            ' values; otherwise it reads grid cells, where an empty value becomes 0.
            If iDataSet IsNot Nothing AndAlso iDataSet.Tables.Count > 0 AndAlso iDataSet.Tables(0).Columns.Contains(ColumnName) Then
                For Each r As DataRow In iDataSet.Tables(0).Rows
                    If r.RowState <> DataRowState.Deleted AndAlso Not IsDBNull(r(ColumnName)) Then List.Add(CInt(Val(r(ColumnName) & "")))
                Next
            Else
                For Each Row As UltraGridRow In Me.Rows
                    If Row.IsDataRow Then List.Add(CInt(Val(CellValue(Row, ColumnName) & "")))
                Next
            End If
            Return List
        End Get
    End Property

    Public Function GetIDs() As List(Of Integer)
        Return IDs("ID")
    End Function

    Private Function FirstSelectedRow() As UltraGridRow
        For Each Row As UltraGridRow In Me.Selected.Rows
            ' Only data rows count; group-by and other non-data rows are passed over.
            If Row.IsDataRow Then Return Row
        Next
        If Me.ActiveRow IsNot Nothing AndAlso Me.ActiveRow.IsDataRow Then Return Me.ActiveRow
        Return Nothing
    End Function

    Private Shared Function CellValue(ByVal Row As UltraGridRow, ByVal ColumnName As String) As Object
        ' Returns Nothing when the row's band lacks the column, so callers can read any column
        ' name without an exception.
        If Not Row.Band.Columns.Exists(ColumnName) Then Return Nothing
        Return Row.Cells(ColumnName).Value
    End Function

    ''' <summary>Vybere řádky s danými ID.</summary>
    Private Sub SelectIDs(ByVal List As List(Of Integer), ByVal ColumnName As String)
        ' Clears the selection first, so only the listed IDs end up selected.
        Me.Selected.Rows.Clear()
        For Each Row As UltraGridRow In Me.Rows
            If Row.IsDataRow AndAlso List.Contains(CInt(Val(CellValue(Row, ColumnName) & ""))) Then
                Row.Selected = True
                ' The active row moves to the first match unless it is already selected; later
                ' matches keep it.
                If Me.ActiveRow Is Nothing OrElse Not Me.ActiveRow.Selected Then Me.ActiveRow = Row
            End If
        Next
    End Sub
#End Region

#Region "Události mřížky"
    Private Sub Me_AfterSelectChange(ByVal sender As Object, ByVal e As AfterSelectChangeEventArgs) Handles Me.AfterSelectChange
        RaiseEvent OnSelectionChange()
    End Sub

    Private Sub Me_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs) Handles Me.DoubleClickRow
        ' Only data rows raise OnEdit, so double-clicking a non-data row does nothing.
        If e.Row IsNot Nothing AndAlso e.Row.IsDataRow Then RaiseEvent OnEdit()
    End Sub

    Private Sub Me_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter and Delete use FirstSelectedRow, so they also act on the active row when
                ' nothing is selected.
                If FirstSelectedRow() IsNot Nothing Then RaiseEvent OnEdit()
            Case Keys.Delete
                If FirstSelectedRow() IsNot Nothing Then RaiseEvent OnDelete()
        End Select
    End Sub

    ''' <summary>
    ''' S SetDataReadOnly jsou sloupce nactenych dat (LoadData) pro uzivatele jen pro cteni; kod formulare smi radky dal plnit
    ''' (022 frmUniPartsCatalog doplni ceny) a jeho InitializeLayout, volany po tomto, smi sloupce povolit.
    ''' </summary>
    Private iBindingLoaded As Boolean
    ''' <summary>
    ''' Sets NoEdit on every column of every band, but only while SetDataReadOnly is True and
    ''' BindLoaded is binding.
    ''' </summary>
    Private Sub Me_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles Me.InitializeLayout
        If Not SetDataReadOnly OrElse Not iBindingLoaded Then Return
        For Each b As UltraGridBand In e.Layout.Bands
            For Each c As UltraGridColumn In b.Columns
                c.CellActivation = Activation.NoEdit
            Next
        Next
    End Sub

    Private Sub Me_InitializeRow(ByVal sender As Object, ByVal e As InitializeRowEventArgs) Handles Me.InitializeRow
        ' Row colors need RowIndicatorEnabled and a field name; rows where the field is missing or
        ' empty keep their color.
        If Not RowIndicatorEnabled OrElse RowIndicatorFieldData = "" Then Exit Sub
        Dim v As Object = CellValue(e.Row, RowIndicatorFieldData)
        If v Is Nothing OrElse IsDBNull(v) Then Exit Sub
        ' Val turns the field text into a number, so a non-numeric value compares as 0.
        Dim c As Color = IndicatorColor(CInt(Val(v & "")))
        If Not c.IsEmpty Then e.Row.Appearance.ForeColor = c
    End Sub

    ''' <summary>Barva, jejíž podmínka RowIndicatorCondition_* se rovná hodnotě pole.</summary>
    Private Function IndicatorColor(ByVal Value As Integer) As Color
        ' Checks run in this order and the first match wins. All conditions default to -1, so a
        ' value of -1 turns Black; with RowIndicatorCondition_Red set to 3, a value of 3 turns
        ' Red.
        If Value = RowIndicatorCondition_Black Then Return Color.Black
        If Value = RowIndicatorCondition_Blue Then Return Color.Blue
        If Value = RowIndicatorCondition_BlueDark Then Return Color.DarkBlue
        If Value = RowIndicatorCondition_BlueLight Then Return Color.LightBlue
        If Value = RowIndicatorCondition_Gray Then Return Color.Gray
        If Value = RowIndicatorCondition_GrayDark Then Return Color.DimGray
        If Value = RowIndicatorCondition_GrayLight Then Return Color.LightGray
        If Value = RowIndicatorCondition_Green Then Return Color.Green
        If Value = RowIndicatorCondition_GreenLight Then Return Color.LightGreen
        If Value = RowIndicatorCondition_Red Then Return Color.Red
        If Value = RowIndicatorCondition_RedCrimson Then Return Color.Crimson
        If Value = RowIndicatorCondition_RedDark Then Return Color.DarkRed
        If Value = RowIndicatorCondition_RedLight Then Return Color.LightCoral
        If Value = RowIndicatorCondition_White Then Return Color.White
        If Value = RowIndicatorCondition_Yelow Then Return Color.Gold
        If Value = RowIndicatorCondition_YelowDark Then Return Color.DarkGoldenrod
        If Value = RowIndicatorCondition_YelowLight Then Return Color.LightYellow
        ' Color.Empty means no condition matched, and InitializeRow then leaves the row unchanged.
        Return Color.Empty
    End Function
#End Region

    ''' <summary>Nacte polozky SQL a pod ne podrizene polozky SQLChild (jejich ID_PolozkaZdroj = ID nadrizene).</summary>
    Public Sub LoadData(ByVal SQL As String, ByVal SQLChild As String)
        ' Parents are keyed by ID and children by ID_PolozkaZdroj; KeepSelection takes its default
        ' of True.
        LoadDataAsyncMultiBand(SQL, SQLChild, "ID", "ID_PolozkaZdroj")
    End Sub
    ''' <summary>Obnovi radky se vsemi danymi ID (jako RefreshRows pro kazde z nich).</summary>
    Public Sub RefreshRows(ByVal IDs As List(Of Integer), ByVal Mode As IxlezaGridAsyncUpdater.RowRefreshMode, ByVal SelectRow As Boolean)
        For Each ID As Integer In IDs
            RefreshRows(ID, Mode, SelectRow)
        Next
    End Sub


    ''' <summary>Prida soucet sloupce do zapati mrizky, psany barvou Barva.</summary>
    Public Sub SummariesAdd(ByVal Type As SummaryType, ByVal ColumnKey As String, ByVal Format As SummaryField.SummaryFormat, ByVal Barva As System.Drawing.Color)
        SummariesAdd(Type, ColumnKey, Format)
        Try
            ' Works only if SummariesAdd created the summary, which needs the first band to have
            ' the column; otherwise the color is silently skipped.
            Me.DisplayLayout.Bands(0).Summaries("SUM_" & ColumnKey & "_" & CInt(Type)).Appearance.ForeColor = Barva
        Catch
        End Try
    End Sub

    ''' <summary>Nacte dve urovne (SQL1 nadrizene, SQL2 podrizene radky) svazane sloupci ParentColumn a ChildColumn.</summary>
    Public Sub LoadData(ByVal SQL1 As String, ByVal SQL2 As String, ByVal ParentColumn As String, ByVal ChildColumn As String, ByVal KeepSelection As Boolean)
        ' Same as LoadDataAsyncMultiBand with KeepSelection stated explicitly.
        LoadDataAsyncMultiBand(SQL1, SQL2, ParentColumn, ChildColumn, KeepSelection)
    End Sub
End Class
