' Stand-in for the Windows Forms host of the Windows Media Player control (AxWMPLib): a panel
' that shows the current medium and its state, keeps the playlist and raises the player's
' events when the current medium or the play state changes. Nothing is played aloud.
Imports WMPLib

Namespace AxWMPLib

    Public Class _WMPOCXEvents_CurrentItemChangeEvent
        Public pdispMedia As Object
        Public Sub New(ByVal pdispMedia As Object)
            Me.pdispMedia = pdispMedia
        End Sub
    End Class

    Public Class _WMPOCXEvents_MediaChangeEvent
        Public item As Object
        Public Sub New(ByVal item As Object)
            Me.item = item
        End Sub
    End Class

    Public Delegate Sub _WMPOCXEvents_CurrentItemChangeEventHandler(ByVal sender As Object, ByVal e As _WMPOCXEvents_CurrentItemChangeEvent)
    Public Delegate Sub _WMPOCXEvents_MediaChangeEventHandler(ByVal sender As Object, ByVal e As _WMPOCXEvents_MediaChangeEvent)

    Public Class AxWindowsMediaPlayer
        Inherits Panel
        Implements System.ComponentModel.ISupportInitialize, IWMPPlaylist, IWMPControls

        Public Event CurrentItemChange As _WMPOCXEvents_CurrentItemChangeEventHandler
        Public Event MediaChange As _WMPOCXEvents_MediaChangeEventHandler

        Private ReadOnly iItems As New List(Of IWMPMedia)
        Private iCurrent As Integer = -1
        Private iState As WMPPlayState = WMPPlayState.wmppsUndefined
        Private ReadOnly iLabel As New Label With {.Dock = DockStyle.Fill, .TextAlign = Drawing.ContentAlignment.MiddleCenter}

        Public Sub New()
            BorderStyle = BorderStyle.FixedSingle
            Controls.Add(iLabel)
        End Sub

        ''' <summary>The saved state of the control; the stand-in keeps it and reads nothing from it.</summary>
        Public Property OcxState As AxHost.State

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Function newMedia(ByVal bstrURL As String) As IWMPMedia
            Return New Media(bstrURL)
        End Function

        Public ReadOnly Property currentPlaylist As IWMPPlaylist
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property Ctlcontrols As IWMPControls
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property currentMedia As IWMPMedia
            Get
                Return If(iCurrent >= 0 AndAlso iCurrent < iItems.Count, iItems(iCurrent), Nothing)
            End Get
        End Property

        Public ReadOnly Property playState As WMPPlayState
            Get
                Return iState
            End Get
        End Property

#Region "Playlist"
        Public ReadOnly Property count As Integer Implements IWMPPlaylist.count
            Get
                Return iItems.Count
            End Get
        End Property

        Public ReadOnly Property Item(ByVal lIndex As Integer) As IWMPMedia Implements IWMPPlaylist.Item
            Get
                Return iItems(lIndex)
            End Get
        End Property

        Public Sub appendItem(ByVal pIWMPMedia As IWMPMedia) Implements IWMPPlaylist.appendItem
            iItems.Add(pIWMPMedia)
        End Sub

        Public Sub clear() Implements IWMPPlaylist.clear
            iItems.Clear()
            iCurrent = -1
            SetState(WMPPlayState.wmppsUndefined)
        End Sub
#End Region

#Region "Controls"
        Public Sub play() Implements IWMPControls.play
            If iItems.Count = 0 Then Return
            If iCurrent < 0 Then MoveTo(0)
            SetState(WMPPlayState.wmppsPlaying)
        End Sub

        Public Sub [stop]() Implements IWMPControls.stop
            If iCurrent >= 0 Then SetState(WMPPlayState.wmppsStopped)
        End Sub

        ''' <summary>The next medium; after the last one the playlist ends (wmppsMediaEnded).</summary>
        Public Sub [next]() Implements IWMPControls.next
            If iCurrent + 1 < iItems.Count Then
                MoveTo(iCurrent + 1)
                SetState(WMPPlayState.wmppsPlaying)
            ElseIf iCurrent >= 0 Then
                SetState(WMPPlayState.wmppsMediaEnded)
            End If
        End Sub

        Public Sub previous() Implements IWMPControls.previous
            If iCurrent > 0 Then
                MoveTo(iCurrent - 1)
                SetState(WMPPlayState.wmppsPlaying)
            End If
        End Sub
#End Region

        Private Sub MoveTo(ByVal Index As Integer)
            iCurrent = Index
            RaiseEvent CurrentItemChange(Me, New _WMPOCXEvents_CurrentItemChangeEvent(iItems(Index)))
        End Sub

        Private Sub SetState(ByVal State As WMPPlayState)
            iState = State
            iLabel.Text = If(currentMedia Is Nothing, "", currentMedia.name & "  " & currentMedia.durationString & "  " & State.ToString.Substring(5))
            ' The real control reports play-state changes through its own PlayStateChange event,
            ' which this stub does not have; here MediaChange is raised instead on every state
            ' change while a medium is current, with that medium as its item.
            If currentMedia IsNot Nothing Then RaiseEvent MediaChange(Me, New _WMPOCXEvents_MediaChangeEvent(currentMedia))
        End Sub
    End Class

End Namespace
