' Stand-in for Infragistics.Win.UltraWinSchedule's UltraCalendarCombo (a date picker with date
' buttons) and Infragistics.Win.UltraWinEditors.UltraOptionSet (a choice of value-list items),
' written from what the project's files call.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinSchedule.CalendarCombo
    Public Enum DateButtonType
        Today = 0 : None : Custom
    End Enum
    ''' <summary>A button of the drop-down calendar; Today sets the date to today.</summary>
    Public Class DateButton
        Public Property Type As DateButtonType
        Public Property Caption As String = ""
        Public Property [Date] As Date
        Public Property Key As String = ""
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinSchedule
    ''' <summary>Date picker whose Value is a date, or Nothing (shown as NullDateLabel) when empty.</summary>
    Public Class UltraCalendarCombo
        Inherits UltraWinEditors.UltraDateTimeEditor
        Implements System.ComponentModel.ISupportInitialize
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
        Public Event BeforeDropDown As CancelEventHandler
        Public Event AfterCloseUp As EventHandler
        Public Shadows ReadOnly Property DateButtons As New List(Of CalendarCombo.DateButton)
        Public Property NonAutoSizeHeight As Integer
        Public Property NullDateLabel As String = ""
        Public Property YearScrollButtonsVisible As DefaultableBoolean
        Public Property AllowNull As Boolean
            Get
                Return Nullable
            End Get
            Set(value As Boolean)
                Nullable = value
            End Set
        End Property
        ''' <summary>The .NET format string of the shown date ("dd.MM.yyyy").</summary>
        Public Shadows Property Format As String
            Get
                Return FormatString
            End Get
            Set(value As String)
                FormatString = value
            End Set
        End Property
        Protected Overrides Sub OnDropDown(e As EventArgs)
            ' A handler's Cancel is never read, so the calendar still drops down after
            ' BeforeDropDown is cancelled, unlike Infragistics, where cancelling this event keeps
            ' it closed.
            RaiseEvent BeforeDropDown(Me, New CancelEventArgs)
            MyBase.OnDropDown(e)
        End Sub
        Protected Overrides Sub OnCloseUp(e As EventArgs)
            MyBase.OnCloseUp(e)
            RaiseEvent AfterCloseUp(Me, e)
        End Sub
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinEditors
    ''' <summary>Radio buttons for the items; Value is the checked item's DataValue.</summary>
    Public Class UltraOptionSet
        Inherits Panel
        Implements System.ComponentModel.ISupportInitialize
        Private _syncing As Boolean
        ''' <summary>The designer brackets its settings with these; nothing waits for the end.</summary>
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
        Public Event ValueChanged As EventHandler
        Public Sub New()
            AddHandler Items.CollectionChanged, Sub() ShowItems()
        End Sub
        Public ReadOnly Property Items As New ValueListItemsCollection
        Public Property Appearance As New Appearance
        Public Property ItemAppearance As New Appearance
        Public Property ItemSpacingVertical As Integer
        Public Property ItemSpacingHorizontal As Integer
        Public Property ItemOrigin As Point
        Public Property UseOsThemes As DefaultableBoolean
        Public Property UseAppStyling As Boolean = True
        Public Property ValueMember As String = ""
        Public Property DisplayMember As String = ""
        Public Property BackColorInternal As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                If value <> Color.Empty Then BackColor = value
            End Set
        End Property
        Public Shadows Property BorderStyle As UIElementBorderStyle
        Private Sub ShowItems()
            _syncing = True
            Controls.Clear()
            Items.Renumber()
            Dim y = ItemOrigin.Y
            For Each it In Items
                ' Items go in a single column starting at ItemOrigin; ItemSpacingHorizontal,
                ' Appearance, ItemAppearance and BorderStyle are stored but never applied to the
                ' buttons.
                Dim rb As New RadioButton With {.Text = it.DisplayText, .Tag = it, .AutoSize = True, .Location = New Point(ItemOrigin.X, y), .Checked = it.CheckState = CheckState.Checked}
                AddHandler rb.CheckedChanged, Sub(s, e)
                                                  If Not _syncing AndAlso CType(s, RadioButton).Checked Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
                                              End Sub
                Controls.Add(rb)
                y += rb.PreferredSize.Height + ItemSpacingVertical
            Next
            _syncing = False
        End Sub
        Private ReadOnly Property Buttons As List(Of RadioButton)
            Get
                Return Controls.OfType(Of RadioButton).ToList
            End Get
        End Property
        Public Property CheckedIndex As Integer
            Get
                Dim b = Buttons
                Return b.FindIndex(Function(r) r.Checked)
            End Get
            Set(value As Integer)
                Dim b = Buttons
                If value >= 0 AndAlso value < b.Count Then
                    b(value).Checked = True
                Else
                    For Each r In b
                        r.Checked = False
                    Next
                End If
            End Set
        End Property
        Public Property CheckedItem As ValueListItem
            Get
                Dim i = CheckedIndex
                Return If(i < 0, Nothing, Items(i))
            End Get
            Set(value As ValueListItem)
                CheckedIndex = Items.IndexOf(value)
            End Set
        End Property
        Public Property Value As Object
            Get
                Dim it = CheckedItem
                Return If(it Is Nothing, Nothing, it.DataValue)
            End Get
            Set(value As Object)
                For i = 0 To Items.Count - 1
                    If Global.Infragistics.Win.ValueList.SameValue(Items(i).DataValue, value) Then
                        CheckedIndex = i
                        Return
                    End If
                Next
                CheckedIndex = -1
            End Set
        End Property
    End Class
End Namespace
