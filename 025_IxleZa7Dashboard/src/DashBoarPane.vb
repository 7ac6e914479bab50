Imports Core


''' <summary>
''' Tato trida reprezentuje ukolicovy control na dasboardu. V dukladity control vyuziva control napriklad
''' grid. Od jineho controlu se tyto tridy lisi v tom, ze jsou hlavne v IxlezaDashboard bloku, a jsou
''' pouze puze na dashboardech.
''' </summary>
''' <remarks></remarks>
Public MustInherit Class DashBoarPane
    Implements IDisposable, ICloneable

    Public MustOverride Sub InitPaneControl()

    ''' <summary>
    ''' Each graphic group is its base group plus 10: Financial 1 and FinancialGraphic 11, CRM 2
    ''' and 12, Warehouse 3 and 13.
    ''' </summary>
    Public Enum DashBoardPaneGroups
        ''' <summary>
        ''' _NA (-1) is the default Group of every pane. It is always the first entry,
        ''' "&lt;není&gt;", in Groups.
        ''' </summary>
        _NA = -1

        Financial = 1
        FinancialGraphic = 11
        CRM = 2
        CRMGraphic = 12
        Warehouse = 3
        WarehouseGraphic = 13
        Comunication = 90

        Other = 120
    End Enum
    Public Enum DashBoardPaneUserGroups
        _NA = -1

        CompanyManager = 1
        BranchManager = 10
        SaleOperator = 100
        SaleRepresentant = 1000
        StockOperator = 10000
        StockManager = 10001
        OrderManager = 100000
        CRMOperator = 200

        Other = 999999
    End Enum



#Region "Properties"

#Region " ID {get;set;} "
    ''' <summary>
    ''' Identifikator panelu.
    ''' jiný identifikator pro každou verzi...neunikátni
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property DataID() As String = ""
#End Region

#Region " ID {get;set;} "
    ''' <summary>
    ''' Identifikator panelu.
    ''' unikátni, pro jeden pane ...
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property ID() As String = Me.GetType().Name.ToString
#End Region

#Region " Name {get;set;} "
    ''' <summary>
    ''' Jmeno panelu
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property Name() As String = ""
#End Region

#Region " Description {get;set} "
    ''' <summary>
    ''' Popis panelu
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property Desc() As String = ""
#End Region

#Region " Group {get;set} "
    ''' <summary>
    ''' Skupina, do ktere panel spada
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property Group() As DashBoardPaneGroups = DashBoardPaneGroups._NA
#End Region

#Region " UserGroup {get;set} "
    ''' <summary>
    ''' Skupina, do ktere panel spada
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property UserGroup() As DashBoardPaneUserGroups = DashBoardPaneUserGroups._NA
#End Region

    ''' <summary>
    ''' Pairs a group value with its display text for the list built by Groups.
    ''' </summary>
    Class DashBoardPaneGroup
        Property Group() As DashBoardPaneGroups = DashBoardPaneGroups._NA
        Property Description() As String = ""

        Sub New(ByVal g As DashBoardPaneGroups, ByVal d As String)
            Group = g
            Description = d
        End Sub
    End Class

#Region " Groups {get} "
    ''' <summary>
    ''' Builds a new list on every read, so callers may change it without affecting others. The
    ''' order is display order, not numeric order: Warehouse comes before CRM, and _NA is always
    ''' first.
    ''' </summary>
    Public Shared ReadOnly Property Groups() As List(Of DashBoardPaneGroup)
        Get
            Dim lst As New List(Of DashBoardPaneGroup)

            Dim gr As DashBoardPaneGroup

            gr = New DashBoardPaneGroup(DashBoardPaneGroups._NA, "<není>")
            lst.Add(gr)

            gr = New DashBoardPaneGroup(DashBoardPaneGroups.Financial, "Ekonomické")
            lst.Add(gr)

            gr = New DashBoardPaneGroup(DashBoardPaneGroups.FinancialGraphic, "Ekonomické - grafické zobrazení")
            lst.Add(gr)

            gr = New DashBoardPaneGroup(DashBoardPaneGroups.Warehouse, "Skladové")
            lst.Add(gr)

            gr = New DashBoardPaneGroup(DashBoardPaneGroups.WarehouseGraphic, "Skladové - grafické zobrazení")
            lst.Add(gr)

            gr = New DashBoardPaneGroup(DashBoardPaneGroups.CRM, "CRM")
            lst.Add(gr)

            gr = New DashBoardPaneGroup(DashBoardPaneGroups.CRMGraphic, "CRM - grafické zobrazení")
            lst.Add(gr)

            gr = New DashBoardPaneGroup(DashBoardPaneGroups.Comunication, "Komunikace")
            lst.Add(gr)

            gr = New DashBoardPaneGroup(DashBoardPaneGroups.Other, "Ostatní")
            lst.Add(gr)

            Return lst
        End Get

    End Property
#End Region


#Region " Columns {get;set;} "
    ''' <summary>
    ''' Pocet sloupcu, rozlozeni panelu na dasboardu
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property Columns() As Integer = 1
#End Region

#Region " Height {get;set;} "
    ''' <summary>
    ''' Vyska panelu. Minimální výška bude asi 250, maximální pak zaleží
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property Height() As Integer = 250
#End Region

#Region " Control {get;set;} "
    ''' <summary>
    ''' Control, ktery je tvoren vnitrni funkci panelu.
    ''' Napr. Grid, ktery je prazdny...
    ''' K vlastni initializaci musi byt tato trida vytvorena....
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Property Control() As IDashboardPane = Nothing
#End Region

#Region " ControlHolder {get;set;} "
    ''' <summary>
    ''' Samotny panel, ktery zobrazuje grid a slouzi jako UI.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property ControlHolder() As New DashBoardPaneHolder
#End Region

#Region " SortIndex {get/set} "
    ''' <summary>
    ''' Index, podle ktereho se pak tridi jednotlive panely
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property SortIndex() As Integer = 999
#End Region

#Region " Position {get/set} "
    ''' <summary>
    ''' poloha teho panel.. napr. X, Y na obrazovce..
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property Position() As New Point(0, 0)
#End Region

#Region " Visible {get/set} "
    ''' <summary>
    ''' Pokud je pane viditelny.. vse je v poradku :)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property Visible() As Boolean = True
#End Region

#Region " Configuration {get;set} "
    ''' <summary>
    ''' pokud je to nastaveno, tak je to list panelu, ktery bude zobrazen misto tohoto napr. pri metode Refresh, atd.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property Configuration() As DashBoardPaneList = Nothing
#End Region

#Region " XMLConfig {get;set} "
    ''' <summary>
    ''' XML configuration settings. Periodicaly save when are config changes and when application 
    ''' is closing. Load configuration values when class is initialized. Access thought PaneOptions
    ''' class.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property XMLConfig() As String = ""
#End Region

#Region " SupportLink ... export on link control "
    ''' <summary>
    ''' Kontroluje, jestli panel muze export data na link control.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>
    ''' Work only with IActionGUI interface dashboard panes
    ''' </remarks>
    Property SupportExport() As Boolean = False
#End Region

#Region " AutoRefresh {get;set} "
    ''' <summary>
    ''' Get property returns value from RefreshTimer.Enabled
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property AutoRefresh() As Boolean
        Get
            ' The Windows Forms timer starts disabled, so no OnAutoRefresh is raised until
            ' this is set to True.
            Return RefreshTimer.Enabled
        End Get
        Set(ByVal value As Boolean)
            RefreshTimer.Enabled = value
        End Set
    End Property
#End Region

#Region " AutoRefershInterval {get;set} "
    ''' <summary>
    ''' This starting value is pushed to the timer, clamped to the minimum, when the pane is
    ''' created. The timer interval changes only when the setter below runs.
    ''' </summary>
    Private iAutoRefreshInterval As Integer = 5
    Public Property AutoRefreshInterval() As Integer
        Get
            Return iAutoRefreshInterval
        End Get
        Set(ByVal value As Integer)
            ' Values below the minimum, including zero and negatives, are clamped. With the
            ' minimum of 10, setting 3 stores 10 and gives the timer 600000 ms; setting 15
            ' gives 900000 ms. Above 35791 minutes the Integer product overflows and the
            ' setter throws.
            If value < Me.AutoRefreshIntervalMinimum Then
                iAutoRefreshInterval = Me.AutoRefreshIntervalMinimum
                RefreshTimer.Interval = Me.AutoRefreshIntervalMinimum * 1000 * 60
            Else
                iAutoRefreshInterval = value
                RefreshTimer.Interval = (value * 1000) * 60 ' Interval is in milliseconds
            End If
        End Set
    End Property

    Protected Sub New()
        Me.AutoRefreshInterval = iAutoRefreshInterval
    End Sub
#End Region

#Region " AutoRefreshIntervalMinimum {get;set} "
    ''' <summary>
    ''' Read only when AutoRefreshInterval is set. Raising it later does not re-clamp an
    ''' interval that is already set.
    ''' </summary>
    Public Property AutoRefreshIntervalMinimum() As Integer = 10
#End Region


    Public Event OnAutoRefresh()

#Region " {private} RefreshTimer "
    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread through the message loop, so OnAutoRefresh
    ''' handlers may touch controls directly.
    ''' </summary>
    Private WithEvents RefreshTimer As New System.Windows.Forms.Timer

    Private Sub RefreshTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles RefreshTimer.Tick
        ' vyvola udalost OnAutoRefresh
        RaiseEvent OnAutoRefresh()
    End Sub
#End Region

#End Region

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            Me.RefreshTimer.Enabled = False
            Me.RefreshTimer.Dispose()


            ' ControlHolder is shared with every clone made from this pane, so disposing
            ' either one disposes the holder for both.
            Me.ControlHolder.Dispose()

            Me.Control = Nothing
        End If
        ' Set even when already disposed, so any further call does nothing.
        Me.disposedValue = True
    End Sub

    ' Tento kód je přidán Visual Basic pro správnou implementaci vzoru Disposable.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Nemìnte tento kód. Umístìte kód uvolòování do Dispose(disposing As Boolean) výše.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#Region "ClonedDummy"
    ''' <summary>
    ''' Concrete subclass only so Clone can create an instance of the abstract type. Its
    ''' InitPaneControl does nothing, so a clone never builds its own control and relies on the
    ''' copied Control.
    ''' </summary>
    Private Class Cloned
        Inherits DashBoarPane


        Public Overrides Sub InitPaneControl()

        End Sub

    End Class
#End Region

    ''' <summary>
    ''' Clone object 
    ''' </summary>
    ''' <returns>Cloned DashBoardPane including all object ref included in this object</returns>
    ''' <remarks>
    ''' se stejnym obsahem a hodnotami, ktere jsou nastaveny....
    ''' </remarks>
    Public Overloads Function Clone(ByVal DataID As String) As Object

        ' The clone gets its own RefreshTimer, disabled and with the starting interval.
        ' UserGroup, Position, SupportExport and the refresh settings are not copied and keep
        ' their defaults.
        Dim c = New Cloned

        ' zkopiruj properties do clone...
        With c
            ' stejný identifikátor ID
            .DataID = DataID
            ' Needed because ID defaults to the runtime type name, which for a clone would be
            ' "Cloned".
            .ID = Me.ID
            .Name = Me.Name
            .Desc = Me.Desc
            .Group = Me.Group
            .Columns = Me.Columns
            .Height = Me.Height
            ' Control, ControlHolder and Configuration are copied as references, so the clone
            ' and this pane share these objects.
            .Control = Me.Control
            .ControlHolder.Dispose()
            .ControlHolder = Me.ControlHolder
            .SortIndex = Me.SortIndex
            .Visible = Me.Visible
            .Configuration = Me.Configuration
            .XMLConfig = Me.XMLConfig
        End With

        Return c
    End Function

    Public Overloads Function Clone() As Object Implements ICloneable.Clone
        ' The parameterless form keeps the same DataID.
        Return Clone(Me.DataID)
    End Function
#End Region


End Class
