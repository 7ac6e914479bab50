' Stand-in for Infragistics (Infragistics.Win.UltraWinScrollBar.UltraScrollBar,
' Infragistics.UltraChart.Shared.Events): the
' scroll bar that 041's chart settings panel holds, and the chart's data point
' events. Written from what the project's files call.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Infragistics.Win.UltraWinScrollBar
    Public Enum ScrollBarArrowStyle
        [Default] = 0 : None : BothAtLeftTop : BothAtRightBottom : SeparateAtEnds
        NextButtonToEnd
    End Enum

    ''' <summary>The scroll bar's settings; they act on the Windows Forms scroll bar that holds them.</summary>
    Public Class ScrollBarInfo
        Private ReadOnly _bar As ScrollBar
        Friend Sub New(bar As ScrollBar)
            _bar = bar
        End Sub
        Public Property Enabled As Boolean
            Get
                Return _bar.Enabled
            End Get
            Set(value As Boolean)
                _bar.Enabled = value
            End Set
        End Property
        Public Property Minimum As Integer
            Get
                Return _bar.Minimum
            End Get
            Set(value As Integer)
                _bar.Minimum = value
            End Set
        End Property
        ''' <summary>The highest value the bar reaches (LargeChange is 1, so Maximum is reached).</summary>
        Public Property Maximum As Integer
            Get
                Return _bar.Maximum
            End Get
            Set(value As Integer)
                _bar.Maximum = value
            End Set
        End Property
        Public Property Value As Integer
            Get
                Return _bar.Value
            End Get
            Set(value As Integer)
                _bar.Value = Math.Max(_bar.Minimum, Math.Min(_bar.Maximum, value))
            End Set
        End Property
        Public Property ScrollBarLook As New ScrollBarLook
        Public Property SetFocusOnClick As Boolean
        Public Property ViewStyle As ScrollBarViewStyle
    End Class

    ''' <summary>A horizontal scroll bar (Value, Scroll, ValueChanged are the Windows Forms ones).</summary>
    Public Class UltraScrollBar
        Inherits HScrollBar
        Implements System.ComponentModel.ISupportInitialize
        ''' <summary>The designer brackets its settings with these; nothing waits for the end.</summary>
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
        Public Sub New()
            LargeChange = 1
            ScrollBarInfo = New ScrollBarInfo(Me)
        End Sub
        Public ReadOnly Property ScrollBarInfo As ScrollBarInfo
        Public Property NonAutoSize As Size
    End Class
End Namespace

Namespace Infragistics.UltraChart.Shared.Events
    ''' <summary>A data point of the chart: its row and column labels and its value.</summary>
    Public Class ChartDataEventArgs
        Inherits EventArgs
        Public Sub New(rowLabel As String, columnLabel As String, dataValue As Double)
            Me.RowLabel = rowLabel
            Me.ColumnLabel = columnLabel
            Me.DataValue = dataValue
        End Sub
        Public ReadOnly Property RowLabel As String
        Public ReadOnly Property ColumnLabel As String
        Public ReadOnly Property DataValue As Double
        ''' <summary>The drawn item of the point.</summary>
        Public Property Primitive As Global.Infragistics.UltraChart.Core.Primitives.Primitive
    End Class
    Public Delegate Sub ChartDataEventHandler(sender As Object, e As ChartDataEventArgs)
End Namespace
