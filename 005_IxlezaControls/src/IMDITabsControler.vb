' Keeps a vertical strip of tab items beside an Infragistics tabbed MDI manager, with one
' IMDITabsControlerItem for each form type that gathers the forms of that type. The manager's
' InitializeTab, TabSelecting, TabSelected and TabClosing events drive the strip. A new form joins
' an item or creates one, a selection marks one item active and tracks the form's exclusivity
' level, and a close removes the form or the whole item. After the item count changes,
' AutoSizeRefresh sets the holder height and AutoScrollRefresh copies the container's scroll range
' to the separate ScrollBar. Changes are wrapped in Painting.SuspendDrawing and ResumeDrawing
' pairs, and the selection pair is split across TabSelecting and TabSelected.
Imports Infragistics.Win.UltraWinTabbedMdi

Public Class IMDITabsControler
    Inherits System.Windows.Forms.Panel
    Implements Infragistics.Win.UltraWinDock.IDockingArea

    ''' <summary>
    ''' The shared style notifier; any style change repaints this panel.
    ''' </summary>
    Private WithEvents StyleControlEvents As IMDIStyle.StyleControl = IMDIStyle.StyleControlEvents
    Private Sub StyleControlEvents_StyleChanged() Handles StyleControlEvents.StyleChanged
        Me.Invalidate()
    End Sub

    Public ReadOnly Property PriorityLevel As Integer Implements Infragistics.Win.UltraWinDock.IDockingArea.PriorityLevel
        Get
            Return 3
        End Get
    End Property
    Private WithEvents iMDIController As Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager

    Public Event TabClosing(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabbedMdi.CancelableMdiTabEventArgs)

    Public Event TabSelecting(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabbedMdi.CancelableMdiTabEventArgs)
    Public Event TabSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabbedMdi.MdiTabEventArgs)


    ''' <summary>
    ''' The holder grows one 36-pixel row per item up to this count and scrolls beyond it: 6 gives
    ''' 36 × 6 + 4 = 220 pixels.
    ''' </summary>
    Public Property MaxTabs As Integer = 6

    ' Tab Container
    Private WithEvents TabContainer As New Panel

    ''' <summary>
    ''' A top-docked holder whose height AutoSizeRefresh sets; it contains TabContainer, which fills
    ''' it, and ScrollBar, which is docked at the right.
    ''' </summary>
    Private WithEvents TabContainerHolder As New Panel 'a testing tab pane holder

    ' Splitter and Scrollbar for this holder
    Private WithEvents ScrollBar As New IMDITabsScrollBar
    Private WithEvents Splitter As New IMDISplitterHorizontal


    ''' <summary>
    ''' CreateControls must run before the two refresh calls, because both read TabContainer,
    ''' TabContainerHolder, Splitter and ScrollBar.
    ''' </summary>
    Sub New()
        BackColor = IMDITab.StyleColorBase
        DoubleBuffered = True
        Me.SetStyle(ControlStyles.ContainerControl, True)
        Me.AutoScroll = True
        CreateControls()

        AutoSizeRefresh()
        AutoScrollRefresh(False)
        isInitialized = True

    End Sub
    ' Initialized
    Dim isInitialized As Boolean = False

    Public Property MaxSizePercent As Integer = 50

    ''' <summary>
    ''' Counts every control in TabContainer, which the code here fills only with tab items.
    ''' </summary>
    Public ReadOnly Property TabsCount As Integer
        Get
            Return TabContainer.Controls.Count
        End Get
    End Property

    ' Vytvorenie buniek
    Private Sub CreateControls()

        TabContainer.Height = Me.Height / 2

        TabContainerHolder.Dock = DockStyle.Top
        TabContainerHolder.AutoScroll = False
        TabContainer.Padding = New System.Windows.Forms.Padding(0, 0, 0, 1)

        Me.Controls.Add(TabContainerHolder)


        Splitter.Dock = DockStyle.Top
        Me.Controls.Add(Splitter) 'this hides it

        TabContainerHolder.Controls.Add(TabContainer)
        TabContainer.Dock = DockStyle.Fill

        TabContainer.BackgroundImage = My.Resources.base_bg
        TabContainer.BringToFront()

        TabContainer.AutoScroll = False

        ScrollBar.Visible = False
        ScrollBar.Maximum = 50

        ' for autoresize of this contrrol, we need each dock set to fill and to no specific width or height

        ScrollBar.AutoSize = False
        ' Sending the bar to the back makes it dock before the Fill container, so TabContainer
        ' fills only the width the bar leaves.
        ScrollBar.Dock = DockStyle.Right
        ScrollBar.Width = 15
        TabContainerHolder.Controls.Add(ScrollBar)
        ScrollBar.Visible = True
        ScrollBar.SendToBack() 'Won't go under
        TabContainerHolder.BringToFront()
        Splitter.BringToFront()
    End Sub

    ''' <summary>
    ''' WinForms docks from the back of the z-order, so keeping the holder at the very back pins it
    ''' to the top edge with the splitter just below it, in front of any other control added later.
    ''' </summary>
    Private Sub IMDITabsControler_ControlAdded(sender As Object, e As ControlEventArgs) Handles Me.ControlAdded
        Splitter.SendToBack()

        TabContainerHolder.SendToBack()
    End Sub


    ''' <summary>
    ''' Drops the style subscription and disposes the owned scroll bar and container along with the
    ''' panel.
    ''' </summary>
    Private Sub IMDITabsControler_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        StyleControlEvents = Nothing
        TabContainer.Controls.Remove(ScrollBar)
        Me.Controls.Remove(TabContainer)
        ScrollBar.Dispose()
        TabContainer.Dispose()
    End Sub

    ' Vlastnost ukazuje na vnutornu property
    Property MDIController As UltraTabbedMdiManager
        Get
            Return iMDIController
        End Get
        Set(ByVal value As UltraTabbedMdiManager)
            iMDIController = value
            iMDIController.BorderStyle = Infragistics.Win.UltraWinTabbedMdi.MdiClientBorderStyle.Line
            iMDIController.TabGroupSettings.TabStyle = Infragistics.Win.UltraWinTabs.TabStyle.Office2010Ribbon



        End Set
    End Property

    ' Sprava pridania noveho tabu
    Private Sub iMDIController_InitializeTab(sender As Object, e As Infragistics.Win.UltraWinTabbedMdi.MdiTabEventArgs) Handles iMDIController.InitializeTab
        ' Forms with hidden tabs or exclusive within their form get no entry in the strip.
        If TypeOf e.Tab.Form Is IForm AndAlso DirectCast(e.Tab.Form, IForm).Exclusive = IForm.ExclusivityLevel._hiddentabs Then Exit Sub
        If TypeOf e.Tab.Form Is IForm AndAlso DirectCast(e.Tab.Form, IForm).Exclusive = IForm.ExclusivityLevel._exclusivewithinform Then Exit Sub

        Painting.SuspendDrawing(Me)
        ' A form whose type already has an item joins that item and nothing new is created; any
        ' item checked before the match is set inactive.
        For Each TTabItem As Object In TabContainer.Controls
            If TypeOf TTabItem Is IMDITabsControlerItem Then
                Dim TIT As IMDITabsControlerItem = DirectCast(TTabItem, IMDITabsControlerItem)
                If TIT.FormType = e.Tab.Form.GetType.ToString Then
                    TIT.AddForm(e.Tab.Form)
                    ' Resumes before the early exit so each SuspendDrawing stays paired with a
                    ' ResumeDrawing.
                    Painting.ResumeDrawing(Me)
                    Exit Sub
                Else
                    TIT.SetInactive()
                End If
            End If
        Next

        ' The first form of a new type gets its own item; the holder is then resized and the
        ' scroll range refreshed for the new count.
        Dim TabItem = New IMDITabsControlerItem(e.Tab.Form, Me)

        TabContainer.Controls.Add(TabItem)
        TabItem.Dock = DockStyle.Top

        AutoSizeRefresh()
        AutoScrollRefresh(False)
        Painting.ResumeDrawing(Me)
    End Sub

    ' Udalost nastala pri vybrani nodu
    Public Event OnSlectedItemChanged(e As IMDITabsControlerItem)

    ' Udalost nastala pri zmene hladiny exkluzivity
    Public Event OnExclusiveLevelChange(ByVal [Level] As IForm.ExclusivityLevel, ByVal PrevLevel As IForm.ExclusivityLevel)


    ' Povodna hodnota pre detekciu zmeny exkluzivity
    Dim iLastExclusiveLevel As IForm.ExclusivityLevel = IForm.ExclusivityLevel._base
    Public ReadOnly Property ExclusiveLevel As IForm.ExclusivityLevel
        Get
            Return iLastExclusiveLevel
        End Get
    End Property


    ' Odchytena udalost zmeny noveho nodu
    Private Sub iMDIController_TabSelecting(sender As Object, e As Infragistics.Win.UltraWinTabbedMdi.CancelableMdiTabEventArgs) Handles iMDIController.TabSelecting

        ' Malo by ukazat spravu
        If TypeOf iMDIController.MdiParent.ActiveMdiChild Is IForm AndAlso DirectCast(iMDIController.MdiParent.ActiveMdiChild, IForm).Exclusive = IForm.ExclusivityLevel._exclusivewithinform Then
            ' While the active child is exclusive within its form, switching tabs is refused. The
            ' active MDI child is checked to be an IForm before the cast above.
            e.Cancel = True

        Else


            ' This suspension is resumed in TabSelected, or here if the selection is cancelled.
            Painting.SuspendDrawing(Me)

            ' Subscribers get the same arguments and may cancel; the suspension then ends on the
            ' next line, because TabSelected does not follow.
            RaiseEvent TabSelecting(sender, e)
            If e.Cancel Then Painting.ResumeDrawing(Me)

        End If
    End Sub
    Private Sub iMDIController_TabSelected(sender As Object, e As Infragistics.Win.UltraWinTabbedMdi.MdiTabEventArgs) Handles iMDIController.TabSelected

        ' Malo by ukazat spravu
        If Not TypeOf e.Tab.Form Is IForm OrElse DirectCast(e.Tab.Form, IForm).Exclusive <> IForm.ExclusivityLevel._exclusivewithinform Then

            For Each TTabItem As Object In TabContainer.Controls
                If TypeOf TTabItem Is IMDITabsControlerItem Then
                    Dim TIT As IMDITabsControlerItem = DirectCast(TTabItem, IMDITabsControlerItem)
                    If TIT.FormType = e.Tab.Form.GetType.ToString Then
                        TIT.SetActive()
                        TIT.ActiveForm = e.Tab.Form
                        RaiseEvent OnSlectedItemChanged(TIT)
                    Else
                        TIT.SetInactive()
                    End If
                End If
            Next

            Painting.ResumeDrawing(Me)
            RaiseEvent TabSelected(sender, e)
        Else
            ' Drawing is resumed on both branches, matching the suspension made in TabSelecting.
            Painting.ResumeDrawing(Me)
        End If

        ' Novy exkluzivny node
        If TypeOf e.Tab.Form Is IForm AndAlso DirectCast(e.Tab.Form, IForm).Exclusive <> iLastExclusiveLevel Then
            Dim PrevLevel As IForm.ExclusivityLevel = iLastExclusiveLevel
            iLastExclusiveLevel = DirectCast(e.Tab.Form, IForm).Exclusive
            RaiseEvent OnExclusiveLevelChange(DirectCast(e.Tab.Form, IForm).Exclusive, PrevLevel)
        End If

    End Sub

    Private Sub iMDIController_TabClosing(sender As Object, e As Infragistics.Win.UltraWinTabbedMdi.CancelableMdiTabEventArgs) Handles iMDIController.TabClosing
        ' Raised before the strip is updated for the closing form.
        RaiseEvent TabClosing(sender, e)
        ' A subscriber can cancel the close, and then the strip stays untouched.
        If e.Cancel Then Exit Sub

        Painting.SuspendDrawing(Me)
        For Each TOnbj As Object In TabContainer.Controls
            If TypeOf TOnbj Is IMDITabsControlerItem Then
                Dim TIT As IMDITabsControlerItem = DirectCast(TOnbj, IMDITabsControlerItem)
                If TIT.FormType = e.Tab.Form.GetType.ToString Then
                    ' The last form of its type takes the whole item with it, which is removed and
                    ' disposed; otherwise only that form leaves the item.
                    If TIT.Forms.Count = 1 Then
                        TIT.Forms.Remove(e.Tab.Form)
                        ' Ak jeho zaznamy su prazne, treba zatvorit cely tab
                        TabContainer.Controls.Remove(TIT)
                        TIT.Dispose()
                    Else
                        TIT.RemoveForm(e.Tab.Form)
                    End If
                End If
            End If
        Next


        ' Pocitadlo cistych tabov
        Dim CleanTabsCount As Integer = 0
        ' Counts the items still present after the removal; zero raises
        ' OnSlectedItemChanged(Nothing) so listeners drop their selection.
        For Each TObj As Object In TabContainer.Controls
            If TypeOf TObj Is IMDITabsControlerItem Then CleanTabsCount += 1
        Next

        AutoSizeRefresh()
        AutoScrollRefresh(False)

        ' V pripade, ze nie je ziaden tab vyberany
        If CleanTabsCount = 0 Then RaiseEvent OnSlectedItemChanged(Nothing)


        Painting.ResumeDrawing(Me)
    End Sub

    Private LastControlsCount As Integer = 0
    ' Automaticka velkost. Smernik pre mierku zobrazania
    Private Sub AutoSizeRefresh()
        ' Resizes only when the item count differs from the last call or the last count was 0, so
        ' repeated calls with an unchanged count do nothing.
        If Not LastControlsCount = TabContainer.Controls.Count Or LastControlsCount = 0 Then
            LastControlsCount = TabContainer.Controls.Count

            Dim TabsCount As Integer = TabContainer.Controls.Count
            Dim TabContainerHolderSize As Integer = 0

            ' With MaxTabs 6: 0 items give 0 pixels, 3 give 36 × 3 + 4 = 112, and 6 or more give
            ' 220.
            If TabsCount = 0 Then
                TabContainerHolderSize = 0
            ElseIf TabsCount > 0 And TabsCount < MaxTabs Then
                TabContainerHolderSize = 36 * TabsCount + 4
            Else
                TabContainerHolderSize = 36 * MaxTabs + 4
            End If
            TabContainerHolder.Height = TabContainerHolderSize

            ' The splitter is hidden while there are no items; otherwise the holder returns to the
            ' back so it keeps the top edge.
            If LastControlsCount = 0 Then
                Splitter.Visible = False
            Else
                Splitter.Visible = True
                TabContainerHolder.SendToBack()
            End If

        End If
    End Sub

    ' Obnovenie scrollu
    Private Sub AutoScrollRefresh(ByVal WithSuspend As Boolean)

        If WithSuspend Then Painting.SuspendDrawing(TabContainerHolder)
        TabContainer.AutoScroll = True
        ScrollBar.LargeChange = TabContainer.VerticalScroll.LargeChange
        ScrollBar.Minimum = 0
        ScrollBar.Maximum = TabContainer.VerticalScroll.Maximum
        ScrollBar.Visible = TabContainer.VerticalScroll.Visible
        TabContainer.AutoScroll = False

        If WithSuspend Then Painting.ResumeDrawing(TabContainerHolder)

    End Sub

    ''' <summary>
    ''' The bar value becomes the container's scroll offset: 72 moves the items up by 72 pixels.
    ''' </summary>
    Private Sub ScrollBar_ValueChanged(Value As Integer) Handles ScrollBar.ValueChanged
        TabContainer.AutoScrollPosition = New Point(0, Value)
        TabContainer.Invalidate()
    End Sub

    Private Sub TabContainer_ControlAdded(sender As Object, e As ControlEventArgs) Handles TabContainer.ControlAdded
    End Sub

    Private Sub TabContainer_ControlRemoved(sender As Object, e As ControlEventArgs) Handles TabContainer.ControlRemoved
    End Sub

    ''' <summary>
    ''' A height change alters how many rows fit, so the scroll range is recalculated, with drawing
    ''' of the holder suspended.
    ''' </summary>
    Private Sub TabContainerHolder_Resize(sender As Object, e As EventArgs) Handles TabContainerHolder.Resize
        AutoScrollRefresh(True)
    End Sub

    Private Sub IMDITabsControler_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint

    End Sub

End Class
