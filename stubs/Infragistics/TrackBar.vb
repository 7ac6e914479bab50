' Stand-in for the Infragistics track bar (Infragistics.Win.UltraWinEditors UltraTrackBar): the
' Windows Forms TrackBar with the value range named as Infragistics names it.
Namespace Infragistics.Win.UltraWinEditors

    Public Enum TrackBarViewStyle
        [Default] = 0 : Standard : Office2007
    End Enum

    Public Class TrackBarButtonSettings
        Public Property ShowIncrementButtons As DefaultableBoolean
        Public Property ShowMinMaxButtons As DefaultableBoolean
    End Class

    Public Class TrackBarTickmarkSettings
        Public Property Extent As Integer
        Public Property Visible As DefaultableBoolean
        Public Property Frequency As Integer
        Public Property TrackOffset As Integer
    End Class

    Public Class UltraTrackBar
        Inherits TrackBar
        Public Sub New()
            TickStyle = Windows.Forms.TickStyle.None
        End Sub
        Public Property Appearance As New Appearance
        Public Property BackColorInternal As Color
        Public Property ButtonSettings As New TrackBarButtonSettings
        Public Property TickmarkSettingsMajor As New TrackBarTickmarkSettings
        Public Property TickmarkSettingsMinor As New TrackBarTickmarkSettings
        Public Property ViewStyle As TrackBarViewStyle
        Public Shadows Property Padding As Size
        Public Property MinValue As Integer
            Get
                Return Minimum
            End Get
            Set(value As Integer)
                Minimum = value
            End Set
        End Property
        Public Property MaxValue As Integer
            Get
                Return Maximum
            End Get
            Set(value As Integer)
                Maximum = value
            End Set
        End Property
        Public Property ValueObject As Object
            Get
                Return Value
            End Get
            Set(value As Object)
                Me.Value = CInt(value)
            End Set
        End Property
    End Class
End Namespace
