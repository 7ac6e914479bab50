' Manages the dockable side panes of a main form. It finds every type in the running assembly that
' implements IMDIDockableControl, creates one of each, adds it to the form, and gives it a checked
' state button keyed "dcp_" plus the control name in a toolbar popup menu. LoadPanes must run
' first: it builds these controls and buttons, restores the saved dock layout for the form's
' current screen working area, and then creates panes for controls the layout lacks. Dock events
' keep each button's check state matching whether its pane is closed, and toolbar clicks show or
' close panes. When a resize moves the form to a different working area, the layout is saved for
' the old area and loaded for the new one. The iDocPanes list is the registry shared by all of
' these steps.
Imports Ixleza.Controls

Public Class MainDockingPanes
    Implements IDisposable
#Region "Privates"

    Private WithEvents Dock As IMDIDockControls = Nothing
    Private WithEvents Form As IForm = Nothing
    Private WithEvents Toolbar As IToolbar = Nothing
    Private WithEvents ToolMenuKey As String = ""
    ''' <summary>
    ''' Prefix joined to the form name to build the settings key for saving and loading the dock
    ''' layout. ResetPanes clears by this prefix alone.
    ''' </summary>
    Private BaseVersionKey As String = "IXLEZA_9_BETA_2015_V10_"
    ''' <summary>
    ''' Pane controls keyed by control Name. SortedList returns Values in key order, so CreatePanes
    ''' adds new panes alphabetically by name.
    ''' </summary>
    Private iDocPanes As New SortedList(Of String, IMDIDockableControl)

    Private PanesMenuLoaded As Boolean = False

    ''' <summary>
    ''' Working area of the screen the layout was last stored for. It starts as an empty rectangle,
    ''' which Form_Resize treats as having no previous screen.
    ''' </summary>
    Private LastResolution As Rectangle
    Private LastSize As Size


#End Region


    ''' <summary>
    ''' Only stores the references. Assigning the WithEvents fields is what connects the Handles
    ''' methods below to these objects' events. ToolMenuKey must name a popup menu tool in Toolbar.
    ''' </summary>
    Sub New(Dock As IMDIDockControls, Form As IForm, Toolbar As IToolbar, ToolMenuKey As String)
        Me.Dock = Dock
        Me.Form = Form
        Me.Toolbar = Toolbar
        Me.ToolMenuKey = ToolMenuKey
    End Sub

#Region "Handles"


    ''' <summary>
    ''' Floating change?
    ''' </summary>
    Private Sub UltraDockManager1_AfterDockChange(sender As Object, e As Infragistics.Win.UltraWinDock.PaneEventArgs) Handles Dock.AfterDockChange
        Try
            ' Skips panes with no key or not yet placed in a dock area. Errors are swallowed so a
            ' toolbar problem never interrupts docking.
            If e.Pane IsNot Nothing AndAlso e.Pane.Key.Length > 0 AndAlso e.Pane.DockAreaPane IsNot Nothing Then
                UpdatePaneToolbar(e.Pane.Key, e.Pane.Closed)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub UltraDockManager1_InitializePane(sender As Object, e As Infragistics.Win.UltraWinDock.InitializePaneEventArgs) Handles Dock.InitializePane
        Try
            If e.Pane IsNot Nothing AndAlso e.Pane.Key.Length > 0 AndAlso e.Pane.DockAreaPane IsNot Nothing Then
                UpdatePaneToolbar(e.Pane.Key, e.Pane.Closed)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub UltraDockManager1_PaneActivate(sender As Object, e As Infragistics.Win.UltraWinDock.ControlPaneEventArgs) Handles Dock.PaneActivate
        Try
            If e.Pane IsNot Nothing AndAlso e.Pane.Key.Length > 0 AndAlso e.Pane.DockAreaPane IsNot Nothing Then
                UpdatePaneToolbar(e.Pane.Key, e.Pane.Closed)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub UltraDockManager1_PaneDeactivate(sender As Object, e As Infragistics.Win.UltraWinDock.ControlPaneEventArgs) Handles Dock.PaneDeactivate
        Try
            If e.Pane IsNot Nothing AndAlso e.Pane.Key.Length > 0 AndAlso e.Pane.DockAreaPane IsNot Nothing Then
                UpdatePaneToolbar(e.Pane.Key, e.Pane.Closed)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub UltraDockManager1_PaneDisplayed(sender As Object, e As Infragistics.Win.UltraWinDock.PaneDisplayedEventArgs) Handles Dock.PaneDisplayed
        Try
            ' Unlike the other handlers, this one has no guard. InitControl runs on the pane's
            ' control every time this event fires, and the favorites pane is capped at 60 pixels
            ' wide.
            UpdatePaneToolbar(e.Pane.Key, e.Pane.Closed)
            DirectCast(e.Pane.Control, IMDIDockableControl).InitControl()
            If e.Pane.Control.GetType() Is GetType(dpFavorites) Then
                e.Pane.MaximumSize = New Size(60, 10000)
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    Private Sub UltraDockManager1_PaneHidden(sender As Object, e As Infragistics.Win.UltraWinDock.PaneHiddenEventArgs) Handles Dock.PaneHidden
        Try
            If e.Pane.DockAreaPane IsNot Nothing Then
                If e.Pane.Closed Then
                    ' Only a closed pane unchecks its button. A pane that is hidden without being
                    ' closed keeps its button checked. The tool is indexed without an Exists
                    ' check, so a missing button goes to the error handler.
                    DirectCast(Toolbar.Tools("dcp_" & e.Pane.Key), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = False
                End If

            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' A checked button means the pane is open. Keys with no matching "dcp_" tool are ignored. For
    ''' example, key "dpFavorites" with Closed True unchecks "dcp_dpFavorites".
    ''' </summary>
    Private Sub UpdatePaneToolbar(Key As String, Closed As Boolean)
        Try
            If Toolbar.Tools.Exists("dcp_" & Key) Then
                If Closed Then
                    DirectCast(Toolbar.Tools("dcp_" & Key), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = False
                Else
                    DirectCast(Toolbar.Tools("dcp_" & Key), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

#End Region
#Region "Panes ro Tool Management"

    Public Sub LoadPanes()
        Try
            LoadPaneHolders()
            ' LoadPaneHolders runs first so the controls and their buttons exist. CreatePanes runs
            ' after the layout load, so it adds panes only for controls the loaded layout does not
            ' already hold, and it moves any pane left without a dock area into BaseArea.
            Core.Settings.User.UserInterface.Load_MainFormDockmanager(Dock, BaseVersionKey & Form.Name.ToString, Screen.FromControl(Form).WorkingArea)
            CreatePanes()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub
    Private Sub LoadPaneHolders()
        Dim tool As Infragistics.Win.UltraWinToolbars.ButtonTool
        ' The menu is emptied and refilled on each call. The tools themselves stay in
        ' Toolbar.Tools and are reused through the Exists check below.
        Dim mnu As Infragistics.Win.UltraWinToolbars.PopupMenuTool = Toolbar.Tools(Me.ToolMenuKey)
        mnu.Tools.Clear()

        Dim asmType As Type
        Dim dpn As IMDIDockableControl
        Dim dpnT As Type = GetType(IMDIDockableControl)
        ' Every type assignable to the interface is created with its parameterless constructor.
        ' Any type that cannot be created throws inside the Try and is skipped silently, as is any
        ' other failure for that type.
        For Each asmType In System.Reflection.Assembly.GetExecutingAssembly.GetTypes
            If (dpnT.IsAssignableFrom(asmType) AndAlso iDocPanes.ContainsKey(asmType.FullName.ToString) = False) Then
                Try
                    dpn = DirectCast(Activator.CreateInstance(asmType), IMDIDockableControl)
                    Me.Form.Controls.Add(dpn)
                    ' The control Name becomes the registry key, the pane key and the suffix of
                    ' the "dcp_" tool key. The later lookups depend on these three matching.
                    iDocPanes.Add(dpn.Name.ToString, dpn)
                    AddHandler dpn.TextCaptionChanged, AddressOf TextCaptionChanged

                    ' A button is created only once. Its initial check comes from InitialClosed,
                    ' so a control named "dpFavorites" with InitialClosed False gets a checked
                    ' "dcp_dpFavorites" tool.
                    If Toolbar.Tools.Exists("dcp_" & dpn.Name.ToString) = False Then
                        tool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("dcp_" & dpn.Name.ToString)
                        tool.SharedProps.Caption = dpn.TextCaption
                        Toolbar.DynamicKeysAdd(tool.Key)
                        Toolbar.Tools.Add(tool)

                        If dpn.InitialClosed = False Then
                            DirectCast(tool, Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = True
                        Else
                            DirectCast(tool, Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = False
                        End If
                    End If
                    mnu.Tools.AddTool("dcp_" & dpn.Name.ToString)
                Catch ex As Exception
                End Try
            End If
        Next

        'Obnovit
        If Not Toolbar.Tools.Exists("ResetPanes") Then
            ' Created once and marked first in its group, so it appears separated from the pane
            ' buttons.
            tool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ResetPanes")
            tool.SharedProps.Caption = "Původní nastavení"
            Toolbar.Tools.Add(tool)
            tool.InstanceProps.IsFirstInGroup = True
        End If
        ' Added last, so the reset item always sits after all pane buttons in the menu.
        mnu.Tools.AddTool("ResetPanes")
    End Sub
    Private Sub Dock_VisibleChanged() Handles Dock.VisibleChanged

        Try
            ' Captions may change while the dock is hidden, and TextCaptionChanged then updates
            ' only the menu. Here every pane title and button caption is reread from TextCaption
            ' once the dock is visible.
            If Dock.Visible Then
                For Each pane As Infragistics.Win.UltraWinDock.DockableControlPane In Dock.ControlPanes
                    pane.Text = DirectCast(pane.Control, IMDIDockableControl).TextCaption
                    Toolbar.Tools("dcp_" & pane.Key).SharedProps.Caption = DirectCast(pane.Control, IMDIDockableControl).TextCaption
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Raised by a pane control when its caption changes. The pane title is set only while the dock
    ''' is visible; the menu caption is always set. Controls without a pane are ignored.
    ''' </summary>
    Private Sub TextCaptionChanged(Ctl As IMDIDockableControl)
        If Dock.Visible Then
            If Dock.PaneFromControl(Ctl) IsNot Nothing Then
                Dock.PaneFromControl(Ctl).Text = Ctl.TextCaption
                Toolbar.Tools("dcp_" & Dock.PaneFromControl(Ctl).Key).SharedProps.Caption = Ctl.TextCaption
            End If
        Else
            If Dock.PaneFromControl(Ctl) IsNot Nothing Then
                Toolbar.Tools("dcp_" & Dock.PaneFromControl(Ctl).Key).SharedProps.Caption = Ctl.TextCaption
            End If
        End If


    End Sub
    Public Sub SavePanes()
        ' Uses the same key and current working area that LoadPanes reads, so the layout
        ' round-trips for this screen.
        Core.Settings.User.UserInterface.Save_MainFormDockmanager(Dock, BaseVersionKey & Form.Name.ToString, Screen.FromControl(Form).WorkingArea)
    End Sub

    Private Sub ResetPanes()
        Try
            ' After clearing the stored layouts and recreating panes, every pane is closed, pinned
            ' and unchecked. A reset therefore leaves all panes closed, whatever InitialClosed
            ' says.
            Core.Settings.User.UserInterface.Clear_MainFormDockManager(BaseVersionKey, Screen.FromControl(Form).WorkingArea)
            CreatePanes()
            For Each pn As Infragistics.Win.UltraWinDock.DockableControlPane In Dock.ControlPanes
                pn.Close()
                pn.Pinned = True
                DirectCast(Toolbar.Tools("dcp_" & pn.Key), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = False
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    Private Sub CreatePanes()
        Try
            Dim ba As Infragistics.Win.UltraWinDock.DockAreaPane
            ' BaseArea is docked left, 350 pixels wide, with its children split vertically. An
            ' existing BaseArea, for example one restored from a saved layout, is reused.
            If Dock.DockAreas.Exists("BaseArea") = False Then
                ba = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, "BaseArea")
                With ba
                    .Size = New Drawing.Size(350, 0)
                    .ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.VerticalSplit
                    .Key = "BaseArea"
                End With
                Dock.DockAreas.Add(ba)
            Else
                ba = Dock.DockAreas("BaseArea")
            End If


            Dim dcp As Infragistics.Win.UltraWinDock.DockableControlPane
            For Each dcp In Dock.ControlPanes
                ' Panes that a restored layout left without a dock area are attached to BaseArea
                ' so they remain reachable.
                If dcp.DockAreaPane Is Nothing Then
                    ba.Panes.Add(dcp)
                End If
            Next
            Dim dpn As IMDIDockableControl
            For Each dpn In iDocPanes.Values
                If Dock.ControlPanes.Exists(dpn.Name.ToString) = False Then
                    ' The pane key is the control Name, so "dcp_" & pane.Key matches the button
                    ' made in LoadPaneHolders. The pane cannot become an MDI child, may float, and
                    ' starts closed when InitialClosed is True.
                    dcp = New Infragistics.Win.UltraWinDock.DockableControlPane(dpn.Name.ToString, dpn.Text, dpn)
                    dcp.Settings.CanDisplayAsMdiChild = Infragistics.Win.DefaultableBoolean.False
                    dcp.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.True

                    dcp.Closed = dpn.InitialClosed
                    dcp.Text = dpn.TextCaption
                    ba.Panes.Add(dcp)
                End If
            Next

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs in Finally, so form layout resumes even if pane creation fails.
            Form.ResumeLayout()
        End Try
    End Sub


    Private Sub toolbarNavigation_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        Dim ChT As Boolean = True
        Try
            ' InStr returns a position, and any nonzero value counts as True. The comparison
            ' ignores case. Replace removes every "dcp_", so "dcp_dpFavorites" gives the pane key
            ' "dpFavorites". The button's Checked value then decides whether the pane is shown or
            ' closed.
            If InStr(e.Tool.Key, "dcp_", CompareMethod.Text) Then
                Dim Key As String = Replace(e.Tool.Key, "dcp_", "")
                If Dock.ControlPanes.Exists(Key) Then
                    Dim ch As Boolean = CType(e.Tool, Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked
                    If ch Then
                        If ch = ChT Then
                            Dock.ControlPanes(Key).Show()
                        End If
                    Else
                        Dock.ControlPanes(Key).Close()
                    End If
                End If
            End If
            ' The reset item is not a "dcp_" tool and is dispatched by its exact key.
            Select Case e.Tool.Key
                Case "ResetPanes"
                    ResetPanes()
            End Select
        Catch ex As Exception
        End Try

    End Sub
#End Region

#Region "Main form resize Parking Manager Handler"
    Private Sub Form_Resize(sender As Object, e As System.EventArgs) Handles Form.Resize
        ' Nothing happens unless the size changed. A new working area, for example after moving
        ' the form from a 1920x1040 area to a 1280x984 one, saves the layout under the old area,
        ' loads the one stored for the new area and fills gaps with CreatePanes. On the first
        ' resize LastResolution is still empty, so only the area is recorded.
        If Not Form.Size = LastSize Then
            If Not LastResolution = Screen.FromControl(Form).WorkingArea Then
                'Save panes
                If LastResolution <> New Rectangle(0, 0, 0, 0) Then
                    Core.Settings.User.UserInterface.Save_MainFormDockmanager(Dock, BaseVersionKey & Form.Name.ToString, LastResolution)
                    Core.Settings.User.UserInterface.Load_MainFormDockmanager(Dock, BaseVersionKey & Form.Name.ToString, Screen.FromControl(Form).WorkingArea)
                    CreatePanes()
                End If


                LastResolution = Screen.FromControl(Form).WorkingArea
            End If
            LastSize = Form.Size
        End If

    End Sub

#End Region

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' Only the flag is set; nothing is released and no event links are removed here.
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region
End Class
