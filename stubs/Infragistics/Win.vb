' Stand-in for the Infragistics.Win namespace (shared enums, Appearance, UI elements, draw and
' creation filters, value lists), written from what the project's files call. Appearances are
' applied to Windows Forms controls where they have a like member; filters are accepted.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace Infragistics.Win

#Region "Enums"
    Public Enum DefaultableBoolean
        [Default] = 0
        [True] = 1
        [False] = 2
    End Enum
    Public Enum GradientStyle
        [Default] = 0 : None : Vertical : Horizontal : BackwardDiagonal : ForwardDiagonal : Elliptical : Rectangular : Circular : VerticalBump : HorizontalBump : GlassTop20 : GlassTop37 : GlassTop50 : DiagonalRight : Glass
        CylinderHorizontal
        Diagonal
        DiagonalBackwardUp
        DiagonalForward
        DiagonalUpLeft
        Etched
        GlassBottom
        GlassBottom37
        GlassBottom37Bright
        GlassBottom75
        GlassBottomTop
        GlassLeft20
        GlassLeft37Bright
        GlassSharpSmooth
        GlassTop20Bright
        GlassTop25
        GlassTop25Percent
        GlassTop30Percent
        GlassTop33PercentAndBottom50Percent
        GlassTop37Bright
        GlassTop50Bright
        GlassTop50_NonAdjustable
        GlassTop75
        GlassTopDownWithLightCenter
        GlossyBottomFinish
        GlossyEtch
        Horizontal3D
        HorizontalBorder
        HorizontalBottomBias
        HorizontalBottomProportional
        HorizontalBumpLightAtLeft
        HorizontalReverse
        HorizontalSolid
        HorizontalWithGlassLeft50
        HorizontalWithGlassTop50
        Linear
        [Object]
        PropertyPageBackground
        RadialGradientCenter
        RaisedAlt
        Rounded
        Rounded3
        SolidAdjacent
        Sunken
        Vertical3D
        Vertical3DBump
        Vertical3DReflection
        VerticalBottomTop
        VerticalSkewed
        VerticalWithGlassBumpLightAtBottom
        VerticalWithGlassLeft50
        VerticalWithGlassTop50
        VerticalWithMiddle
        VerticalWithMirror
        WindowsVista
    End Enum
    Public Enum GradientAlignment
        [Default] = 0 : Element : Client : Form : Container
    End Enum
    Public Enum UIElementBorderStyle
        [Default] = 0 : None : Solid : Inset : Raised : Dotted : Dashed : InsetSoft : RaisedSoft : Etched : Rounded1 : Rounded1Etched : Rounded4 : Rounded4Thick : TwoColor : WindowsVista
        [Custom]
        Rectangular
        Rounded2
        Rounded3
        RoundedSolid
        RoundedSquare
        RoundedThick
        [Single]
        SingleSoft
        Square
        Standard
        SystemDefault
        ThickSolid
        TopBottom
        UnderlineSolid
    End Enum
    Public Enum UIElementButtonStyle
        [Default] = 0 : Button : Button3D : Flat : Borderless : FlatBorderless : Office2003ToolbarButton : Office2007RibbonButton : PopupBorderless : PopupSoft : ScenicRibbonButton : Windows8Button : WindowsVistaButton : WindowsXPCommandButton : Classic
        AppearanceBased
        Automatic
        BorderlessButton
        BorderlessSegoe
        Borland
        Button3DOld
        Button3DWhenSelected
        ButtonControl
        ButtonSoft
        ButtonSoftExtended
        ButtonSoftFill
        ButtonSoftFlatMetro
        ButtonSoftMask
        ButtonUISettings
        ComboBox
        Falcon
        FlatAlternate
        FlatBottomBorder
        FlatButton
        FlatEdge
        HotTrackButton
        Layered
        ListBoxButton
        MiniButton
        Office2000ToolbarButton
        Office2003
        Office2003Button
        Office2003Toolbar
        Office2007
        Office2007Button
        Office2007CalendarButton
        Office2007CommandButton
        Office2007RibbonToolBase
        Office2007RibbonToolButton
        Office2007ScrollbarButton
        Office2010BackstageButton
        Office2010BackstageControlButtonStyle
        Office2010BlueButton
        Office2010Button
        Office2010ButtonDefault
        Office2010ButtonFillWhite
        Office2010ButtonSeamlessOnMouseOver
        Office2010ButtonSeriesDefault
        Office2010CalendarButton
        Office2010ComboBox
        Office2010CommandButton
        Office2010RibbonFileMenuButton
        Office2010RibbonFullSizeButton
        Office2010ScrollbarButton
        Office2010SplitButtonItemButtonArea
        Office2010ToolbarButton
        Office2013
        Office2013Button
        Office2013SquareButton
        OfficeCommunicatorButton
        OfficeXPButton
        OfficeXPToolbar
        OfficeXPToolbarButton
        Popup
        Rounded4Button
        [Select]
        SystemButtonStyle
        VistaButton
        VistaButtonControl
        VistaCalendarButton
        VistaCalendarCombo
        VistaComboButton
        VistaDropDown
        VistaRectButton
        VisualStudio2005Button
        VisualStudio2005ButtonArea
        VisualStudio2005ButtonPainter
        VisualStudio2005DockTabButton
        VisualStudio2005ToggleButton
        VisualStudio2005ToolBar
        VisualStudio2005ToolBarButton
        VisualStudio2008Button
        VisualStudio7PopupButton
        Windows7Button
        Windows7CalendarButton
        WindowsVista
        WindowsVistaCalendarButton
        WindowsVistaConfirm
        WindowsVistaToolbarButton
        WindowsXP
        WindowsXPButton
        WindowsXPTaskbarButton
        WindowsXPToolbarButton
        WindowsXPToolbarComboButton
    End Enum
    Public Enum HAlign
        [Default] = 0 : Left : Center : Right
    End Enum
    Public Enum VAlign
        [Default] = 0 : Top : Middle : Bottom
    End Enum
    Public Enum Alpha
        [Default] = 0 : Opaque : Transparent : UseAlphaLevel
        OutsideBorders
    End Enum
    <Flags()> Public Enum DrawPhase
        None = 0
        BeforeDrawElement = 1
        BeforeDrawBackColor = 2
        AfterDrawBackColor = 4
        BeforeDrawImageBackground = 8
        AfterDrawImageBackground = 16
        BeforeDrawBorders = 32
        AfterDrawBorders = 64
        BeforeDrawTheme = 128
        AfterDrawTheme = 256
        BeforeDrawForeground = 512
        AfterDrawForeground = 1024
        BeforeDrawImage = 2048
        AfterDrawImage = 4096
        BeforeDrawChildElements = 8192
        AfterDrawChildElements = 16384
        BeforeDrawFocus = 32768
        AfterDrawElement = 65536
        AfterDrawImageAndText = 131072
    End Enum
    Public Enum TextRenderingMode
        [Default] = 0 : GDI : GDIPlus
        ClearTypeGridFit
        GdiText
        SystemDefault
    End Enum
    Public Enum TextTrimming
        [Default] = 0 : None : Character : Word : EllipsisCharacter : EllipsisWord : EllipsisPath
        CharacterEllipsis
        EllipsisCharacterWithLineLimit
        NoneWithLineLimit
        WordEllipsis
        WordWithLineLimit
    End Enum
    Public Enum ValueListSortStyle
        None = 0 : Ascending : Descending : AscendingByValue : DescendingByValue
    End Enum
    Public Enum EmbeddableElementDisplayStyle
        [Default] = 0 : Standard : Office2000 : OfficeXP : Office2003 : VisualStudio2005 : Office2007 : WindowsVista : ScenicRibbon
        Flat
        FlatBorder
        FlatBorderOnlyOnHot
        FlatBorderless
        Office2007Glass
        Office2007Search
        Office2007SquareBorder
        Office2007VistaPanel
        Office2010
        StandardAllState
        StandardAllStates
        StandardInsetBorder
        StrongBorders
        System
        ThemedListItem
        ThemedSquare
        VisualStudio2008
        WindowsForms
    End Enum
    Public Enum ButtonDisplayStyle
        Always = 0 : OnMouseEnter : OnMouseHover : OnFocus : OnMouseEnterOrFocus : Never
        OnRight
    End Enum
    Public Enum DropDownStyle
        [Default] = 0 : DropDown : DropDownList
    End Enum
    Public Enum HeaderStyle
        [Default] = 0 : Standard : XPThemed : WindowsXPCommand : WindowsVista : Office2007 : Office2010 : Office2013
        Flat
        StateButton
        System
        VisualStudio2005
        XPClassic
    End Enum
    Public Enum ImageBackgroundStyle
        [Default] = 0 : Centered : Stretched : Tiled
    End Enum
#End Region

#Region "Appearance"
    ''' <summary>Font settings of an appearance. Values are strings as the designer writes them.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class FontData
        Public Property Strikeout As Object
        Public Property Name As String
        Public Property SizeInPoints As Single
        Public Property BoldAsString As String = ""
        Public Property ItalicAsString As String = ""
        Public Property UnderlineAsString As String = ""
        Public Property StrikeoutAsString As String = ""
        Public Property Bold As DefaultableBoolean
            Get
                Return AsBool(BoldAsString)
            End Get
            Set(value As DefaultableBoolean)
                BoldAsString = If(value = DefaultableBoolean.Default, "", (value = DefaultableBoolean.True).ToString)
            End Set
        End Property
        Public Property Italic As DefaultableBoolean
            Get
                Return AsBool(ItalicAsString)
            End Get
            Set(value As DefaultableBoolean)
                ItalicAsString = If(value = DefaultableBoolean.Default, "", (value = DefaultableBoolean.True).ToString)
            End Set
        End Property
        Public Property Underline As DefaultableBoolean
            Get
                Return AsBool(UnderlineAsString)
            End Get
            Set(value As DefaultableBoolean)
                UnderlineAsString = If(value = DefaultableBoolean.Default, "", (value = DefaultableBoolean.True).ToString)
            End Set
        End Property
        Private Shared Function AsBool(s As String) As DefaultableBoolean
            If String.IsNullOrEmpty(s) Then Return DefaultableBoolean.Default
            Return If(String.Equals(s, "True", StringComparison.OrdinalIgnoreCase), DefaultableBoolean.True, DefaultableBoolean.False)
        End Function
        Friend ReadOnly Property IsSet As Boolean
            Get
                Return Not String.IsNullOrEmpty(Name) OrElse SizeInPoints > 0 OrElse BoldAsString <> "" OrElse ItalicAsString <> "" OrElse UnderlineAsString <> "" OrElse StrikeoutAsString <> ""
            End Get
        End Property
        ''' <summary>The given font changed by the settings made here.</summary>
        Public Function Apply(baseFont As Font) As Font
            If Not IsSet OrElse baseFont Is Nothing Then Return baseFont
            Dim st As FontStyle = baseFont.Style
            If BoldAsString <> "" Then st = If(AsBool(BoldAsString) = DefaultableBoolean.True, st Or FontStyle.Bold, st And Not FontStyle.Bold)
            If ItalicAsString <> "" Then st = If(AsBool(ItalicAsString) = DefaultableBoolean.True, st Or FontStyle.Italic, st And Not FontStyle.Italic)
            If UnderlineAsString <> "" Then st = If(AsBool(UnderlineAsString) = DefaultableBoolean.True, st Or FontStyle.Underline, st And Not FontStyle.Underline)
            If StrikeoutAsString <> "" Then st = If(AsBool(StrikeoutAsString) = DefaultableBoolean.True, st Or FontStyle.Strikeout, st And Not FontStyle.Strikeout)
            Try
                Return New Font(If(String.IsNullOrEmpty(Name), baseFont.FontFamily.Name, Name), If(SizeInPoints > 0, SizeInPoints, baseFont.SizeInPoints), st, GraphicsUnit.Point)
            Catch
                Return baseFont
            End Try
        End Function
        Public Sub Reset()
            Name = Nothing : SizeInPoints = 0 : BoldAsString = "" : ItalicAsString = "" : UnderlineAsString = "" : StrikeoutAsString = ""
        End Sub
    End Class

    Public MustInherit Class AppearanceBase
        Implements ICloneable
        Public Event PropertyChanged As EventHandler
        Protected Sub Changed()
            RaiseEvent PropertyChanged(Me, EventArgs.Empty)
        End Sub
        Public MustOverride Function Clone() As Object Implements ICloneable.Clone
    End Class

    ''' <summary>
    ''' Colours, font, image and alignment of an element. Controls of this stand-in copy the
    ''' values onto their Windows Forms members (BackColor, ForeColor, Font, Image, TextAlign).
    ''' </summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class Appearance
        Inherits AppearanceBase
        Public Property ImageBackgroundDisabled As Object
        Public Property ImageBackgroundOrigin As Integer
        Private _backColor As Color = Color.Empty, _foreColor As Color = Color.Empty, _image As Object
        Public Sub New()
        End Sub
        Public Sub New(key As String)
            Me.Key = key
        End Sub
        ''' <summary>Key and the designer's hash of it; the hash is not needed.</summary>
        Public Sub New(key As String, hash As Integer)
            Me.Key = key
        End Sub
        Public Property Key As String
        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value : Changed()
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(value As Color)
                _foreColor = value : Changed()
            End Set
        End Property
        Public Property Image As Object
            Get
                Return _image
            End Get
            Set(value As Object)
                _image = value : Changed()
            End Set
        End Property
        ''' <summary>
        ''' Setting these auto-properties raises no PropertyChanged in this stub; only BackColor,
        ''' ForeColor, Image and Reset do. The library notifies for each property change.
        ''' </summary>
        Public Property BackColor2 As Color = Color.Empty
        Public Property BackColorDisabled As Color = Color.Empty
        Public Property BackColorDisabled2 As Color = Color.Empty
        Public Property ForeColorDisabled As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderColor2 As Color = Color.Empty
        Public Property BorderColor3DBase As Color = Color.Empty
        Public Property BackColorAlpha As Alpha
        Public Property BackGradientStyle As GradientStyle
        Public Property BackGradientAlignment As GradientAlignment
        Public Property BackHatchStyle As Integer
        Public Property BorderAlpha As Alpha
        Public Property ImageAlpha As Alpha
        Public Property AlphaLevel As Short
        Public Property ImageBackground As Image
        Public Property ImageBackgroundAlpha As Alpha
        Public Property ImageBackgroundStyle As ImageBackgroundStyle
        Public Property ImageBackgroundStretchMargins As Object
        Public Property ImageHAlign As HAlign
        Public Property ImageVAlign As VAlign
        Public Property TextHAlign As HAlign
        Public Property TextVAlign As VAlign
        Public Property TextTrimming As TextTrimming
        Public Property ThemedElementAlpha As Alpha
        Public Property Cursor As Cursor
        Public Property Tag As Object
        Public ReadOnly Property FontData As New FontData
        Public Property TextHAlignAsString As String
            Get
                Return TextHAlign.ToString
            End Get
            Set(value As String)
                TextHAlign = CType([Enum].Parse(GetType(HAlign), value, True), HAlign)
            End Set
        End Property
        Public Property TextVAlignAsString As String
            Get
                Return TextVAlign.ToString
            End Get
            Set(value As String)
                TextVAlign = CType([Enum].Parse(GetType(VAlign), value, True), VAlign)
            End Set
        End Property

        Public Overrides Function Clone() As Object
            Dim a As Appearance = CType(MemberwiseClone(), Appearance)
            a._fontCopy(FontData)
            Return a
        End Function
        Private Sub _fontCopy(f As FontData)
            Dim n As New FontData With {.Name = f.Name, .SizeInPoints = f.SizeInPoints, .BoldAsString = f.BoldAsString, .ItalicAsString = f.ItalicAsString, .UnderlineAsString = f.UnderlineAsString, .StrikeoutAsString = f.StrikeoutAsString}
            Dim fi = GetType(Appearance).GetField("_FontData", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If fi IsNot Nothing Then fi.SetValue(Me, n)
        End Sub
        Public Sub Reset()
            ' Only these colours, the image and the font return to empty. Gradient, alpha,
            ' alignment, the disabled and other border colours keep their values, whereas the
            ' library's Reset restores every property.
            _backColor = Color.Empty : _foreColor = Color.Empty : _image = Nothing : BackColor2 = Color.Empty : BorderColor = Color.Empty
            FontData.Reset() : Changed()
        End Sub
        ''' <summary>Appearances hold no unmanaged resources; kept for callers that release them.</summary>
        Public Sub Dispose()
            _image = Nothing
        End Sub
        Public Sub ResetImage()
            Image = Nothing
        End Sub
        Public Sub ResetBackColor()
            BackColor = Color.Empty
        End Sub
        Public Sub ResetForeColor()
            ForeColor = Color.Empty
        End Sub
        ''' <summary>Copies the set values of this appearance onto the other one.</summary>
        Public Sub MergeData(ByRef target As AppearanceData)
            ' Only the two colours are merged, and only when set. The library's merge also covers
            ' the image, font, alignment and the other appearance values.
            If _backColor <> Color.Empty Then target.BackColor = _backColor
            If _foreColor <> Color.Empty Then target.ForeColor = _foreColor
        End Sub

        ''' <summary>Image of the appearance as a Bitmap; an index or key is looked up in the list given.</summary>
        Public Function GetImage(images As ImageList) As Image
            If TypeOf _image Is Image Then Return CType(_image, Image)
            If images IsNot Nothing AndAlso _image IsNot Nothing Then
                If TypeOf _image Is Integer AndAlso CInt(_image) >= 0 AndAlso CInt(_image) < images.Images.Count Then Return images.Images(CInt(_image))
                If TypeOf _image Is String AndAlso images.Images.ContainsKey(CStr(_image)) Then Return images.Images(CStr(_image))
            End If
            Return Nothing
        End Function

        ''' <summary>Puts the set values onto a Windows Forms control.</summary>
        Public Sub ApplyTo(c As Control)
            If c Is Nothing Then Return
            If _backColor <> Color.Empty AndAlso BackColorAlpha <> Alpha.Transparent Then
                Try
                    c.BackColor = _backColor
                Catch
                End Try
            End If
            If _foreColor <> Color.Empty Then c.ForeColor = _foreColor
            If FontData.IsSet Then c.Font = FontData.Apply(c.Font)
        End Sub
        ''' <summary>Puts the set values onto a grid cell style.</summary>
        Public Sub ApplyTo(s As DataGridViewCellStyle)
            If s Is Nothing Then Return
            If _backColor <> Color.Empty Then s.BackColor = _backColor
            If _foreColor <> Color.Empty Then s.ForeColor = _foreColor
            If FontData.IsSet Then s.Font = FontData.Apply(If(s.Font, Control.DefaultFont))
            Select Case TextHAlign
                Case HAlign.Left : s.Alignment = DataGridViewContentAlignment.MiddleLeft
                Case HAlign.Center : s.Alignment = DataGridViewContentAlignment.MiddleCenter
                Case HAlign.Right : s.Alignment = DataGridViewContentAlignment.MiddleRight
            End Select
        End Sub
        ''' <summary>Puts the set values onto a tool strip item.</summary>
        Public Sub ApplyTo(i As ToolStripItem)
            If i Is Nothing Then Return
            If _backColor <> Color.Empty Then i.BackColor = _backColor
            If _foreColor <> Color.Empty Then i.ForeColor = _foreColor
            If TypeOf _image Is Image Then i.Image = CType(_image, Image)
        End Sub
    End Class

    ''' <summary>Resolved appearance values.</summary>
    Public Structure AppearanceData
        Public BackColor As Color
        Public ForeColor As Color
        Public BackColor2 As Color
        Public BorderColor As Color
        Public Image As Object
    End Structure

    ''' <summary>Named appearances of a control.</summary>
    Public Class AppearancesCollection
        Inherits KeyedItems(Of Appearance)
        Public Overloads Function Add(key As String) As Appearance
            Dim a As New Appearance(key)
            Add(a)
            Return a
        End Function
        Protected Overrides Function KeyOf(item As Appearance) As String
            Return item.Key
        End Function
    End Class
#End Region

#Region "Collections"
    ''' <summary>Items reached by position or by key, as the controls' collections are.</summary>
    Public Class KeyedItems(Of T)
        Implements IEnumerable(Of T), IList
        Protected ReadOnly List As New List(Of T)
        Public Event CollectionChanged As EventHandler

        Protected Overridable Function KeyOf(item As T) As String
            Dim p = GetType(T).GetProperty("Key")
            If p Is Nothing Then Return Nothing
            Return CStr(p.GetValue(item, Nothing))
        End Function
        Protected Sub OnChanged()
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overridable Sub OnAdded(item As T)
        End Sub
        Protected Overridable Sub OnRemoved(item As T)
        End Sub

        Default Public Overridable ReadOnly Property Item(indexOrKey As Object) As T
            Get
                If TypeOf indexOrKey Is String Then
                    Dim i = IndexOf(CStr(indexOrKey))
                    If i < 0 Then Throw New ArgumentException("Key not found: " & CStr(indexOrKey), "key")
                    Return List(i)
                End If
                Return List(CInt(indexOrKey))
            End Get
        End Property
        Public ReadOnly Property Count As Integer Implements ICollection.Count
            Get
                Return List.Count
            End Get
        End Property
        Public ReadOnly Property All As Object()
            Get
                Return List.Cast(Of Object).ToArray
            End Get
        End Property
        Public Function Exists(key As String) As Boolean
            Return IndexOf(key) >= 0
        End Function
        Public Overloads Function IndexOf(key As String) As Integer
            For i = 0 To List.Count - 1
                If String.Equals(KeyOf(List(i)), key, StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Return -1
        End Function
        Public Overloads Function IndexOf(item As T) As Integer
            Return List.IndexOf(item)
        End Function
        Public Function Contains(item As T) As Boolean
            Return List.Contains(item)
        End Function
        Public Overridable Function Add(item As T) As Integer
            List.Add(item) : OnAdded(item) : OnChanged()
            Return List.Count - 1
        End Function
        Public Overridable Sub Insert(index As Integer, item As T)
            List.Insert(index, item) : OnAdded(item) : OnChanged()
        End Sub
        Public Sub AddRange(items As IEnumerable)
            For Each o In items
                List.Add(CType(o, T)) : OnAdded(CType(o, T))
            Next
            OnChanged()
        End Sub
        Public Overloads Sub Remove(item As T)
            If List.Remove(item) Then OnRemoved(item) : OnChanged()
        End Sub
        Public Overloads Sub Remove(key As String)
            Dim i = IndexOf(key)
            If i >= 0 Then RemoveAt(i)
        End Sub
        Public Sub RemoveAt(index As Integer) Implements IList.RemoveAt
            Dim it = List(index)
            List.RemoveAt(index) : OnRemoved(it) : OnChanged()
        End Sub
        Public Overridable Sub Clear() Implements IList.Clear
            Dim old = List.ToArray
            List.Clear()
            For Each it In old
                OnRemoved(it)
            Next
            OnChanged()
        End Sub
        Public Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
            Return List.ToList.GetEnumerator
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function

#Region "IList"
        Private Property IList_Item(index As Integer) As Object Implements IList.Item
            Get
                Return List(index)
            End Get
            Set(value As Object)
                List(index) = CType(value, T)
            End Set
        End Property
        Private ReadOnly Property IsReadOnly As Boolean Implements IList.IsReadOnly
            Get
                Return False
            End Get
        End Property
        Private ReadOnly Property IsFixedSize As Boolean Implements IList.IsFixedSize
            Get
                Return False
            End Get
        End Property
        Private ReadOnly Property SyncRoot As Object Implements ICollection.SyncRoot
            Get
                Return Me
            End Get
        End Property
        Private ReadOnly Property IsSynchronized As Boolean Implements ICollection.IsSynchronized
            Get
                Return False
            End Get
        End Property
        Private Function IList_Add(value As Object) As Integer Implements IList.Add
            Return Add(CType(value, T))
        End Function
        Private Function IList_Contains(value As Object) As Boolean Implements IList.Contains
            Return List.Contains(CType(value, T))
        End Function
        Private Function IList_IndexOf(value As Object) As Integer Implements IList.IndexOf
            Return List.IndexOf(CType(value, T))
        End Function
        Private Sub IList_Insert(index As Integer, value As Object) Implements IList.Insert
            Insert(index, CType(value, T))
        End Sub
        Private Sub IList_Remove(value As Object) Implements IList.Remove
            Remove(CType(value, T))
        End Sub
        Private Sub CopyTo(array As Array, index As Integer) Implements ICollection.CopyTo
            CType(List, ICollection).CopyTo(array, index)
        End Sub
#End Region
    End Class
#End Region

#Region "Value lists"
    Public Class ValueListItem
        Public Property CheckState As System.Windows.Forms.CheckState
        Public Sub New()
        End Sub
        Public Sub New(dataValue As Object)
            Me.DataValue = dataValue
        End Sub
        Public Sub New(dataValue As Object, displayText As String)
            Me.DataValue = dataValue : Me.DisplayText = displayText
        End Sub
        Public Property DataValue As Object
        Private _text As String
        Public Property DisplayText As String
            Get
                Return If(_text, If(DataValue Is Nothing, "", DataValue.ToString))
            End Get
            Set(value As String)
                _text = value
            End Set
        End Property
        Public Property Tag As Object
        Public Property Appearance As New Appearance
        Public Property Index As Integer
        Public Property ListObject As Object
        Public Overrides Function ToString() As String
            Return DisplayText
        End Function
    End Class

    Public Class ValueListItemsCollection
        Inherits KeyedItems(Of ValueListItem)
        ''' <summary>The value list that owns these items (Nothing for an editor's own list).</summary>
        Public Property ValueList As ValueList
        Public Event ItemsChanged As EventHandler
        Protected Overrides Function KeyOf(item As ValueListItem) As String
            Return If(item.DataValue Is Nothing, Nothing, item.DataValue.ToString)
        End Function
        Public Overloads Function Add(dataValue As Object, displayText As String) As ValueListItem
            Dim it As New ValueListItem(dataValue, displayText)
            MyBase.Add(it)
            Return it
        End Function
        Public Overloads Function Add(dataValue As Object) As ValueListItem
            If TypeOf dataValue Is ValueListItem Then MyBase.Add(CType(dataValue, ValueListItem)) : Return CType(dataValue, ValueListItem)
            Dim it As New ValueListItem(dataValue)
            MyBase.Add(it)
            Return it
        End Function
        Protected Overrides Sub OnAdded(item As ValueListItem)
            item.Index = List.Count - 1
        End Sub
        Friend Sub Renumber()
            For i = 0 To List.Count - 1
                List(i).Index = i
            Next
        End Sub
    End Class

    ''' <summary>Pairs of stored value and shown text, used by grid columns and combo editors.</summary>
    Public Class ValueList
        Public Sub New()
            ValueListItems.ValueList = Me
        End Sub
        Public Sub New(key As String)
            Me.Key = key
            ValueListItems.ValueList = Me
        End Sub
        Public Property Key As String
        ''' <summary>
        ''' Kept only: the items are never reordered by this style in this stub, whereas the library
        ''' sorts the list it shows by it.
        ''' </summary>
        Public Property SortStyle As ValueListSortStyle
        Public Property SelectedIndex As Integer = -1
        Public Property DisplayStyle As Integer
        Public Property MaxDropDownItems As Integer = 8
        Public Property Appearance As New Appearance
        Public Property ItemHeight As Integer
        Public Property Tag As Object
        Public ReadOnly Property ValueListItems As New ValueListItemsCollection
        Public Function FindByDataValue(value As Object) As ValueListItem
            For Each it In ValueListItems
                If SameValue(it.DataValue, value) Then Return it
            Next
            Return Nothing
        End Function
        ''' <summary>
        ''' Whether an item's data value stands for value: equal, the same text, or an enum member
        ''' and its number (an item of ExportType.HeliosOrange for 1000).
        ''' </summary>
        Friend Shared Function SameValue(DataValue As Object, value As Object) As Boolean
            If Object.Equals(DataValue, value) Then Return True
            If DataValue Is Nothing OrElse value Is Nothing Then Return False
            If DataValue.ToString = value.ToString Then Return True
            Dim Number = Function(o As Object) If(TypeOf o Is [Enum], Convert.ToInt64(o).ToString, o.ToString)
            Return Number(DataValue) = Number(value)
        End Function
        Public Function GetText(value As Object) As String
            Dim it = FindByDataValue(value)
            Return If(it Is Nothing, If(value Is Nothing, "", value.ToString), it.DisplayText)
        End Function
        Public Function FindStringExact(text As String) As Integer
            For Each it In ValueListItems
                If String.Equals(it.DisplayText, text, StringComparison.OrdinalIgnoreCase) Then Return it.Index
            Next
            Return -1
        End Function
        ''' <summary>The items whose check box is checked, in list order.</summary>
        Public ReadOnly Property CheckedItems As List(Of ValueListItem)
            Get
                Return ValueListItems.Cast(Of ValueListItem).Where(Function(x) x.CheckState = System.Windows.Forms.CheckState.Checked).ToList()
            End Get
        End Property
    End Class

    Public Class ValueListsCollection
        Inherits KeyedItems(Of ValueList)
        Public Overloads Function Add(key As String) As ValueList
            Dim v As New ValueList(key)
            MyBase.Add(v)
            Return v
        End Function
    End Class
#End Region

#Region "UI elements and filters"
    ''' <summary>A drawn part of a control. This stand-in keeps the whole control as one element.</summary>
    Public Class UIElement
        Public Sub New()
        End Sub
        Public Sub New(parent As UIElement)
            Me.Parent = parent
        End Sub
        Public Property Parent As UIElement
        Public Property Rect As Rectangle
        Public ReadOnly Property ClipRect As Rectangle
            Get
                ' Always equal to Rect here, whereas the library clips the element's rect by its
                ' ancestors.
                Return Rect
            End Get
        End Property
        ''' <summary>Draws the control's look of the element into the graphics.</summary>
        Public Sub Draw(g As Graphics, rect As Rectangle, doubleBuffer As Boolean, mode As AlphaBlendMode)
            ' doubleBuffer and mode are ignored. Each call renders the whole control into a new
            ' bitmap and copies the part inside rect, where the library draws the element and its
            ' child elements itself.
            If Control Is Nothing OrElse rect.Width <= 0 OrElse rect.Height <= 0 Then Return
            Using bmp As New Bitmap(Control.Width, Control.Height)
                Control.DrawToBitmap(bmp, New Rectangle(0, 0, Control.Width, Control.Height))
                g.DrawImage(bmp, rect, rect, GraphicsUnit.Pixel)
            End Using
        End Sub
        Public ReadOnly Property RectInsideBorders As Rectangle
            Get
                ' Equal to Rect in this stub, borders included, unlike the library, which leaves
                ' the border area out.
                Return Rect
            End Get
        End Property
        Public Property Control As Control
        Public ReadOnly Property ChildElements As New List(Of UIElement)
        Public Property Enabled As Boolean = True
        Public Property Appearance As New Appearance
        Public Overridable Function ElementFromPoint(p As Point) As UIElement
            For Each c In ChildElements
                If c.Rect.Contains(p) Then Return If(c.ElementFromPoint(p), c)
            Next
            Return If(Rect.Contains(p), Me, Nothing)
        End Function
        Public Overridable Function GetContext(type As Type) As Object
            ' Nothing for every element in this stub, whereas in the library an element returns
            ' the object it displays.
            Return Nothing
        End Function
        Public Overridable Function GetContext() As Object
            Return Nothing
        End Function
        Public Function GetDescendant(type As Type) As UIElement
            For Each c In ChildElements
                If type.IsInstanceOfType(c) Then Return c
                Dim d = c.GetDescendant(type)
                If d IsNot Nothing Then Return d
            Next
            Return Nothing
        End Function
        Public Function GetAncestor(type As Type) As UIElement
            Dim p = Parent
            While p IsNot Nothing
                If type.IsInstanceOfType(p) Then Return p
                p = p.Parent
            End While
            Return Nothing
        End Function
        Public Sub Invalidate()
            If Control IsNot Nothing Then Control.Invalidate(Rect)
        End Sub
        ''' <summary>
        ''' Does nothing in this stub. In the library it marks the child elements to be created
        ''' again before the next draw.
        ''' </summary>
        Public Sub DirtyChildElements()
        End Sub
    End Class

    Public Enum AlphaBlendMode
        [Default] = 0 : Disabled : Standard : Optimized
        CoverersAlpha
        Multiply
        Opaque
    End Enum
    Public Class ImageAndTextUIElement : Inherits UIElement
        Public Class ImageAndTextDependentTextUIElement : Inherits TextUIElement
        End Class
    End Class
    Public Class ImageAndTextUIElementEx : Inherits ImageAndTextUIElement
    End Class
    Public Class EditorWithTextDisplayTextUIElement : Inherits TextUIElement
    End Class
    Public Class TextUIElement : Inherits UIElement
        Public Property Text As String
    End Class
    Public Class ImageUIElement : Inherits UIElement
        Public Property Image As Image
    End Class
    Public Class ButtonUIElement : Inherits UIElement
    End Class
    Public Class EditorWithTextUIElement : Inherits UIElement
    End Class
    Public Interface IUIElementTextProvider
    End Interface

    Public Class UIElementDrawParams
        ''' <summary>The Office 2007 check box glyphs (a check editor's GlyphInfo); drawn as Windows Forms draws them.</summary>
        Public Shared ReadOnly Property Office2007CheckBoxGlyphInfo As Object = New Object
        Public Property Element As UIElement
        Public Property Graphics As Graphics
        Public Property AppearanceData As AppearanceData
        Public Property ElementDrawingRect As Rectangle
        Public Property InvalidRect As Rectangle
        Public Sub DrawImage(image As Image, rect As Rectangle, scaled As Boolean, attributes As Imaging.ImageAttributes)
            ' scaled and attributes are ignored: the image is always stretched into rect with no
            ' image attributes, unlike the library, which applies them.
            If image IsNot Nothing AndAlso Graphics IsNot Nothing Then Graphics.DrawImage(image, rect)
        End Sub
        Public Sub DrawBackColor(rect As Rectangle)
            If Graphics IsNot Nothing Then
                ' Fills one solid colour. The BackColor2, gradient and alpha settings that the
                ' library's background drawing uses are not applied here.
                Using b As New SolidBrush(AppearanceData.BackColor)
                    Graphics.FillRectangle(b, rect)
                End Using
            End If
        End Sub
        Public Sub DrawBorders(style As UIElementBorderStyle, sides As Border3DSide, color As Color, color2 As Color, rect As Rectangle, clip As Rectangle)
            If Graphics Is Nothing Then Return
            Using p As New Pen(color)
                ' style and clip are ignored and color2 is unused: each chosen side is a one-pixel
                ' line in color, where the library draws the given border style.
                If (sides And Border3DSide.Top) <> 0 Then Graphics.DrawLine(p, rect.Left, rect.Top, rect.Right - 1, rect.Top)
                If (sides And Border3DSide.Bottom) <> 0 Then Graphics.DrawLine(p, rect.Left, rect.Bottom - 1, rect.Right - 1, rect.Bottom - 1)
                If (sides And Border3DSide.Left) <> 0 Then Graphics.DrawLine(p, rect.Left, rect.Top, rect.Left, rect.Bottom - 1)
                If (sides And Border3DSide.Right) <> 0 Then Graphics.DrawLine(p, rect.Right - 1, rect.Top, rect.Right - 1, rect.Bottom - 1)
            End Using
        End Sub
        Public Sub DrawBorders(style As UIElementBorderStyle, sides As Border3DSide, color As Color, rect As Rectangle, clip As Rectangle)
            If Graphics IsNot Nothing Then
                Using p As New Pen(color)
                    ' style, sides and clip are ignored here: all four sides are always drawn as a
                    ' one-pixel rectangle, whereas the library draws only the sides asked for.
                    Graphics.DrawRectangle(p, rect.X, rect.Y, rect.Width - 1, rect.Height - 1)
                End Using
            End If
        End Sub
    End Class

    ''' <summary>Draws in place of or after a control's own drawing phases.</summary>
    Public Interface IUIElementDrawFilter
        Function GetPhasesToFilter(ByRef drawParams As UIElementDrawParams) As DrawPhase
        Function DrawElement(drawPhase As DrawPhase, ByRef drawParams As UIElementDrawParams) As Boolean
    End Interface
    ''' <summary>Adds or changes child elements after a control creates them.</summary>
    Public Interface IUIElementCreationFilter
        Sub AfterCreateChildElements(parent As UIElement)
        Function BeforeCreateChildElements(parent As UIElement) As Boolean
    End Interface

    ''' <summary>What a property change concerned: a chain from the changed member up to the control.</summary>
    Public Class PropChangeInfo
        Public Sub New(source As Object, propId As Object, trigger As PropChangeInfo)
            Me.Source = source : Me.PropId = propId : Me.Trigger = trigger
        End Sub
        Public ReadOnly Property Source As Object
        Public ReadOnly Property PropId As Object
        Public ReadOnly Property Trigger As PropChangeInfo
        Public Function FindSource(type As Type) As Object
            Dim p = Me
            While p IsNot Nothing
                If p.Source IsNot Nothing AndAlso type.IsInstanceOfType(p.Source) Then Return p.Source
                p = p.Trigger
            End While
            Return Nothing
        End Function
        Public Function FindPropId(propId As Object) As PropChangeInfo
            Dim p = Me
            While p IsNot Nothing
                If Object.Equals(p.PropId, propId) Then Return p
                p = p.Trigger
            End While
            Return Nothing
        End Function
        Public Overrides Function ToString() As String
            Dim s As String = ""
            Dim p = Me
            While p IsNot Nothing
                s &= If(s.Length > 0, ".", "") & If(p.Source Is Nothing, "", p.Source.GetType.Name & ".") & CStr(p.PropId)
                p = p.Trigger
            End While
            Return s
        End Function
    End Class

    Public Class PropertyChangedEventArgs
        Inherits EventArgs
        Public Sub New(changeInfo As PropChangeInfo)
            Me.ChangeInfo = changeInfo
        End Sub
        Public ReadOnly Property ChangeInfo As PropChangeInfo
    End Class
    Public Delegate Sub PropertyChangedEventHandler(sender As Object, e As PropertyChangedEventArgs)
#End Region

End Namespace
