' Shows a strip of secondary tabs, one item per form of the controller item selected in an
' IMDITabsControler, and scrolls them sideways when they do not fit. Control comes from the
' controller's events: a newly selected item rebuilds the strip, FormAdded and TabClosing add or
' remove single items, and TabSelected marks the active item. Each rebuild ends in
' AutoScrollRefresh, which sizes the inner tab panel to the total width of its items, and in
' SetLayout, which collapses the strip to 13 px unless the item holds two or more forms. Redrawing
' is held off with Painting.SuspendDrawing and ResumeDrawing; for base-level forms TabSelecting
' suspends and TabSelected resumes, so those two run as a pair. The scroll labels shift the inner
' panel's Left by one tab width, and Paint draws one dot for each tab hidden on either side.
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinTabbedMdi
Imports System.Drawing.Imaging
Imports System.Windows.Forms


''' <summary>
''' A Panel whose children are an inner TabContainer that holds the tab items and is moved to
''' scroll, plus a 40 px right-docked panel holding the two scroll labels.
''' </summary>
Public Class IMDITabsSubControler
    Inherits Panel

#Region "Fields"

#Region "Style Subscribe"

    'When Style is changed change background image of control
    Private WithEvents StyleControlEvents As IMDIStyle.StyleControl = IMDIStyle.StyleControlEvents
    ''' <summary>
    ''' The field above is set from the shared IMDIStyle.StyleControlEvents, so every instance of
    ''' this strip listens to one source and swaps its background images when the style changes.
    ''' </summary>
    Private Sub StyleControlEvents_StyleChanged() Handles StyleControlEvents.StyleChanged
        Me.BackgroundImage = My.Resources.base_bg

        TabContainer.BackgroundImage = IMDIStyle.ImageBackground
        Me.Invalidate()
    End Sub

#End Region

    'all tabs are places in this container
    Private WithEvents TabContainer As New Panel
    'container for scroll tabs's buttons
    Private WithEvents ScrollContainerRight As New Panel

    'buttons for tabs scrolling
    Private WithEvents ScrollLeft As New ILabel
    ''' <summary>
    ''' Both labels are 20 px wide and docked left and right inside the 40 px ScrollContainerRight,
    ''' so together they fill it exactly.
    ''' </summary>
    Private WithEvents ScrollRight As New ILabel

    ''' <summary>
    ''' Declared WithEvents, so assigning a controller through TabsControler hooks
    ''' OnSlectedItemChanged, TabClosing, TabSelecting and TabSelected, and unhooks the previous
    ''' controller's handlers.
    ''' </summary>
    Private WithEvents iController As IMDITabsControler = Nothing

    'Selected Controler Item
    Private WithEvents ControlerItem As IMDITabsControlerItem = Nothing

    'varibales for expand/collapse layout of iMDITabsControler
    Private LayoutMaximized As Boolean = True
    ''' <summary>
    ''' LayoutMaximized starts True so the first SetLayout call, made with no controller item, sees
    ''' a state change and collapses the strip. LayoutLoaded makes the Layout handler do its setup
    ''' only once.
    ''' </summary>
    Private LayoutLoaded As Boolean = False

#End Region

#Region "Constructor"

    Public Sub New()
        MyBase.New()
        'necessary for no flickering
        Me.DoubleBuffered = True

        'add tab container and scroll container
        'set docking
        TabContainer.Location = New Point(0, 10)
        ' TabContainer sits 10 px down, so the top band stays free for the background, the corner
        ' image and the hidden-tab dots, which Paint draws at y 3.
        Controls.Add(TabContainer)
        ScrollContainerRight.Dock = DockStyle.Right
        ' ContainerWidth subtracts this width, so the scroll buttons never overlap the area where
        ' tabs count as visible.
        ScrollContainerRight.Width = 40
        ScrollContainerRight.BackColor = Color.Transparent
        Controls.Add(ScrollContainerRight)

        'set docking for scroll buttons
        With ScrollLeft
            .Dock = DockStyle.Left
            .Text = ""
            .Width = 20
            .Appearance.FontData.SizeInPoints = 15
            .Appearance.ForeColor = Color.White
            .Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
            .Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            .Appearance.Image = My.Resources.sipka_left
            .ImageSize = New Size(11, 15)
        End With
        With ScrollRight
            .Dock = DockStyle.Right
            .Text = ""
            .Width = 20
            .Appearance.FontData.SizeInPoints = 15
            .Appearance.ForeColor = Color.White
            .Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
            .Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            .Appearance.Image = My.Resources.sipka_right
            .ImageSize = New Size(11, 15)
        End With

        'add those two labels to their container
        ScrollContainerRight.Controls.Add(ScrollLeft)
        ScrollContainerRight.Controls.Add(ScrollRight)

        'sort z-order
        TabContainer.BringToFront()
        ' BringToFront on the scroll panel last keeps the buttons above the tab panel wherever the
        ' two overlap while scrolling.
        ScrollContainerRight.BringToFront()

        'set layout by number of tabs
        SetLayout()
    End Sub

#End Region

#Region "TabControler Implemetation"

    Public Property TabsControler() As IMDITabsControler
        Get
            ' Assignment goes through the WithEvents field iController, so the event handlers
            ' below follow the controller that is set here.
            Return iController
        End Get
        Set(ByVal value As IMDITabsControler)
            iController = value
        End Set
    End Property

    Private Sub iTabsControler_OnSlectedItemChanged(ByVal e As IMDITabsControlerItem) Handles iController.OnSlectedItemChanged
        ' Compares by reference, so selecting the same controller item again does not rebuild the
        ' strip.
        If Not e Is ControlerItem Then
            ControlerItem = e

            Init()
        End If
    End Sub

    ''' <summary>
    ''' iTabControler was changed
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Init()

        Try
            ' Init rebuilds the whole strip from ControlerItem.Forms; the Finally block makes sure
            ' layout and drawing resume even if item creation throws.
            Painting.SuspendDrawing(Me)

            If ControlerItem Is Nothing Then
                ClearControls()
            Else
                ClearControls()

                Dim frm As Form
                Dim Item As IMDITabsSubControlerItem
                ' Each form gets a new item docked Left, so the items line up in a row whose total
                ' width ScrollTabsTotal then sums.
                For Each frm In ControlerItem.Forms
                    Item = New IMDITabsSubControlerItem(frm)
                    TabContainer.Controls.Add(Item)
                    Item.Dock = DockStyle.Left
                Next
            End If

            ' False because drawing is already suspended by this method; AutoScrollRefresh only
            ' suspends by itself when called from Resize.
            AutoScrollRefresh(False)
        Catch ex As Exception
            Throw ex
        Finally
            Me.SetLayout()
            Painting.ResumeDrawing(Me)
        End Try
    End Sub

    Private Sub ClearControls()
' Removing a control while For Each walks the same collection breaks the enumeration, so after
' each removal the loop starts over from the label. It ends when a pass finds no
' IMDITabsSubControlerItem left; non-item children are kept.
Restart:
        Try
            For Each ctrl As Control In TabContainer.Controls
                If TypeOf ctrl Is IMDITabsSubControlerItem Then
                    TabContainer.Controls.Remove(ctrl)
                    ctrl.Dispose()
                    GoTo Restart
                End If
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub ControlerItem_FormAdded(ByVal f As System.Windows.Forms.Form) Handles ControlerItem.FormAdded
        Try
            Painting.SuspendDrawing(Me)

            ' Adds only the new form's tab instead of rebuilding everything; the Left dock places
            ' it in the row with the existing items.
            Dim SubIItem As New IMDITabsSubControlerItem(f)
            TabContainer.Controls.Add(SubIItem)
            SubIItem.Dock = DockStyle.Left

            AutoScrollRefresh(False)

        Catch ex As Exception
            Throw ex
        Finally
            Me.SetLayout()
            Painting.ResumeDrawing(Me)
        End Try
    End Sub

    ''' <summary>
    ''' TabClosing reaches this strip before the group drops the form, so the height follows here.
    ''' </summary>
    Private Sub ControlerItem_FormRemoved(ByVal f As System.Windows.Forms.Form) Handles ControlerItem.FormRemoved
        ' Only the height and visibility are recomputed here; the item for the removed form is
        ' taken out in the TabClosing handler.
        Me.SetLayout()
    End Sub

    ''' <summary>
    ''' Set layout and height by number of tabs
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetLayout()
        If Not ControlerItem Is Nothing Then
            ' Fewer than two forms collapses the strip, since a single form needs no secondary
            ' tabs. For example, an item with 1 form gives Height 13 with both panels hidden, and
            ' one with 3 forms gives Height 42 with both shown.
            If ControlerItem.Forms.Count < 2 Then

                ' Height and visibility change only when the state flips, so repeated calls with
                ' the same form count leave the control's size alone.
                If LayoutMaximized Then
                    Me.Height = 13
                    TabContainer.Visible = False
                    ScrollContainerRight.Visible = False
                End If
                LayoutMaximized = False
            Else
                If Not LayoutMaximized Then
                    Me.Height = 42
                    TabContainer.Visible = True
                    ScrollContainerRight.Visible = True
                End If
                LayoutMaximized = True
            End If
        Else
            ' With no controller item, for example after TabSelected clears it for exclusive
            ' forms, the strip always falls back to the collapsed 13 px state.
            If LayoutMaximized Then
                Me.Height = 13
                TabContainer.Visible = False
                ScrollContainerRight.Visible = False
            End If
            LayoutMaximized = False
        End If
    End Sub

    Private Sub iMDIController_TabClosing(ByVal sender As Object, ByVal e As CancelableMdiTabEventArgs) Handles iController.TabClosing
        Try
            ' Drawing is suspended for the whole search-and-remove step, but it is only resumed
            ' here when the closing tab's form is not active. An active form's close leaves the
            ' suspension to be lifted by a later ResumeDrawing, such as the one in TabSelected's
            ' base branch.
            Painting.SuspendDrawing(Me)
            Dim Item As Control
            For Each Item In TabContainer.Controls
                'find SubContainer which is closed
                If TypeOf Item Is IMDITabsSubControlerItem AndAlso DirectCast(Item, IMDITabsSubControlerItem).Form Is e.Tab.Form Then
                    TabContainer.Controls.Remove(Item)
                    Item.Dispose()
                    Exit For
                End If
            Next


            'scroll tans if tabs are in more than one line
            AutoScrollRefresh(False)
            'this will be raised more times close at the same time. Painting would be available for a short time
            If Not e.Tab.IsFormActive Then Painting.ResumeDrawing(Me)

        Catch ex As Exception
            Throw ex
        Finally
            Me.SetLayout()
        End Try

    End Sub

    Private Sub iMDIController_TabSelecting(ByVal sender As Object, ByVal e As CancelableMdiTabEventArgs) Handles iController.TabSelecting
        ' Only base-level forms suspend drawing here; the matching ResumeDrawing is in the base
        ' branch of TabSelected, so the two levels must stay in step.
        Select Case DirectCast(e.Tab.Form, IForm).Exclusive
            Case iForm.ExclusivityLevel._base
                Painting.SuspendDrawing(Me)
            Case iForm.ExclusivityLevel._hiddentabs
            Case iForm.ExclusivityLevel._exclusivewithinform
        End Select
    End Sub

    Private Sub iMDIController_TabSelected(ByVal sender As Object, ByVal e As MdiTabEventArgs) Handles iController.TabSelected
        Select Case DirectCast(e.Tab.Form, IForm).Exclusive
            Case iForm.ExclusivityLevel._base
                Dim Item As IMDITabsSubControlerItem
                ' The loop variable is typed as the item class, so every control in TabContainer
                ' is expected to be one; the constructor and the add paths only put such items
                ' there.
                For Each Item In TabContainer.Controls
                    If Item.Form Is e.Tab.Form Then
                        'select slected form's tab
                        Item.SetActive()
                    Else
                        Item.SetInactive()
                    End If
                Next

                Painting.ResumeDrawing(Me)

            Case iForm.ExclusivityLevel._exclusivewithinform
                ' Setting the WithEvents field to Nothing also unhooks FormAdded and FormRemoved
                ' from the old item, and it makes the next OnSlectedItemChanged see a new item and
                ' rebuild.
                ControlerItem = Nothing
                SetLayout()
            Case iForm.ExclusivityLevel._hiddentabs
                ControlerItem = Nothing
                SetLayout()
        End Select
    End Sub

#End Region

#Region "Painting"

    ''' <summary>
    ''' Runs its body only on the first Layout event: it clears padding, sets the tiled backgrounds
    ''' and applies SetLayout. Later layouts skip all of it.
    ''' </summary>
    Private Sub IMDITabsSubControler_Layout(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        'set layout background image only first time. When is set then "not work" (it means first will be executed paint event of TabContainer)
        If Me.LayoutLoaded = False Then
            Me.LayoutLoaded = True
            'remove padding
            Padding = New Padding(0, 0, 0, 0)

            Me.BackgroundImageLayout = ImageLayout.Tile
            Me.BackgroundImage = My.Resources.base_bg

            TabContainer.BackgroundImage = IMDIStyle.ImageBackground
            TabContainer.BackgroundImageLayout = ImageLayout.Tile

            Me.SetLayout()
            Exit Sub
        End If
    End Sub


    ''' <summary>
    ''' Fills the top 3 px row short of the last 3 px and everything below it with the style
    ''' texture, then places the 3x3 corner image in that free top-right spot.
    ''' </summary>
    Private Sub IMDITabsSubControler_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Me.Paint
        'empty background

        Using img As Bitmap = IMDIStyle.ImageBackground
            Using txtr As New TextureBrush(img)
                e.Graphics.FillRectangle(txtr, New Rectangle(New Point(0, 0), New Size(Me.Width - 3, 3)))
                e.Graphics.FillRectangle(txtr, New Rectangle(New Point(0, 3), New Size(Me.Width, Me.Height)))
            End Using
        End Using

        'top right curve
        Using img As Bitmap = IMDIStyle.ImageSubcontrolerRightCorn
            e.Graphics.DrawImageUnscaled(img, Me.Width - 3, 0, 3, 3)
        End Using

        If Not ControlerItem Is Nothing Then
            ' When collapsed, a 3 px gray band with a left border image is drawn at y 10, where
            ' the hidden tab panel would begin. The same band is drawn when there is no controller
            ' item at all.
            If ControlerItem.Forms.Count < 2 Then
                'border in left
                Using img As Bitmap = My.Resources.S_zalozka_gray_left
                    e.Graphics.DrawImageUnscaled(img, 0, 10, 3, 3)
                End Using
                'background
                Using img As Bitmap = My.Resources.gray_bg
                    Using txtr As New TextureBrush(img)
                        e.Graphics.FillRectangle(txtr, New Rectangle(New Point(3, 10), New Size(Me.Width, 3)))
                    End Using
                End Using

            End If
        Else
            'background
            Using img As Bitmap = My.Resources.gray_bg
                Using txtr As New TextureBrush(img)
                    'border in left
                    Using img2 As Bitmap = My.Resources.S_zalozka_gray_left
                        e.Graphics.DrawImageUnscaled(img2, 0, 10, 3, 3)
                    End Using
                    e.Graphics.FillRectangle(txtr, New Rectangle(New Point(3, 10), New Size(Me.Width, 3)))
                End Using
            End Using
        End If
        'draw animation points when scrollButtons are tan less
        Using brush As Brush = New SolidBrush(Color.Gainsboro)
            Using pen As Pen = New Pen(Brushes.Gainsboro)

                Dim Xpos, Heigh, Width As Integer
                Dim pt As Point
                Dim rc As Rectangle
                Dim sz As Size

                'tabs on left
                'eleses betwen
                Xpos = 8
                'eleses heigh and width
                Width = 4
                Heigh = 4
                ' One 4x4 dot per tab hidden on the left, spaced 8 px from x 0; for example 3
                ' hidden tabs give dots at x 0, 8 and 16.
                For i As Integer = 0 To ScrollTabsOnLeft.TabsCount - 1
                    pt = New Point(Xpos * i, 3)
                    sz = New Size(Width, Heigh)
                    rc = New Rectangle(pt, sz)
                    e.Graphics.DrawEllipse(pen, rc)
                    e.Graphics.FillEllipse(brush, rc)
                Next


                'tabs on right
                'eleses betwen
                'eleses heigh and width
                For i As Integer = 0 To ScrollTabsOnRight.TabsCount - 1
                    ' Dots for right-hidden tabs run leftward from just before the scroll buttons:
                    ' with Width 300 and 2 hidden tabs they sit at x 250 and 242.
                    pt = New Point(Me.Width - 45 - (5 + Xpos * i), 3)
                    sz = New Size(Width, Heigh)
                    rc = New Rectangle(pt, sz)
                    e.Graphics.DrawEllipse(pen, rc)
                    e.Graphics.FillEllipse(brush, rc)
                Next
            End Using
        End Using
    End Sub

    Private Function GetFlags() As TextFormatFlags
        Dim Flags As TextFormatFlags
        Flags = TextFormatFlags.HorizontalCenter Or _
                                             TextFormatFlags.VerticalCenter Or _
                                              TextFormatFlags.WordEllipsis
        Return Flags
    End Function

    Private Function GetFont() As System.Drawing.Font
        Dim TextFont As Font
        Dim FontStyle As FontStyle = FontStyle.Regular
        TextFont = New Font("Calibri", 7, FontStyle, GraphicsUnit.Point)
        Return TextFont
    End Function
#End Region

#Region "AutoScroll"

    ''' <summary>
    ''' scroll when is resize
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub IMDITabsSubControler_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Passes True because a resize is not already wrapped in a suspend, unlike the other
        ' callers of AutoScrollRefresh.
        AutoScrollRefresh(True)
    End Sub

    ''' <summary>
    ''' Return width of container without Right Scroll Container
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property ContainerWidth() As Integer
        Get
            ' For example Width 300 leaves 260 px in which tabs count as visible.
            Return Me.Width - ScrollContainerRight.Width
        End Get
    End Property
    ''' <summary>
    ''' Get hidden tabs on right
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property ScrollTabsOnRight() As HiddenTabsInfo
        Get
            Dim ScrollInfo As New HiddenTabsInfo
            With ScrollInfo
                Dim ctrl As IMDITabsSubControlerItem
                For Each ctrl In TabContainer.Controls
                    ' ctrl.Left is relative to TabContainer, so adding TabContainer.Left gives the
                    ' tab's right edge in this control's coordinates. Any tab ending past
                    ' ContainerWidth, even partly, counts as hidden.
                    If ctrl.Left + ctrl.Width + TabContainer.Left > ContainerWidth Then
                        ScrollInfo.Size += ctrl.Width
                        ScrollInfo.TabsCount += 1
                        ' NextTabSize keeps the width of the first hidden tab met in Controls
                        ' order and stays 0 when nothing is hidden, so a scroll by it then moves
                        ' nothing.
                        If ScrollInfo.NextTabSize = 0 Then
                            ScrollInfo.NextTabSize = ctrl.Width
                        End If
                    End If
                Next
            End With
            Return ScrollInfo
        End Get
    End Property
    Private ReadOnly Property ScrollTabsOnLeft() As HiddenTabsInfo
        Get
            Dim ScrollInfo As New HiddenTabsInfo
            With ScrollInfo
                Dim ctrl As IMDITabsSubControlerItem
                For Each ctrl In TabContainer.Controls
                    ' A tab is hidden on the left when its left edge lies before the visible
                    ' start, -TabContainer.Left. With TabContainer.Left at -120, a tab at Left 100
                    ' counts, since 100 < 120.
                    If ctrl.Left < TabContainer.Left * -1 Then
                        ScrollInfo.Size += ctrl.Width
                        ScrollInfo.TabsCount += 1
                        If ScrollInfo.NextTabSize = 0 Then
                            ScrollInfo.NextTabSize = ctrl.Width
                        End If
                    End If
                Next
            End With
            Return ScrollInfo
        End Get
    End Property

    ''' <summary>
    ''' Return number of all tabs and total size
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property ScrollTabsTotal() As HiddenTabsInfo
        Get
            ' Counts every item, hidden or not; AutoScrollRefresh uses the summed width to size
            ' TabContainer.
            Dim ScrollInfo As New HiddenTabsInfo
            With ScrollInfo
                Dim ctrl As IMDITabsSubControlerItem
                For Each ctrl In TabContainer.Controls
                    ScrollInfo.Size += ctrl.Width
                    ScrollInfo.TabsCount += 1
                Next
            End With
            Return ScrollInfo
        End Get
    End Property

    Private Sub AutoScrollRefresh(WithSuspend As Boolean)
        If WithSuspend Then Painting.SuspendDrawing(Me)
        Dim TabsRigthScrollInfo As HiddenTabsInfo = ScrollTabsTotal

        ' TabContainer becomes exactly as wide as the sum of its tab widths; its Left is kept, so
        ' the current scroll stays in place.
        TabContainer.Size = New Size(TabsRigthScrollInfo.Size, Me.Height)
        'scroll all tabs to left when all tabs fit into container
        If TabsRigthScrollInfo.Size <= ContainerWidth Then
            TabContainer.Location = New Point(0, 10)
        End If

        If WithSuspend Then Painting.ResumeDrawing(Me)
    End Sub

    Private Sub ScrollLeft_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ScrollLeft.MouseDown
        Painting.SuspendDrawing(Me)
        Dim CurrentScroll As HiddenTabsInfo = ScrollTabsOnLeft

        ' Moves right by one hidden tab's width, but snaps to 0 if that would go past the start.
        ' With Left -50 and NextTabSize 80, -50+80 is not below 0, so Left becomes 0.
        If TabContainer.Left + CurrentScroll.NextTabSize < 0 Then
            TabContainer.Left = TabContainer.Left + CurrentScroll.NextTabSize
        Else
            'scroll to first tab
            TabContainer.Left = 0
        End If
        AutoScrollRefresh(False)
        Painting.ResumeDrawing(Me)
    End Sub

    Private Sub ScrollRight_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ScrollRight.MouseDown
        Painting.SuspendDrawing(Me)
        Dim CurrentScroll As HiddenTabsInfo = ScrollTabsOnRight

        ' Subtracting TabContainer.Left from both sides leaves NextTabSize < total hidden width,
        ' which is true only when more than one tab is hidden. With hidden widths 80 and 60 the
        ' panel moves by 80; with a single hidden 80 px tab the else branch moves it by the same
        ' 80.
        If (TabContainer.Left - CurrentScroll.NextTabSize > TabContainer.Left - ScrollTabsOnRight.Size) Then
            TabContainer.Left = TabContainer.Left - CurrentScroll.NextTabSize
        Else
            'scroll to last tab
            TabContainer.Left = TabContainer.Left - ScrollTabsOnRight.Size
        End If
        AutoScrollRefresh(False)
        Painting.ResumeDrawing(Me)
    End Sub

    Private Function GetLeftTabToScroll() As IMDITabsSubControlerItem
        ' Compares ctrl.Left with 0 inside TabContainer's own coordinates and returns the first
        ' item in Controls order with a negative Left, or Nothing.
        For Each ctrl As IMDITabsSubControlerItem In TabContainer.Controls
            'return first tab on left between left bounds
            If ctrl.Left < 0 Then
                Return ctrl
            End If
        Next
        Return Nothing
    End Function

    Private Function GetRightTabToScroll() As IMDITabsSubControlerItem
        Dim Result As IMDITabsSubControlerItem = Nothing
        ' Returns the last item met before the first one whose right edge fits within
        ' TabContainer.Width plus 1 px; if the first item already fits, the result is Nothing.
        For Each ctrl As IMDITabsSubControlerItem In TabContainer.Controls
            'stop at first fully visible tab
            If ctrl.Left + ctrl.Width <= TabContainer.Width + 1 Then
                Exit For
            End If
            Result = ctrl
        Next
        Return Result
    End Function

    Private Function GetLastVisibleTab() As IMDITabsSubControlerItem
        ' Sets a single border and the Invisible state on items lying past either edge of
        ' TabContainer, and no border with FullVisible on the rest. It returns Nothing in every
        ' case.
        For Each ctrl As IMDITabsSubControlerItem In TabContainer.Controls
            If ctrl.Left + ctrl.Width > TabContainer.Width + 1 Then
                ctrl.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
                ctrl.ScrollState = IMDITabsSubControlerItem.ScrollVisibility.Invisible
            ElseIf ctrl.Left < 0 Then
                ctrl.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
                ctrl.ScrollState = IMDITabsSubControlerItem.ScrollVisibility.Invisible
            Else
                ctrl.BorderStyle = Windows.Forms.BorderStyle.None
                ctrl.ScrollState = IMDITabsSubControlerItem.ScrollVisibility.FullVisible
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Info about hidden Control
    ''' </summary>
    ''' <remarks></remarks>
    Private Class HiddenTabsInfo
        ''' <summary>
        ''' TabsCount and Size are summed over the matched tabs, and NextTabSize holds the first
        ''' match's width; all three start at 0, so an empty result scrolls by nothing.
        ''' </summary>
        Public Property TabsCount() As Integer
        Public Property Size() As Integer
        Public Property NextTabSize() As Integer

        Public Sub New()
            TabsCount = 0
            Size = 0
            NextTabSize = 0
        End Sub
    End Class

#End Region

End Class
