' Shows a dashboard pane listing contacts' birthdays, bucketed relative to the current month and
' grouped in a grid. LoadEvents builds one SQL query, then wraps it in derived tables that drop
' each bucket the pane options disable, and adds the ordering last. The grid is then loaded,
' grouped by bucket label and styled through its layout events. The nested CC class holds the four
' options and persists them under fixed keys.
Imports Infragistics.Win.UltraWinGrid
Imports Core.NETCore.Partneri
Imports Infragistics.Win

Public Class DB_CRM_PARTNERS_Events

    Public Sub New()
        Me.InitializeComponent()
    End Sub


    Public Overrides Sub InitPane()
        Me.LoadEvents()
    End Sub
    Public Overrides Sub RefreshPane()
        Me.LoadEvents()
    End Sub
    Private Sub LoadEvents()

        ' Only the month is compared, so the year of birth is ignored. For example, if today is in
        ' June, an August birthday gets 2, a June birthday gets 1 and a March birthday gets 3,
        ' because its next occurrence is next year. The numeric IDUdalost drives filtering and the
        ' first sort key, and the label in Udalost carries the same digit prefix.
        Dim sQuery As String = "SELECT " & _
                    "     SYSTEM_Kontakty_Osoby.ID,  " & _
                   "					case when MONTH(DatumNarozeni) > MONTH(GETDATE()) THEN 2 " & _
                   "when MONTH(DatumNarozeni) = MONTH(GETDATE()) THEN 1 " & _
                   "when MONTH(DatumNarozeni) < MONTH(GETDATE()) THEN 3 " & _
                   "ELSE '?' END as IDUdalost , " & _
                    "					case when MONTH(DatumNarozeni) > MONTH(GETDATE()) THEN '2.Do konce roku' " & _
                    "when MONTH(DatumNarozeni) = MONTH(GETDATE()) THEN '1.Tento měsíc' " & _
                    "when MONTH(DatumNarozeni) < MONTH(GETDATE()) THEN '3.Příští rok' " & _
                    "ELSE '?' END as Udalost , " & _
                   "					SYSTEM_Kontakty_Osoby.DatumNarozeni, " & _
                    "					LTRIM(ISNULL(SYSTEM_Kontakty_Osoby.TitulPred, N'') + N' ' + ISNULL(SYSTEM_Kontakty_Osoby.Jmeno,'') + ' ' + ISNULL(SYSTEM_Kontakty_Osoby.Prijmeni, '') + ' ' + ISNULL(SYSTEM_Kontakty_Osoby.TitulZa, '')) AS JmenoOsoby,  " & _
                   "					'(' + isnull(a_Ciselnik_1.Val_1,'?')  + ') - ' + v_KONTAKTY_Nazev.Nazev as Firma, " & _
                   "					('Pozice : ' + isnull(a_Ciselnik_1.Val_1,'<není>')) AS Funkce " & _
                   " FROM         SYSTEM_Kontakty_Osoby with (nolock) " & _
                   "				     LEFT JOIN " & _
                   "				     a_Ciselnik a_Ciselnik_1 with (nolock) ON SYSTEM_Kontakty_Osoby.ID_FunkceVykonna = a_Ciselnik_1.ID" & _
                   " LEFT OUTER JOIN                    a_Ciselnik a_Ciselnik_3 with (nolock) ON SYSTEM_Kontakty_Osoby.ID_Jazyk = a_Ciselnik_3.ID" & _
                   " LEFT OUTER JOIN                    a_Ciselnik a_Ciselnik_2 with (nolock) ON SYSTEM_Kontakty_Osoby.ID_Oddeleni = a_Ciselnik_2.ID" & _
                   " LEFT OUTER JOIN                    a_Ciselnik with (nolock) ON SYSTEM_Kontakty_Osoby.ID_Funkce = a_Ciselnik.ID " & _
                   "				     LEFT JOIN v_KONTAKTY_Nazev ON v_KONTAKTY_Nazev.ID=SYSTEM_Kontakty_Osoby.ID_Kontakt" & _
                   " Where         SYSTEM_Kontakty_Osoby.DatumNarozeni is not null   "

        ' Each disabled bucket adds another wrapping derived table that filters out its IDUdalost.
        ' With only ViewThisMonth on, the query is wrapped twice, removing 2 and then 3; with all
        ' three off, no rows remain.
        If Not Me.PO.ViewThisMonth Then
            sQuery = "SELECT * FROM (" & sQuery & ") DTBL WHERE IDUdalost !=" & 1
        End If

        If Not Me.PO.ViewToEndOfYear Then
            sQuery = "SELECT * FROM (" & sQuery & ") DTBL WHERE IDUdalost !=" & 2
        End If

        If Not Me.PO.ViewInTheNextYear Then
            sQuery = "SELECT * FROM (" & sQuery & ") DTBL WHERE IDUdalost !=" & 3
        End If

        ' The ORDER BY goes only on the outermost select, because SQL Server rejects ORDER BY
        ' inside a derived table without TOP. Rows sort by bucket, then month and day, so
        ' birthdays run in calendar order regardless of birth year.
        sQuery = "SELECT * FROM (" & sQuery & ") DTBL " & _
        "ORDER BY IDUdalost , Month(DatumNarozeni), Day(DatumNarozeni) "

        Me.IxleZaGrid1.LoadData(sQuery, True)

        Me.IxleZaGrid1.DisplayLayout.Override.GroupByRowInitialExpansionState = GroupByRowInitialExpansionState.Expanded
        Me.IxleZaGrid1.DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
        Me.IxleZaGrid1.DisplayLayout.GroupByBox.Hidden = True
        ' Adding Udalost as a group-by sort column creates the group rows. The "1.", "2." and "3."
        ' prefixes on the labels make the ascending text sort match the bucket order.
        Me.IxleZaGrid1.DisplayLayout.Bands(0).SortedColumns.Add(Me.IxleZaGrid1.DisplayLayout.Bands(0).Columns("Udalost"), False, True)


    End Sub
    ''' <summary>
    ''' Reports False even though RefreshPane reloads the data.
    ''' </summary>
    Public Overrides ReadOnly Property SupportRefresh() As Boolean
        Get
            Return False
        End Get
    End Property
    ''' <summary>
    ''' Runs per group row and sets its back color from the options. This is applied on top of the
    ''' layout-wide group-row color set in InitializeLayout.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeGroupByRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeGroupByRowEventArgs) Handles IxleZaGrid1.InitializeGroupByRow
        e.Row.Appearance.BackColor = Me.PO.GroupRowColor
    End Sub
    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
        With e.Layout.Bands(0)
            .ColHeadersVisible = False
            .Override.GroupByRowAppearance.BackColor = Color.FromArgb(245, 245, 245)
            .Override.GroupByRowAppearance.ForeColor = Color.DimGray
            .Override.SelectTypeGroupByRow = SelectType.None
            .Override.GroupByRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            .Override.GroupByRowAppearance.BorderColor = Color.Transparent
            .IndentationGroupByRow = 0
            .Override.AllowRowFiltering = DefaultableBoolean.False
            .ColHeaderLines = 1
            .Override.BorderStyleCell = UIElementBorderStyle.None
            .Override.BorderStyleRow = UIElementBorderStyle.None
            .Override.BorderStyleHeader = UIElementBorderStyle.None
            ' SELECT * keeps the inner column order, so columns 0 and 1 are ID and IDUdalost. They
            ' are needed for selection and sorting but are not shown.
            .Columns(0).Hidden = True
            .Columns(1).Hidden = True
            With .Columns("DatumNarozeni")
                .Header.Caption = "Datum"
                ' Day and month come without the year, plus the full month name in the current
                ' culture; for example, 5 March shows as "05.03 (March)".
                .Format = "dd.MM (MMMM)"
            End With
        End With

    End Sub
    Private Sub IxleZaGrid1_OnEdit() Handles IxleZaGrid1.OnEdit
        ' A SelectedID of 0 or below means no person row is chosen. The list is reloaded only when
        ' OpenPerson returns True.
        If Me.IxleZaGrid1.SelectedID > 0 Then
            If Partner.GetNew.OpenPerson(Me.IxleZaGrid1.SelectedID) Then
                Me.LoadEvents()
            End If
        End If
    End Sub

#Region "Options"
    Public Overrides ReadOnly Property PaneOptions() As IDashboardPaneOptions
        Get
            ' A new CC is constructed on every access, so PO, which is read several times in
            ' LoadEvents, gets a separate instance each time rather than shared state from this
            ' class.
            Return New CC(Me)
        End Get
    End Property
    Public Overrides ReadOnly Property PaneOptionsSupported() As Boolean
        Get
            Return True
        End Get
    End Property
    Private ReadOnly Property PO() As CC
        Get
            Return CType(Me.PaneOptions, CC)
        End Get
    End Property

    ''' <summary>
    ''' Options object for this pane. Its properties' DisplayName, Description and Category
    ''' attributes label them for property-grid style editors.
    ''' </summary>
    Private Class CC
        Inherits IDashboardPaneOptions

        Private _ViewThisMonth As Boolean
        Private _ViewToEndOfYear As Boolean
        Private _ViewInTheNextYear As Boolean
        Private _GroupRowColor As Color

        ''' <summary>
        ''' Constructor defaults are all False with WhiteSmoke. These differ from OnLoadCustom's
        ''' fallback, where ViewThisMonth defaults to True.
        ''' </summary>
        Sub New(ByVal Pane As IDashboardPane)
            Me.ViewThisMonth = False
            Me.ViewToEndOfYear = False
            Me.ViewInTheNextYear = False
            Me.GroupRowColor = Color.WhiteSmoke
            Me.OwnerPane = Pane
        End Sub

        ''' <summary>
        ''' Each setting falls back to the given default when no stored value exists under its key.
        ''' By default, a pane with nothing saved shows only this month's birthdays.
        ''' </summary>
        Public Overrides Sub OnLoadCustom()

            Me.ViewThisMonth = Me.GetValueBoolean("ViewThisMonth", True)
            Me.ViewToEndOfYear = Me.GetValueBoolean("ViewToEndOfYear", False)
            Me.ViewInTheNextYear = Me.GetValueBoolean("ViewInTheNextYear", False)
            Me.GroupRowColor = Me.GetValueColor("GroupRowColor", Color.WhiteSmoke)

        End Sub
        ''' <summary>
        ''' Keys must match those read in OnLoadCustom, or saved values will not come back on load.
        ''' </summary>
        Public Overrides Sub OnSaveCustom()

            Me.SaveValueBoolean("ViewThisMonth", Me.ViewThisMonth)
            Me.SaveValueBoolean("ViewToEndOfYear", Me.ViewToEndOfYear)
            Me.SaveValueBoolean("ViewInTheNextYear", Me.ViewInTheNextYear)
            Me.SaveValueColor("GroupRowColor", Me.GroupRowColor)

        End Sub
        <System.ComponentModel.DisplayName("View this month events"), System.ComponentModel.Description("View this month events")> _
        Public Property ViewThisMonth() As Boolean
            Get
                Return Me._ViewThisMonth
            End Get
            Set(ByVal value As Boolean)
                Me._ViewThisMonth = value
            End Set
        End Property
        <System.ComponentModel.DisplayName("View events to the end of this year"), System.ComponentModel.Description("View events to the end of this year")> _
        Public Property ViewToEndOfYear() As Boolean
            Get
                Return Me._ViewToEndOfYear
            End Get
            Set(ByVal value As Boolean)
                Me._ViewToEndOfYear = value
            End Set
        End Property
        <System.ComponentModel.DisplayName("View events in the next year"), System.ComponentModel.Description("View events in the next year")> _
        Public Property ViewInTheNextYear() As Boolean
            Get
                Return Me._ViewInTheNextYear
            End Get
            Set(ByVal value As Boolean)
                Me._ViewInTheNextYear = value
            End Set
        End Property
        ''' <summary>
        ''' Used per group row by the InitializeGroupByRow handler.
        ''' </summary>
        <System.ComponentModel.DisplayName("GroupRowColor"), System.ComponentModel.Description("GroupRowColor"), System.ComponentModel.Category("Colors")> _
        Public Property GroupRowColor() As Color
            Get
                Return Me._GroupRowColor
            End Get
            Set(ByVal value As Color)
                Me._GroupRowColor = value
            End Set
        End Property
    End Class
#End Region

End Class
