' Stand-in for the Infragistics pieces that 055 (TecDoc) places on its forms: the explorer bar
' group container, the popup control container and the toolbar's popup control container tool
' (their control shown in a ToolStripDropDown), the control container editor and the ribbon
' customization provider (settings only),
' and the enums of the tree, scroll bar, split button and toolbar settings.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Linq

Namespace Infragistics.Win.UltraWinExplorerBar
    ''' <summary>The panel that an explorer bar group shows as its content.</summary>
    Public Class UltraExplorerBarContainerControl
        Inherits Panel
    End Class
End Namespace

Namespace Infragistics.Win.Misc
    ''' <summary>Shows PopupControl below (or at) a control until it is closed.</summary>
    Public Class UltraPopupControlContainer
        Inherits Component
        Private dd As ToolStripDropDown
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Property PopupControl As Control
        Public Property PreferredDropDownSize As Size
        Public Sub Show(owner As Control)
            If PopupControl Is Nothing Then Return
            Close()
            If Not PreferredDropDownSize.IsEmpty Then PopupControl.Size = PreferredDropDownSize
            dd = New ToolStripDropDown()
            dd.Items.Add(New ToolStripControlHost(PopupControl))
            dd.Show(owner, New Point(0, owner.Height))
        End Sub
        Public Sub Close()
            If dd Is Nothing Then Return
            dd.Close()
            dd = Nothing
        End Sub
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinEditors
    ''' <summary>An editor that would host a control inside grid cells; holds its settings only.</summary>
    Public Class UltraControlContainerEditor
        Inherits Component
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Property Name As String
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Property ContainingControl As Control
        Public Property EditingControl As Control
        Public Property RenderingControl As Control
        Public Property ApplyOwnerAppearanceToEditingControl As Boolean = True
        Public Property ApplyOwnerAppearanceToRenderingControl As Boolean = True
        Public Property EditingControlPropertyName As String
        Public Property RenderingControlPropertyName As String
        Public Property EnterEditModeMouseBehavior As EnterEditModeMouseBehavior
    End Class
    Public Enum EnterEditModeMouseBehavior
        EnterEditModeAndClick = 0 : EnterEditMode
    End Enum
End Namespace

Namespace Infragistics.Win.SupportDialogs.RibbonCustomizationProvider
    ''' <summary>Ribbon customization dialogs; there is no ribbon to customise.</summary>
    Public Class UltraRibbonCustomizationProvider
        Inherits Component
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Property Toolbars As Object
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinGrid
    Public Enum LabelPosition
        [Default] = 0 : None : Top : Bottom : Left : Right : LabelOnly
    End Enum
End Namespace

Namespace Infragistics.Win.UltraWinTree
    Public Enum SelectType
        [Default] = 0 : None : [Single] : SingleAutoDrag : Extended : ExtendedAutoDrag
    End Enum
    Public Enum ShowExpansionIndicator
        [Default] = 0 : Always : Never : CheckOnExpand : CheckOnDisplay : WhenChildrenNotVisible
    End Enum
    Public Enum Scrollbar
        [Default] = 0 : Show : ShowIfNeeded : Hide : None : Always : Both : Horizontal : Vertical
    End Enum
    Public Enum UpdateMode
        [Default] = 0 : OnUpdate : OnCellChange : OnCellChangeOrLostFocus
        OnActiveNodeChange
        OnNodeChange
    End Enum
End Namespace

Namespace Infragistics.Win.UltraWinScrollBar
    Public Enum ScrollBarViewStyle
        [Default] = 0 : Standard : Office2007 : VisualStudio2005 : Office2010 : Office2013
        Flat
    End Enum
    ''' <summary>How scroll bars look; Windows Forms draws its own, the settings are kept.</summary>
    Public Class ScrollBarLook
        Public Property ViewStyle As ScrollBarViewStyle
        Public Property Appearance As New Appearance
        Public Property ScrollBarArrowStyle As Global.Infragistics.Win.UltraWinScrollBar.ScrollBarArrowStyle
        Public Property ShowMinMaxButtons As DefaultableBoolean
        Public Property ButtonAppearance As New Appearance
        Public Property ButtonAppearanceHorizontal As New Appearance
        Public Property ButtonAppearanceVertical As New Appearance
        Public Property ThumbAppearance As New Appearance
        Public Property TrackAppearance As New Appearance
        Public Property MinimumThumbWidth As Integer
    End Class
End Namespace

Namespace Infragistics.Win.Misc
    Public Enum SplitButtonDisplayStyle
        [Default] = 0 : DropDownButtonOnly : DropDownButtonAndSplit : SplitButton : Normal : DropDownOnly : DropDownButtonAttached
    End Enum
End Namespace

Namespace Infragistics.Win.UltraWinToolbars
    Public Enum DropDownArrowStyle
        [Default] = 0 : None : Standard : Segmented : DropDownButton
    End Enum
End Namespace

Namespace Infragistics.Win.UltraWinToolbars
    ''' <summary>A tool whose drop-down shows a control of the form (ControlName, or Control).</summary>
    Public Class PopupControlContainerTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Public Property Control As Control
        Public Property ControlName As String
        Public Property DropDownArrowStyle As DropDownArrowStyle
        ''' <summary>Whether the drop-down may be torn off into a window of its own; accepted, not applied.</summary>
        Public Property AllowTearaway As Boolean
        Friend Overrides Function MakeItem(inMenu As Boolean) As ToolStripItem
            If Control Is Nothing AndAlso Not String.IsNullOrEmpty(ControlName) AndAlso Manager IsNot Nothing AndAlso Manager.DockWithinContainer IsNot Nothing Then
                Control = Manager.DockWithinContainer.Controls.Find(ControlName, True).FirstOrDefault
            End If
            Dim b As New ToolStripDropDownButton
            If Control IsNot Nothing Then
                Dim dd As New ToolStripDropDown
                dd.Items.Add(New ToolStripControlHost(Control))
                b.DropDown = dd
            End If
            Return b
        End Function
    End Class
End Namespace
