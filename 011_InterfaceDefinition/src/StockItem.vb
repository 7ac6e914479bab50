''' <summary>
''' Represents stock item
''' </summary>
<Serializable()> _
Public Class StockItem

    ''' <summary>
    ''' StockViewSettingUser.MainStock returns the first item with this flag set, so if several
    ''' items have it, only the first is ever reported as main.
    ''' </summary>
    Public Property IsMain As Boolean = False

    ''' <summary>
    ''' Stock item ID
    ''' </summary>
    Public Property ID As Integer = -1

    ''' <summary>
    ''' -1 means no branch. The shorter constructors always leave it at -1.
    ''' </summary>
    Public Property IDBranch As Integer = -1

    ''' <summary>
    ''' Stock name
    ''' </summary>
    Public Property Name As String = String.Empty
    ''' <summary>
    ''' Stock short name
    ''' </summary>
    Public Property NameShort As String = String.Empty
    ''' <summary>
    ''' Stock tooltip
    ''' </summary>
    Public Property EshopTooltip As String = String.Empty

    ''' <summary>
    ''' Stock e-shop visibility
    ''' </summary>
    Public Property EshopView As Boolean = False
    ''' <summary>
    ''' True when fictive state is shown
    ''' </summary>
    Public Property FictiveStateShow As Boolean = False
    ''' <summary>
    ''' Fictive state value
    ''' </summary>
    Public Property FictiveState As Integer = 0

    ''' <summary>
    ''' True when stock is distributive stock
    ''' </summary>
    Public Property Distributive As Boolean = False
    ''' <summary>
    ''' True when IconsOnly is selected
    ''' </summary>
    Public Property IconsOnly As Boolean = False
    ''' <summary>
    ''' Old stock order value
    ''' </summary>
    Public Property OldOrder As Integer = 0
    ''' <summary>
    ''' True shows that stock is in separated group
    ''' </summary>
    Public Property IsSeparated As Boolean = False

    ''' <summary>
    ''' There is no initializer, so this stays Nothing after the parameterless constructor. The
    ''' other string properties start as String.Empty.
    ''' </summary>
    Public Property Number As String

    ''' <summary>
    ''' Keeps every default, including ID -1. The ItemByID lookups in the view classes return such
    ''' an item when no ID matches.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' NameShort and IsSeparated are not set here and keep String.Empty and False.
    ''' </summary>
    Public Sub New(ByVal isMain As Boolean, ByVal id As Integer, ByVal idBranch As Integer, ByVal number As String, ByVal name As String, ByVal tooltip As String, _
                   ByVal eshopView As Boolean, ByVal fictiveStateShow As Boolean, ByVal fictiveState As Integer, ByVal distributive As Boolean, ByVal iconsOnly As Boolean, ByVal oldOrder As Integer)
        Me.IsMain = isMain
        Me.ID = id
        Me.IDBranch = idBranch
        Me.Name = name
        Me.EshopTooltip = tooltip
        Me.EshopView = eshopView
        Me.FictiveStateShow = fictiveStateShow
        Me.FictiveState = fictiveState
        Me.Distributive = distributive
        Me.IconsOnly = iconsOnly
        Me.OldOrder = oldOrder
        Me.Number = number
    End Sub
    Public Sub New(ByVal isMain As Boolean, ByVal isSeparated As Boolean, ByVal id As Integer, ByVal idBranch As Integer, ByVal number As String, ByVal name As String, ByVal nameShort As String, ByVal tooltip As String, _
               ByVal eshopView As Boolean, ByVal fictiveStateShow As Boolean, ByVal fictiveState As Integer, ByVal distributive As Boolean, ByVal iconsOnly As Boolean, ByVal oldOrder As Integer)

        Me.IsMain = isMain
        Me.IsSeparated = isSeparated
        Me.ID = id
        Me.IDBranch = idBranch
        Me.Name = name
        Me.NameShort = nameShort
        Me.EshopTooltip = tooltip
        Me.EshopView = eshopView
        Me.FictiveStateShow = fictiveStateShow
        Me.FictiveState = fictiveState
        Me.Distributive = distributive
        Me.IconsOnly = iconsOnly
        Me.OldOrder = oldOrder
        Me.Number = number
    End Sub
    Public Sub New(ByVal isMain As Boolean, ByVal id As Integer, ByVal idBranch As Integer, ByVal name As String, ByVal tooltip As String, ByVal eshopView As Boolean, ByVal fictiveStateShow As Boolean, ByVal fictiveState As Integer, ByVal distributive As Boolean, ByVal iconsOnly As Boolean, ByVal oldOrder As Integer)
        Me.New(isMain, id, idBranch, "", name, tooltip, eshopView, fictiveStateShow, fictiveState, distributive, iconsOnly, oldOrder)
    End Sub
    Public Sub New(ByVal id As Integer, ByVal number As String, ByVal name As String, ByVal eshopView As Boolean, ByVal fictiveStateShow As Boolean, ByVal fictiveState As Integer, ByVal distributive As Boolean)
        Me.New(False, id, -1, number, name, String.Empty, eshopView, fictiveStateShow, fictiveState, distributive, False, 0)
    End Sub
    ''' <summary>
    ''' Fills the rest with defaults: not main, branch -1, empty tooltip, not distributive, not
    ''' icons only, order 0.
    ''' </summary>
    Public Sub New(ByVal id As Integer, ByVal number As String, ByVal name As String, ByVal eshopView As Boolean, ByVal fictiveStateShow As Boolean, ByVal fictiveState As Integer)
        Me.New(False, id, -1, number, name, String.Empty, eshopView, fictiveStateShow, fictiveState, False, False, 0)
    End Sub
    ''' <summary>
    ''' Shortcut for stock
    ''' </summary>
    Private _Shortcut As String = String.Empty

    ''' <summary>
    ''' Sets shortcut value
    ''' </summary>
    Public Sub SetShortcut(ByVal value As String)
        ' The value is stored as given with no check, so passing Nothing makes GetShortcut return
        ' Nothing.
        _Shortcut = value
    End Sub

    ''' <summary>
    ''' Returns shortcut value
    ''' </summary>
    Public Function GetShortcut() As String
        Return _Shortcut
    End Function
End Class
