' Holds the settings and runtime state of one entry in a main-bar menu: its key, caption,
' separator and drop-down flags, the key of a drop-down menu, and visibility. It also holds
' pressed and hovered flags that are hidden from the designer, plus a Region rectangle that other
' code assigns. RG measures the caption with the fixed Font and returns the entry's full bounds at
' a given position. RGText and RGButton both start from RG's result and split it into the caption
' area and the drop-down arrow area, so all three stay consistent.
Imports System.ComponentModel
Imports System.Xml.Serialization

<Serializable()> _
Public Class IFormMainBarCustomMenu

#Region " Serializable Properties "
    Private _Key As String = ""
    <XmlIgnore()> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)> _
    Public Property Key() As String
        Get
            Return _Key
        End Get
        Set(ByVal value As String)
            _Key = value
        End Set
    End Property

    Private _Text As String = ""
    <XmlIgnore()> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)> _
    Public Property Text() As String
        Get
            Return _Text
        End Get
        Set(ByVal value As String)
            _Text = value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to True and is hidden from the designer and property grid, so it cannot be set at
    ''' design time.
    ''' </summary>
    Private _Separator As Boolean = True
    <XmlIgnore()> _
    <Browsable(False)> _
    <EditorBrowsable(EditorBrowsableState.Never)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property Separator() As Boolean
        Get
            Return _Separator
        End Get
        Set(ByVal value As Boolean)
            _Separator = value
        End Set
    End Property

    Private _IsDropDown As Boolean = True
    <XmlIgnore()> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)> _
    Public Property IsDropDown() As Boolean
        Get
            Return _IsDropDown
        End Get
        Set(ByVal value As Boolean)
            _IsDropDown = value
        End Set
    End Property

    Private _DropDownMenuKey As String = ""
    <XmlIgnore()> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)> _
    Public Property DropDownMenuKey() As String
        Get
            Return _DropDownMenuKey
        End Get
        Set(ByVal value As String)
            _DropDownMenuKey = value
        End Set
    End Property

    Private _Visible As [Boolean] = True
    <XmlIgnore()> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)> _
    Public Property Visible() As [Boolean]
        Get
            Return _Visible
        End Get
        Set(ByVal value As [Boolean])
            _Visible = value
        End Set
    End Property
#End Region

#Region " State Properties - Serialization Hidden "
    ''' <summary>
    ''' Runtime interaction flags for this entry, reachable from the assembly and subclasses; they
    ''' are hidden from the designer and kept out of serialization.
    ''' </summary>
    Private _IsPressed As Boolean = False
    <XmlIgnore()> _
    <Browsable(False)> _
    <EditorBrowsable(EditorBrowsableState.Never)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Protected Friend Property IsPressed() As Boolean
        Get
            Return _IsPressed
        End Get
        Set(ByVal value As Boolean)
            _IsPressed = value
        End Set
    End Property

    Private _IsHovered As Boolean = False
    <XmlIgnore()> _
    <Browsable(False)> _
    <EditorBrowsable(EditorBrowsableState.Never)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Protected Friend Property IsHovered() As Boolean
        Get
            Return _IsHovered
        End Get
        Set(ByVal value As Boolean)
            _IsHovered = value
        End Set
    End Property
#End Region

#Region " Rendering Properties "
    ''' <summary>
    ''' TextPadding is added on both sides of the caption; ButtonSize is reserved on the right only
    ''' when IsDropDown is True.
    ''' </summary>
    Private TextPadding As Integer = 8
    Private ButtonSize As Integer = 12
    ''' <summary>
    ''' Width is padding plus measured caption plus padding plus the button width. For example, a
    ''' caption measuring 60 px on a drop-down entry gives 8 + 60 + 8 + 12 = 88 px. The height is
    ''' passed through unchanged.
    ''' </summary>
    Public Function RG(ByVal Left As Integer, ByVal Top As Integer, ByVal Height As Integer) As Rectangle
        ' IIf returns Object, which is converted back to Integer here.
        Dim ButtonSpace As Integer = IIf(IsDropDown, ButtonSize, 0)
        Dim TextSpace As Integer = TextPadding
        ' The Font property builds a new Font on every read, so Using disposes this copy after
        ' measuring.
        Using mFont As Font = Font
            Dim WidthSpace As Integer = (TextSpace + TextRenderer.MeasureText(Text, mFont).Width + TextPadding) + ButtonSpace
            Return New Rectangle(Left, Top, WidthSpace, Height)
        End Using
    End Function

    ''' <summary>
    ''' Removes both paddings and the button width from RG's width, which leaves exactly the
    ''' measured caption width. With the 88 px example, 88 - 16 - 12 = 60, starting 8 px in from
    ''' Left.
    ''' </summary>
    Public Function RGText(ByVal Left As Integer, ByVal Top As Integer, ByVal Height As Integer) As Rectangle
        Dim mBound As Rectangle = RG(Left, Top, Height)
        Dim ButtonSpace As Integer = IIf(IsDropDown, ButtonSize, 0)
        Dim TextSpace As Integer = TextPadding
        Return New Rectangle(mBound.Left + TextSpace, mBound.Top, mBound.Width - (TextPadding + TextSpace) - ButtonSpace, mBound.Height)
    End Function

    ''' <summary>
    ''' Places the arrow just inside the right padding. With Left = 100 and the 88 px example, X =
    ''' 100 + 88 - 8 - 12 = 168 and width = 12. When the entry is not a drop-down, the width is 0.
    ''' </summary>
    Public Function RGButton(ByVal Left As Integer, ByVal Top As Integer, ByVal Height As Integer) As Rectangle
        Dim mBound As Rectangle = RG(Left, Top, Height)
        Dim ButtonSpace As Integer = IIf(IsDropDown, ButtonSize, 0)
        Dim TextSpace As Integer = TextPadding
        Return New Rectangle((mBound.Left + mBound.Width) - TextPadding - ButtonSpace, mBound.Top, ButtonSpace, mBound.Height)
    End Function

    <XmlIgnore()> _
    <Browsable(False)> _
    <EditorBrowsable(EditorBrowsableState.Never)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Friend ReadOnly Property Font() As Font
        Get
            ' A new Font is returned on each read, so every caller owns the instance and must
            ' dispose it.
            Return New Font("Calibri", 14.5F, FontStyle.Regular, GraphicsUnit.Point)
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Set by other code; this class only stores the value and never computes it.
    ''' </summary>
    Private _Region As Rectangle
    <XmlIgnore()> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <Browsable(False)> _
    <EditorBrowsable(EditorBrowsableState.Never)> _
    Friend Property Region() As Rectangle
        Get
            Return _Region
        End Get
        Set(ByVal value As Rectangle)
            _Region = value
        End Set
    End Property

End Class
