' Stand-in for the ribbon of Infragistics.Win.UltraWinToolbars.UltraToolbarsManager (Ribbon,
' RibbonTab, RibbonGroup), written from what the project's
' files call. The ribbon keeps its tabs, groups and settings; like the original's default, it is
' not shown (Visible False), so the manager's toolbars stay what the dock areas show.
Namespace Infragistics.Win.UltraWinToolbars
    Public Enum FileMenuStyle
        [Default] = 0 : None : ApplicationMenu : ApplicationMenu2010
    End Enum

    ''' <summary>The manager's ribbon: its tabs and the settings of the toolbar beside the tabs.</summary>
    Public Class Ribbon
        Public Property Visible As Boolean
        Public Property FileMenuStyle As FileMenuStyle
        Public ReadOnly Property NonInheritedRibbonTabs As New KeyedItems(Of RibbonTab)
        Public ReadOnly Property TabItemToolbar As New RibbonTabItemToolbar
    End Class

    Public Class RibbonTabItemToolbar
        Public ReadOnly Property Settings As New ToolbarSettings
    End Class

    Public Class RibbonTab
        Public Sub New(key As String)
            Me.Key = key
        End Sub
        Public ReadOnly Property Key As String
        Public Property Caption As String = ""
        Public ReadOnly Property Groups As New KeyedItems(Of RibbonGroup)
    End Class

    Public Class RibbonGroup
        Public Sub New(key As String)
            Me.Key = key
            Tools = New ToolsCollection(Me)
        End Sub
        Public ReadOnly Property Key As String
        Public Property Caption As String = ""
        Public ReadOnly Property Tools As ToolsCollection
    End Class
End Namespace
