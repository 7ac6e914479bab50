' Collapsible group panel for a custom list view. The constructor stores a key and caption, sizes
' the spacer and applies the initial expanded state. Add stacks items into the items panel.
' Expanded shows or hides that panel and sets the button glyph to "-" or "+", and the button click
' flips it. SetLayout rewrites the count label after construction and after each Add.
Imports System
Imports System.Windows.Forms
Imports System.ComponentModel
Public Class nextiscustomlistviewgroup
    Private iKey As String = ""
    Private iText As String = ""
    Private iExpanded As Boolean = False

    Public Sub New(ByVal Key As String, ByVal Text As String, ByVal GroupSpacing As Integer, ByVal Expanded As Boolean)
        MyBase.New()
        Me.InitializeComponent()
        iKey = Key
        iText = Text
        Me.lblGroupName.Text = Text
        Me.pnSpacer.Height = GroupSpacing
        ' Setting the property rather than the field keeps panel visibility and button glyph in
        ' step from the start.
        Me.Expanded = Expanded
        Me.SetLayout()

    End Sub

    ''' <summary>
    ''' Setting applies one value to all four sides; reading returns Padding.All, which is -1 once
    ''' the sides differ.
    ''' </summary>
    Public Property Spacing As Integer
        Get
            Return Padding.All
        End Get
        Set(ByVal Value As Integer)
            Padding = New Padding(Value)
        End Set
    End Property

    Public ReadOnly Property Key As String
        Get
            Return iKey
        End Get
    End Property

    Public Overrides Property Text() As String
        Get
            Return iText
        End Get
        Set(ByVal Value As String)
            iText = Value
            Me.lblGroupName.Text = Value
        End Set
    End Property

    Public Sub Add(ByVal Item As nextiscustomlistviewitem)
        Item.Dock = DockStyle.Top
        Me.pnGroupItems.Controls.Add(Item)
        ' BringToFront moves the item to child index 0, which is docked last. So each new item
        ' lands below the earlier ones and the items show top to bottom in add order.
        Item.BringToFront()
        Me.SetLayout()
    End Sub

    ''' <summary>
    ''' Only children named exactly "nextiscustomlistviewitem" are counted. The label written by
    ''' SetLayout counts every child, so the two totals can differ.
    ''' </summary>
    Public ReadOnly Property ItemsCount As Integer
        Get
            Dim Count As Integer = 0
            For Each Item As Control In Me.pnGroupItems.Controls
                If Item.Name.Equals("nextiscustomlistviewitem") Then
                    Count = Count + 1
                End If
            Next
            Return Count
        End Get
    End Property

    ''' <summary>
    ''' With three items added, index 0 maps to child 2, the first one added.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal Index As Integer) As nextiscustomlistviewitem
        Get
            ' Add inserts each item at index 0, so the child order is the reverse of add order.
            Return CType(Me.pnGroupItems.Controls(Me.pnGroupItems.Controls.Count - 1 - Index), nextiscustomlistviewitem)
        End Get
    End Property

    Public Property Expanded As Boolean
        Get
            Return iExpanded
        End Get
        Set(ByVal Value As Boolean)
            iExpanded = Value
            Try
                If Value = True Then
                    Me.pnGroupItems.Visible = True
                    Me.btnExpand.Text = "-"
                Else
                    Me.pnGroupItems.Visible = False
                    Me.btnExpand.Text = "+"
                End If
            Catch
            End Try
        End Set
    End Property

    Private Sub btnExpand_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExpand.Click
        If Me.Expanded = False Then
            Me.Expanded = True
        Else
            Me.Expanded = False
        End If
    End Sub

    Private Sub SetLayout()
        ' The number shown is appended to a localized prefix.
        lblPocet.Text = Translator.LocalizedStringByKey("<LS:16#>") & Me.pnGroupItems.Controls.Count
    End Sub

End Class
