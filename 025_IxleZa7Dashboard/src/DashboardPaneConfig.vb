''' <summary>
''' A dialog that edits one dashboard pane live. InitConfig must be called first: it stores the
''' holder and fills the controls from the pane. After that, each control's change handler writes
''' its value straight back to the pane, and where it has one, to the explorer-bar group that shows
''' it. The BtnStorno button saves the pane's configuration and closes the dialog with OK.
''' </summary>
Public Class DashboardPaneConfig

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Private PaneHolder As DashBoardPaneHolder = Nothing
    ''' <summary>
    ''' Set to True only at the end of InitConfig, so the handlers ignore the change events raised
    ''' while the controls are being filled.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Incializace formulare, osazení komponent hodnotami
    ''' </summary>
    ''' <param name="item">ItemHolder s konfigurací</param>
    ''' <remarks></remarks>
    Public Sub InitConfig(ByRef item As DashBoardPaneHolder)
        PaneHolder = item
        Me.Text = "Přizpůsobit: " & item.Pane.Name
        nmSloupce.Value = item.Pane.Columns
        tbVyska.Value = item.Pane.Height
        ' The upper bound is the last zero-based group index, so four groups give 3.
        nmPoradi.MaxValue = PaneHolder.eBarGroup.ExplorerBar.Groups.Count - 1
        nmPoradi.Value = PaneHolder.eBarGroup.Index
        chkAutoRefresh.Checked = item.Pane.AutoRefresh
        nmAutoRefresh.MinValue = item.Pane.AutoRefreshIntervalMinimum
        ' An interval below the minimum is shown as the minimum, for example 0 shows as 30 when
        ' the minimum is 30. The pane keeps its old value until the user changes the control.
        If item.Pane.AutoRefreshInterval >= item.Pane.AutoRefreshIntervalMinimum Then
            nmAutoRefresh.Value = item.Pane.AutoRefreshInterval
        Else
            nmAutoRefresh.Value = item.Pane.AutoRefreshIntervalMinimum
        End If
        Loaded = True
    End Sub

    Private Sub tbVyska_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbVyska.ValueChanged
        If Not Loaded Then Exit Sub
        PaneHolder.Pane.Height = tbVyska.Value
        PaneHolder.eBarGroup.Container.Height = tbVyska.Value
    End Sub

    Private Sub nmSloupce_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmSloupce.ValueChanged
        If Not Loaded Then Exit Sub
        PaneHolder.eBarGroup.ColumnsSpanned = CInt(nmSloupce.Value)
        PaneHolder.Pane.Columns = CInt(nmSloupce.Value)
    End Sub

    Private Sub nmPoradi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmPoradi.ValueChanged
        If Not Loaded Then Exit Sub
        PaneHolder.eBarGroup.ExplorerBar.Groups.Reposition(PaneHolder.eBarGroup, CInt(nmPoradi.Value))
        ' After the move, every group's pane takes its new index from the Tag. DirectCast throws
        ' if any Tag is not a DashBoarPane.
        For Each grp As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup In PaneHolder.eBarGroup.ExplorerBar.Groups
            DirectCast(grp.Tag, DashBoarPane).SortIndex = grp.Index
        Next
        PaneHolder.Pane.SortIndex = CInt(nmPoradi.Value)
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        ' Edits were already applied live, so this only persists them before closing.
        PaneHolder.Pane.Configuration.SaveConfiguration()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub chkAutoRefresh_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAutoRefresh.CheckedChanged
        If Not Loaded Then Exit Sub
        PaneHolder.Pane.AutoRefresh = chkAutoRefresh.Checked
    End Sub

    Private Sub nmAutoRefresh_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmAutoRefresh.ValueChanged
        If Not Loaded Then Exit Sub
        PaneHolder.Pane.AutoRefreshInterval = CInt(nmAutoRefresh.Value)
    End Sub

End Class
